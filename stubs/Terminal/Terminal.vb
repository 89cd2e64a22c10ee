''' <summary>
''' STAND-IN for the hand-held counting terminal: it answers InfoRecorder's serial protocol, as
''' InfoRecorder.vb reads it, on one end of a pty pair. It serves route.txt, master.txt and
''' count.txt from its folder and writes there what is pushed to it.
''' Start (with the cable's ptyioctl.so preloaded): mono Terminal.exe PORT FOLDER
''' </summary>
Public Class Terminal
    Public Const VersionText As String = "InfoRecorder terminal stand-in 1.0"

    Private ReadOnly Port As SerialPort
    Private ReadOnly Folder As String
    Private Stopping As Boolean

    Public Shared Sub Main(ByVal Args() As String)
        Console.WriteLine("Terminal stand-in on " & Args(0) & ", files in " & Args(1))
        Call New Terminal(Args(0), Args(1)).Serve()
    End Sub

    Public Sub New(ByVal PortName As String, ByVal Folder As String)
        Port = New SerialPort(PortName)
        Me.Folder = Folder
    End Sub

    ''' <summary>
    ''' Answers the host until Stop is called.
    ''' </summary>
    Public Sub Serve()
        Port.Open()
        Try
            Do
                Dim First As Char = ReadChar()
                If First = MCD_HOST_Version Then
                    Port.Write(VersionText)
                ElseIf First = MCD_HOST_TYPE_CMD Then
                    ' SYNC comes as type, command, CR; a file command has a null after its CR.
                    Dim Command As Char = ReadChar()
                    ReadChar()
                    If Command <> MCD_HOST_TO_TERM_SYNC_CMD Then ReadChar()
                    Port.Write(MCD_ACK_CMD & MCD_TERM_TYPE_CMD & Command & MCD_END_OF_RECORD)
                    WaitAck()
                    Select Case Command
                        Case MCD_TERM_TO_HOST_SEQ_FILE_CMD_8 : SendFile("route.txt")
                        Case MCD_TERM_TO_HOST_MASTER_FILE_CMD_8 : SendFile("master.txt")
                        Case MCD_TERM_TO_HOST_INVENTORY_FILE_CMD_8 : SendFile("count.txt")
                        Case MCD_HOST_TO_TERM_SEQ_FILE_CMD_8 : ReceiveFile("route.txt")
                        Case MCD_HOST_TO_TERM_MASTER_FILE_CMD_8 : ReceiveFile("master.txt")
                    End Select
                End If
            Loop
        Catch ex As Exception When Stopping
        End Try
    End Sub

    Public Sub [Stop]()
        Stopping = True
        Port.Close()
    End Sub

    ''' <summary>
    ''' The count frame, then each CR-ended record, each after the host's ACK, then end of file.
    ''' </summary>
    Private Sub SendFile(ByVal Name As String)
        Dim Records() As String = Split(IO.File.ReadAllText(IO.Path.Combine(Folder, Name)), MCD_END_OF_RECORD)
        Port.Write(MCD_LENGTH_CMD & Format(Records.Length - 1, "00000") & MCD_END_OF_RECORD)
        WaitAck()
        For i As Integer = 0 To Records.Length - 2
            Port.Write(Records(i) & MCD_END_OF_RECORD)
            WaitAck()
        Next
        Port.Write(MCD_END_OF_FILE_CMD & MCD_END_OF_RECORD)
        WaitAck()
    End Sub

    ''' <summary>
    ''' ACKs the count frame, each record and the end-of-file frame, then writes the records, each
    ''' with its CR, as the file.
    ''' </summary>
    Private Sub ReceiveFile(ByVal Name As String)
        Dim Frame As String = ReadRecord()
        Dim Text As New Text.StringBuilder
        Port.Write(MCD_ACK_CMD)
        For i As Integer = 1 To CInt(Frame.Substring(1, 5))
            Text.Append(ReadRecord() & MCD_END_OF_RECORD)
            Port.Write(MCD_ACK_CMD)
        Next
        ReadRecord()
        IO.File.WriteAllText(IO.Path.Combine(Folder, Name), Text.ToString)
        Port.Write(MCD_ACK_CMD)
    End Sub

    Private Function ReadChar() As Char
        Return Chr(Port.ReadByte())
    End Function

    Private Function ReadRecord() As String
        Dim Record As New Text.StringBuilder
        Dim Current As Char = ReadChar()
        Do Until Current = MCD_END_OF_RECORD
            Record.Append(Current)
            Current = ReadChar()
        Loop
        Return Record.ToString
    End Function

    Private Sub WaitAck()
        If ReadChar() <> MCD_ACK_CMD Then Throw New IO.InvalidDataException("ACK expected")
    End Sub

End Class
