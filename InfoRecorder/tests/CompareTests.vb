Public Class CompareTests

    ''' <summary>
    ''' One row an item: the new count's items first, with the old value or 0, then the items of
    ''' the old count alone with a new value of 0; the description comes from the master file.
    ''' </summary>
    <Fact>
    Public Sub RowsOfNewOnlyOldOnlyAndBoth()
        Using Folder As New TestFolder
            Dim Counts As New Compare
            Counts.Count = New FileInfo(Folder.Write("count.txt", "00000001000001200" & vbCr & "00000002000000300" & vbCr))
            Counts.CountCopy = New FileInfo(Folder.Write("count.txt.previous", "00000001000000500" & vbCr & "00000003000000700" & vbCr))
            Counts.Master = New FileInfo(Folder.Write("trfbru.txt", "00000001BUNS           CSxxxx11111-22-33333-44" & vbCrLf &
                                                                    "00000003CHEESE         CSxxxx11111-22-33333-44" & vbCrLf))
            Counts.BuildCollections()
            ' The three files are closed once read: no handle of this process points into the folder.
            Dim OpenFiles As Process = Process.Start(New ProcessStartInfo("find", "/proc/" & Process.GetCurrentProcess.Id & "/fd -lname " & Folder.Path & "/*") With {.RedirectStandardOutput = True, .UseShellExecute = False})
            Assert.Equal("", OpenFiles.StandardOutput.ReadToEnd)
            Counts.BuildView()

            Dim Rows = Counts.DataGridViewCompare.Rows.Cast(Of DataGridViewRow).Where(Function(Row) Not Row.IsNewRow).Select(Function(Row) Row.Cells.Cast(Of DataGridViewCell).Select(Function(Cell) Cell.Value).ToArray).ToArray
            Assert.Equal(3, Rows.Length)
            Assert.Equal(New Object() {"00000001", "BUNS           ", 1200.0, 500.0, 700.0}, Rows(0))
            Assert.Equal(New Object() {"00000002", "", 300.0, 0.0, 300.0}, Rows(1))
            Assert.Equal(New Object() {"00000003", "CHEESE         ", 0.0, 700.0, -700.0}, Rows(2))
        End Using
    End Sub

End Class
