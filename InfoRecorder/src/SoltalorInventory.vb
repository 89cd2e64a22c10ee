''' <summary>
''' Converts text files between record layouts. It builds master records for items found in daily,
''' weekly or monthly files, reduces a transfer-inventory file to a list of item codes, and expands
''' counted records into fixed-width lines from a template. Inputs are split on CRLF or CR, and
''' every output record ends with CR only. Each loop reports progress through the same event and
''' PercentageDone pattern as the serial transfer class.
''' </summary>
Public Class SoltalorInventory
    Public Event PourcentageDone As EventHandler
    Dim mHeaderSettings As ConfigReader
    Dim QtyMask As String = "QQQQQQQQQ"
    Dim WrinMask As String = "WWWWWWWW"
    ''' <summary>
    ''' This is the template line used by RouteToItrfInv: six fixed characters, eight W placeholders
    ''' at offset 6, twelve zeros, nine Q placeholders, then zeros and "YN". The item code thus sits
    ''' at offset 6 for 8 characters, the same slice the other methods read from their input lines.
    ''' </summary>
    Dim ITrFInvMask As String = "010001" & WrinMask & "000000000000" & QtyMask & "000000000000000000000YN"
    Function TrfbruToMaster(ByVal Daily As String, ByVal Weekly As String, ByVal Monthly As String, ByVal Master As String) As String

        Dim inDaily() As String = Split(Daily, vbCrLf)
        Dim inWeekly() As String = Split(Weekly, vbCrLf)
        Dim inMonthly() As String = Split(Monthly, vbCrLf)
        Dim inMaster() As String = Split(Master, vbCrLf)
        Dim AeCol As New Collection
        Dim numRecTotal As Integer = 0
        Dim strToReturn As String = ""

        ' The progress total is every line minus one per input. This matches the four loops, each
        ' of which skips the element after the final CRLF.
        Dim myPer As New PercentageDone(1, inDaily.Length + inWeekly.Length + inMonthly.Length + inMaster.Length - 4)
        numRecTotal = inDaily.Length - 1
        For i As Integer = 0 To numRecTotal - 1
            ' Only the first file that mentions a code sets its tag, so daily wins over weekly and
            ' weekly wins over monthly. The code is the 8 characters at offset 6, so a line
            ' shorter than 14 characters throws.
            If AeCol.Contains(inDaily(i).Substring(6, 8)) = False Then
                ' Collection.Add stores the tag letter as the item under the code as key, so
                ' AeCol(code) below returns "D", "W" or "M".
                AeCol.Add("D", inDaily(i).Substring(6, 8), Nothing, Nothing)
            End If
            myPer.currentVal = i + 1
            If myPer.OkToRaise = True Then
                RaiseEvent PourcentageDone(Me, myPer)
            End If
        Next
        numRecTotal = inWeekly.Length - 1
        For i As Integer = 0 To numRecTotal - 1
            If AeCol.Contains(inWeekly(i).Substring(6, 8)) = False Then
                AeCol.Add("W", inWeekly(i).Substring(6, 8), Nothing, Nothing)
            End If
            myPer.currentVal = myPer.currentVal + 1
            If myPer.OkToRaise = True Then
                RaiseEvent PourcentageDone(Me, myPer)
            End If
        Next
        numRecTotal = inMonthly.Length - 1
        For i As Integer = 0 To numRecTotal - 1
            If AeCol.Contains(inMonthly(i).Substring(6, 8)) = False Then
                AeCol.Add("M", inMonthly(i).Substring(6, 8), Nothing, Nothing)
            End If
            myPer.currentVal = myPer.currentVal + 1
            If myPer.OkToRaise = True Then
                RaiseEvent PourcentageDone(Me, myPer)
            End If
        Next
        numRecTotal = inMaster.Length - 1
        For i As Integer = 0 To numRecTotal - 1
            ' A master line is rewritten only when its first 8 characters match a tagged code, and
            ' all other lines are dropped. Matching master lines must be at least 46 characters
            ' long.
            If AeCol.Contains(inMaster(i).Substring(0, 8)) = True Then
                strToReturn = strToReturn & inMaster(i).Substring(0, 8)
                strToReturn = strToReturn & inMaster(i).Substring(23, 2)
                ' The output record is the code, master characters 23-24, characters 8-22, the tag
                ' letter, then 29-33, 35-36, 38-42 and 44-45. Characters 34, 37 and 43 are
                ' skipped, giving 40 characters before the CR.
                strToReturn = strToReturn & inMaster(i).Substring(8, 15)
                strToReturn = strToReturn & AeCol(inMaster(i).Substring(0, 8))
                strToReturn = strToReturn & inMaster(i).Substring(29, 5) & inMaster(i).Substring(35, 2)
                strToReturn = strToReturn & inMaster(i).Substring(38, 5) & inMaster(i).Substring(44, 2) & vbCr
            End If
            myPer.currentVal = myPer.currentVal + 1
            If myPer.OkToRaise = True Then
                RaiseEvent PourcentageDone(Me, myPer)
            End If
        Next

        Return strToReturn
    End Function
    Function TrfinvToRoute(ByVal trfinv As String) As String
        Dim inTrfinv() As String = Split(trfinv, vbCrLf)
        Dim numRecTotal As Integer = 0
        Dim strToReturn As String = ""
        numRecTotal = inTrfinv.Length - 1
        Dim myPer As New PercentageDone(1, numRecTotal)

        For i As Integer = 0 To numRecTotal - 1

            ' Keeps only the 8 characters at offset 6 of each line, giving one code per
            ' CR-terminated record.
            strToReturn = strToReturn & inTrfinv(i).Substring(6, 8)
            strToReturn = strToReturn & vbCr

            myPer.currentVal = i + 1
            If myPer.OkToRaise = True Then
                RaiseEvent PourcentageDone(Me, myPer)
            End If
        Next

        Return strToReturn
    End Function
    Function RouteToItrfInv(ByVal Count As String) As String
        ' Count records are separated by CR, and the loop bound skips the piece after the last CR.
        Dim inCount() As String = Split(Count, vbCr)
        Dim numRecTotal As Integer = 0
        Dim strToReturn As String = ""
        Dim tempString As String
        numRecTotal = inCount.Length - 1
        Dim myPer As New PercentageDone(1, numRecTotal)

        For i As Integer = 0 To numRecTotal - 1

            tempString = ITrFInvMask

            tempString = tempString.Replace(WrinMask, inCount(i).Substring(0, 8))
            ' Characters 8-16 hold a quantity in hundredths, so "000012345" becomes 123.45 and
            ' formats to "000000123". Replace swaps every placeholder occurrence, and the
            ' template's zero runs contain no W or Q.
            tempString = tempString.Replace(QtyMask, Format(CDbl(inCount(i).Substring(8, 9)) / 100, "000000000"))

            strToReturn = strToReturn & tempString
            strToReturn = strToReturn & vbCr
            myPer.currentVal = i + 1
            If myPer.OkToRaise = True Then
                RaiseEvent PourcentageDone(Me, myPer)
            End If
        Next

        Return strToReturn
    End Function

    Sub New(ByVal WorkingPath As String)
        mHeaderSettings = New ConfigReader("")  'just to get workingpath

        'tests and creates directory if not existing
        Dim dinfo As New System.IO.DirectoryInfo(WorkingPath)
        ' DirectoryInfo.Create also creates any missing parent directories. Apart from this check,
        ' the constructor keeps nothing of WorkingPath.
        If dinfo.Exists = False Then
            dinfo.Create()
        End If


    End Sub

End Class
