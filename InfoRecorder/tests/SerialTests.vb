''' <summary>
''' The serial jobs through the InfoRecorder class, over a socat pty pair (the test process has the
''' cable's ptyioctl.so preloaded, as the README's test command sets it), with or without the
''' stand-in terminal at the other end.
''' </summary>
Public Class SerialTests

    ''' <summary>
    ''' Owns a test folder, a socat process joining two ptys linked as COM1 and TERM1 in that
    ''' folder, the host-side port on COM1, and either a Terminal or a scripted port on TERM1.
    ''' </summary>
    Private Class Cable
        Implements IDisposable

        Public ReadOnly Folder As New TestFolder
        ''' <summary>
        ''' Field initializers run in declaration order, so Folder exists here; the port is only
        ''' configured, not opened, before socat makes the link.
        ''' </summary>
        Public ReadOnly Port As New System.IO.Ports.SerialPort(Folder.File("COM1"))
        Private ReadOnly Socat As Process
        Private Term As Terminal.Terminal
        Private Script As System.IO.Ports.SerialPort

        Public Sub New(ByVal WithTerminal As Boolean)
            Socat = Process.Start("socat", "pty,link=" & Folder.File("COM1") & ",raw,echo=0 pty,link=" & Folder.File("TERM1") & ",raw,echo=0")
            ' socat creates the links asynchronously, so poll every 50 ms until both exist.
            Do Until File.Exists(Folder.File("COM1")) AndAlso File.Exists(Folder.File("TERM1"))
                Threading.Thread.Sleep(50)
            Loop
            ' A silent far end makes host reads time out after half a second instead of blocking.
            Port.ReadTimeout = 500
            If WithTerminal Then
                Term = New Terminal.Terminal(Folder.File("TERM1"), Folder.Path)
                ' Serve runs on its own thread until Dispose calls Term.Stop.
                Call New Threading.Thread(AddressOf Term.Serve).Start()
            End If
        End Sub

        ''' <summary>
        ''' A terminal that reads the given number of bytes from the host before each reply, and
        ''' then falls silent.
        ''' </summary>
        Public Sub Answer(ByVal ParamArray Steps() As Object)
            ' Answer opens TERM1 itself, so it pairs only with Cable(False).
            Script = New System.IO.Ports.SerialPort(Folder.File("TERM1"))
            Script.Open()
            Call New Threading.Thread(
                Sub()
                    ' When Script is closed mid-read, the exception that ends the thread is
                    ' swallowed here.
                    Try
                        ' Steps come in pairs of byte count and reply: (3, "a", 5, "b") reads 3
                        ' bytes, writes "a", reads 5, writes "b", then the thread ends.
                        For i As Integer = 0 To Steps.Length - 1 Step 2
                            For n As Integer = 1 To CInt(Steps(i))
                                Script.ReadByte()
                            Next
                            Script.Write(CStr(Steps(i + 1)))
                        Next
                    Catch ex As Exception
                    End Try
                End Sub).Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Term IsNot Nothing Then Term.Stop()
            If Script IsNot Nothing Then Script.Close()
            ' The TERM1 users are shut first, and the folder holding the links is removed only
            ' after socat has exited.
            Socat.Kill()
            Socat.WaitForExit()
            Folder.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub PutThenGetRoute()
        Using Link As New Cable(True)
            Dim Recorder As New InfoRecorder.InfoRecorder(Link.Port, Link.Folder.Path)
            Dim Route As String = "00000001" & vbCr & "00000002" & vbCr & "00000003" & vbCr
            Assert.True(Recorder.PutRoute(Route))
            Assert.Equal(Route, File.ReadAllText(Link.Folder.File("route.txt")))
            Assert.Equal(Route, Recorder.GetRoute())
        End Using
    End Sub

    <Fact>
    Public Sub GetCountRaisesProgress()
        Using Link As New Cable(True)
            ' Fifty 18-character records: an 8-digit code, a 9-digit value and CR, e.g.
            ' "00000001000000100" & vbCr.
            Dim Count As String = String.Concat(Enumerable.Range(1, 50).Select(Function(i) i.ToString("00000000") & "000000100" & vbCr))
            Link.Folder.Write("count.txt", Count)
            Dim Recorder As New InfoRecorder.InfoRecorder(Link.Port, Link.Folder.Path)
            Dim Percents As New List(Of Integer)
            AddHandler Recorder.PourcentageDone, Sub(sender, e) Percents.Add(CType(e, PercentageDone).CurrentPerc)
            Assert.Equal(Count, Recorder.GetCount())
            Assert.Equal(100, Percents.Last)
            ' The handler collects every PourcentageDone value; a 50-record transfer must raise it
            ' more than ten times and end at 100.
            Assert.True(Percents.Count > 10)
        End Using
    End Sub

    <Fact>
    Public Sub NoTerminalFailsToSync()
        Using Link As New Cable(False)
            Dim Recorder As New InfoRecorder.InfoRecorder(Link.Port, Link.Folder.Path)
            ' With nobody answering the sync, GetCount throws and must leave the port closed.
            Assert.Equal("Not able to sync", Assert.Throws(Of Exception)(Function() Recorder.GetCount()).Message)
            Assert.False(Link.Port.IsOpen)
        End Using
    End Sub

    ''' <summary>
    ''' The terminal takes the sync, the route command and the record count, then does not ACK the
    ''' record: the push returns False.
    ''' </summary>
    <Fact>
    Public Sub PushToSilentTerminalReturnsFalse()
        Using Link As New Cable(False)
            Dim Ack As String = InfoRecorder.InfoRecorder.MCD_ACK_CMD & InfoRecorder.InfoRecorder.MCD_TERM_TYPE_CMD
            ' The terminal replies to the 3-byte sync and the 5-byte route command, then ACKs the
            ' 8-byte record count and falls silent.
            Link.Answer(3, Ack & InfoRecorder.InfoRecorder.MCD_HOST_TO_TERM_SYNC_CMD & vbCr,
                        5, Ack & InfoRecorder.InfoRecorder.MCD_HOST_TO_TERM_SEQ_FILE_CMD_8 & vbCr,
                        8, InfoRecorder.InfoRecorder.MCD_ACK_CMD)
            Dim Recorder As New InfoRecorder.InfoRecorder(Link.Port, Link.Folder.Path)
            Assert.False(Recorder.PutRoute("00000001" & vbCr))
        End Using
    End Sub

End Class
