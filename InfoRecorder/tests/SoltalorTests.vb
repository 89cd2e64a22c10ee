''' <summary>
''' Main's three Soltalor jobs, as its handlers join them: StringToTextFile reads the Soltalor
''' file, SoltalorInventory converts it, StringToTextFile writes the result.
''' </summary>
Public Class SoltalorTests

    ''' <summary>
    ''' Runs one job the way Main's handlers chain it: the source is read into StringBuffer, the
    ''' conversion's output goes out through PutTotext, and the target is read back from disk, so
    ''' each assertion checks what was actually written.
    ''' </summary>
    Private Shared Function Convert(ByVal Source As String, ByVal Target As String, ByVal Conversion As Func(Of String, String)) As String
        Dim TxSource As New StringToTextFile(Source)
        Assert.True(TxSource.ReadFromText)
        Assert.True(New StringToTextFile(Target).PutTotext(Conversion(TxSource.StringBuffer), False))
        Return File.ReadAllText(Target)
    End Function

    ''' <summary>
    ''' A Soltalor list line is a six-character prefix, the eight-digit item, then ten more
    ''' characters, ended by CR LF. The conversions take only the item from it, and their own
    ''' records end in CR alone.
    ''' </summary>
    Private Shared Function ListLine(ByVal Item As String) As String
        Return "010001" & Item & "0000000012" & vbCrLf
    End Function

    ' item, description (8-22), unit (23-24), then the fields kept at 29, 35, 38 and 44.
    Private Shared Function MasterLine(ByVal Item As String, ByVal Description As String) As String
        ' With the padding, each line is 8 + 15 + 2 + 4 + 5 + 1 + 2 + 1 + 5 + 1 + 2 = 46
        ' characters before CR LF. The xxxx filler and the dashes are what the conversion drops.
        Return Item & Description.PadRight(15) & "CS" & "xxxx" & "11111" & "-" & "22" & "-" & "33333" & "-" & "44" & vbCrLf
    End Function

    <Fact>
    Public Sub GetRouteFromSoltalor()
        Using Folder As New TestFolder
            Dim Monthly As String = Folder.Write("trfinvm.txt", ListLine("00000001") & ListLine("00000002"))
            Dim Soltalor As New SoltalorInventory(Folder.Path)
            ' Each list item becomes one route record, the item followed by a CR, in list order.
            Assert.Equal("00000001" & vbCr & "00000002" & vbCr, Convert(Monthly, Folder.File("route.txt"), AddressOf Soltalor.TrfinvToRoute))
        End Using
    End Sub

    <Fact>
    Public Sub GetMasterFromSoltalor()
        Using Folder As New TestFolder
            Dim Daily As String = Folder.Write("trfinvd.txt", ListLine("00000001") & ListLine("00000003"))
            Dim Weekly As String = Folder.Write("trfinvw.txt", ListLine("00000001") & ListLine("00000002"))
            Dim Monthly As String = Folder.Write("trfinvm.txt", ListLine("00000004"))
            Dim Master As String = Folder.Write("trfbru.txt", MasterLine("00000001", "BUNS") & MasterLine("00000002", "MEAT") &
                                                MasterLine("00000003", "CHEESE") & MasterLine("00000005", "NOT COUNTED"))
            Dim Soltalor As New SoltalorInventory(Folder.Path)
            ' The lists go in as daily, weekly and monthly text. Item 1 is in both daily and
            ' weekly, so it gets D. Item 2 is only in weekly, so W. Item 3 is in daily, so D. Item
            ' 4 has no master line and item 5 is in no list, so neither appears.
            Dim Lists() As String = {File.ReadAllText(Daily), File.ReadAllText(Weekly), File.ReadAllText(Monthly)}
            Dim Result As String = Convert(Master, Folder.File("master.txt"), Function(Text) Soltalor.TrfbruToMaster(Lists(0), Lists(1), Lists(2), Text))

            ' In master order; an item of several lists takes the first of daily, weekly, monthly;
            ' an item of no list, or of no master line, is left out.
            Assert.Equal("00000001CSBUNS           D111112233333" & "44" & vbCr &
                         "00000002CSMEAT           W111112233333" & "44" & vbCr &
                         "00000003CSCHEESE         D111112233333" & "44" & vbCr, Result)
            ' 40 = item 8 + unit 2 + padded description 15 + list letter 1 + kept fields 5 + 2 + 5
            ' + 2.
            Assert.All(Result.Split(New Char() {CChar(vbCr)}, StringSplitOptions.RemoveEmptyEntries), Sub(Record) Assert.Equal(40, Record.Length))
        End Using
    End Sub

    <Fact>
    Public Sub PushCountToSoltalor()
        Using Folder As New TestFolder
            ' Each count record is the item, then nine quantity digits. 000012345 is 123.45 and is
            ' written 000000123; 000000700 is 7.00 and is written 000000007.
            Dim Count As String = Folder.Write("count.txt", "00000001000012345" & vbCr & "00000002000000700" & vbCr)
            Dim Soltalor As New SoltalorInventory(Folder.Path)
            ' The quantity is in hundredths and written whole.
            Assert.Equal("010001" & "00000001" & "000000000000" & "000000123" & "000000000000000000000YN" & vbCr &
                         "010001" & "00000002" & "000000000000" & "000000007" & "000000000000000000000YN" & vbCr,
                         Convert(Count, Folder.File("itrfinv.txt"), AddressOf Soltalor.RouteToItrfInv))
        End Using
    End Sub

End Class
