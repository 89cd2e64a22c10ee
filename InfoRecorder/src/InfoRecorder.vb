' Talks to a terminal over a serial port using a byte-level command protocol, to read and write
' whole files of fixed-size records and to fetch the terminal's version string. Each file transfer
' opens the port, runs a SYNC exchange and registers a file command. It then exchanges the record
' count, moves the records one at a time with an ACK after each, and exchanges end-of-file. A
' Finally block closes the port. Record sizes are read from the settings object by file kind, and
' every byte sent or received can be echoed to an optional text box while a progress event fires
' as records go by.
Imports System.IO.Ports
Public Class InfoRecorder
    Public Const MCD_HOST_Version As Char = "?"c
    Public Const MCD_HOST_TYPE_CMD As Char = Chr(&H11)
    Public Const MCD_TERM_TYPE_CMD As Char = Chr(&H12)
    Public Const MCD_LENGTH_CMD As Char = Chr(&H13)
    Public Const MCD_END_OF_FILE_CMD As Char = Chr(&H14)
    Public Const MCD_END_OF_RECORD As Char = Chr(&HD)
    Public Const MCD_ACK_CMD As Char = Chr(&HA)
    Public Const MCD_NULL_CHAR As Char = Chr(&H0)
    Public Const MCD_HOST_TO_TERM_SYNC_CMD As Char = Chr(&H22)

    ' 8-bit file commands
    Public Const MCD_TERM_TO_HOST_SEQ_FILE_CMD_8 As Char = Chr(&H3C)
    Public Const MCD_TERM_TO_HOST_MASTER_FILE_CMD_8 As Char = Chr(&H3D)
    Public Const MCD_TERM_TO_HOST_INVENTORY_FILE_CMD_8 As Char = Chr(&H3E)
    Public Const MCD_HOST_TO_TERM_SEQ_FILE_CMD_8 As Char = "|"c
    Public Const MCD_HOST_TO_TERM_MASTER_FILE_CMD_8 As Char = "}"c

    ''' <summary>
    ''' Raised inside the record loops with a PercentageDone object as the event argument, and only
    ''' when that object reports OkToRaise.
    ''' </summary>
    Public Event PourcentageDone As EventHandler

    Private mPort As SerialPort
    Private mtext As TextBox
    Dim mHeaderSettings As ConfigReader

    ''' <summary>
    ''' Works like the two-argument constructor, but also keeps a text box that receives a log of
    ''' port opening, closing and all traffic.
    ''' </summary>
    Sub New(ByVal Serialport As SerialPort, ByVal commtext As TextBox, ByVal WorkingPath As String)
        Me.New(Serialport, WorkingPath)
        mtext = commtext

    End Sub

    Sub New(ByVal Serialport As SerialPort, ByVal WorkingPath As String)
        mPort = Serialport
        mtext = Nothing
        mHeaderSettings = New ConfigReader("A")  'just to get workingpath

        'tests and creates directory if not existing
        Dim dinfo As New System.IO.DirectoryInfo(WorkingPath)
        If dinfo.Exists = False Then
            dinfo.Create()
        End If

    End Sub

    ''' <summary>
    ''' Sends the version query and returns whatever has arrived once at least 67 characters are
    ''' buffered or the port's read timeout runs out, so the result can be short or empty. The port
    ''' is closed even when the read fails.
    ''' </summary>
    Public Function GetVersion() As String
        Try
            MyOpen()
            MyWrite(MCD_HOST_Version)
            Return MyRead(67)
        Catch ex As TimeoutException
            Throw ex
        Finally
            MyClose()
        End Try

    End Function


    ''' <summary>
    ''' Route files use the sequential-file command, while master and count files use their own
    ''' commands. Each record size is read from settings by key.
    ''' </summary>
    Public Function GetRoute() As String
        Return GetOneFile(MCD_TERM_TO_HOST_SEQ_FILE_CMD_8, CInt(mHeaderSettings("RouTeRecSize")))
    End Function

    Public Function PutRoute(ByVal myBuffer As String) As Boolean
        Return PutOneFile(myBuffer, MCD_HOST_TO_TERM_SEQ_FILE_CMD_8, CInt(mHeaderSettings("RouTeRecSize")))
    End Function

    Public Function PutMaster(ByVal myBuffer As String) As Boolean
        Return PutOneFile(myBuffer, MCD_HOST_TO_TERM_MASTER_FILE_CMD_8, CInt(mHeaderSettings("MasterRecSize")))
    End Function

    Public Function GetMaster() As String
        Return GetOneFile(MCD_TERM_TO_HOST_MASTER_FILE_CMD_8, CInt(mHeaderSettings("MasterRecSize")))
    End Function

    Public Function GetCount() As String
        Return GetOneFile(MCD_TERM_TO_HOST_INVENTORY_FILE_CMD_8, CInt(mHeaderSettings("CountRecSize")))
    End Function

    Private Function GetOneFile(ByVal FileCommand As String, ByVal RecordSize As Integer) As String
        ' Read informations from file stated in FileCommand and return string 


        Dim curRecord As Integer = 0
        Dim strToReturn As String = ""
        Try
            MyOpen()
            If SyncCommand() = True Then 'Host sends SYNC command to terminal; Terminal returns SYNC reply. 
                'The SYNC command must always return successfully before any other commands are issued.
                If RegCommand(FileCommand) = True Then
                    ' The terminal announces the record count before sending the records. If that
                    ' reply is malformed the count is -1, the For loop runs zero times, and
                    ' control goes straight to the end-of-file check.
                    Dim numRecTotal As Integer = GetNumRecord()
                    Dim myPer As New PercentageDone(1, numRecTotal)
                    strToReturn = ""
                    For curRecord = 1 To numRecTotal
                        myPer.currentVal = curRecord
                        If myPer.OkToRaise = True Then
                            RaiseEvent PourcentageDone(Me, myPer)
                        End If

                        ' Each record is requested as RecordSize + 1 characters, the extra one
                        ' leaving room for the terminator, so a size of 40 waits for 41 bytes.
                        ' MyRead returns everything buffered, so records are concatenated exactly
                        ' as received, terminators included.
                        strToReturn = strToReturn & MyRead(RecordSize + 1)
                        ' Each record must be acknowledged before the terminal sends the next one.
                        MyWrite(MCD_ACK_CMD)
                    Next
                    If GetEndOfFile() = True Then
                        Return strToReturn
                    Else
                        Throw New Exception("Did not get EOF")
                    End If
                Else
                    Throw New Exception("Not able to sync")
                End If
            Else
                Throw New Exception("Not able to sync")
            End If


        Catch t As TimeoutException
            Throw t
        Finally
            MyClose()
        End Try

    End Function


    Private Function PutOneFile(ByVal myBuffer As String, ByVal FileCommand As String, ByVal RecordSize As Integer) As Boolean

        Dim numRecTotal As Integer = 0
        ' Splitting on CR makes the text after the last CR the final array element. For example,
        ' "A\rB\r" gives three pieces with an empty last one, so numRecTotal below is 2 and any
        ' text after the last CR is not sent.
        Dim strToSplit() As String = Split(myBuffer, MCD_END_OF_RECORD)

        Try

            MyOpen()
            If SyncCommand() = True Then 'Host sends SYNC command to terminal; Terminal returns SYNC reply. 
                'The SYNC command must always return successfully before any other commands are issued.
                If RegCommand(FileCommand) = True Then
                    numRecTotal = strToSplit.Length - 1
                    ' The count is sent and acknowledged before any record. Returning here still
                    ' closes the port through Finally.
                    If PutNumRecord(numRecTotal) = False Then Return False
                    Dim myPer As New PercentageDone(1, numRecTotal)
                    Dim ret As String

                    For i As Integer = 0 To numRecTotal - 1
                        myPer.currentVal = i + 1
                        If myPer.OkToRaise = True Then
                            RaiseEvent PourcentageDone(Me, myPer)
                        End If
                        ' The CR that Split removed is appended again so each record goes out
                        ' terminated. The terminal's single ACK byte is awaited before the next
                        ' record is sent.
                        MyWrite(strToSplit(i) & MCD_END_OF_RECORD)
                        ret = MyRead(1)
                        If Left(ret, 1) <> MCD_ACK_CMD Then
                            Return False
                        End If
                    Next

                    If PutEndOfFile() = True Then
                        Return True
                    Else
                        Throw New Exception("Did not get EOF")
                    End If
                Else
                    Throw New Exception("Not able to sync")
                End If
            Else
                Throw New Exception("Not able to sync")
            End If

        Catch t As TimeoutException
            Throw t

        Finally
            MyClose()
        End Try

    End Function

    'Tools functions

    Private Sub MyOpen()
        mPort.Open()
        If mtext IsNot Nothing Then
            mtext.Text = mtext.Text & mPort.PortName & " openned " & vbCrLf
        End If
    End Sub

    Private Sub MyClose()
        mPort.Close()
        If mtext IsNot Nothing Then
            mtext.Text = mtext.Text & mPort.PortName & " closed " & vbCrLf
        End If
    End Sub

    Private Sub MyWrite(ByVal stuff As String)
        mPort.Write(stuff)
        If mtext IsNot Nothing Then
            mtext.Text = mtext.Text & ">" & stuff & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Busy-waits until at least WaitChar bytes are buffered or ReadTimeout milliseconds have
    ''' passed since the call, then drains every buffered byte. The result can therefore be shorter
    ''' or longer than WaitChar, and each byte becomes one character through Chr.
    ''' </summary>
    Private Function MyRead(ByVal WaitChar As Integer) As String
        Dim myret As String = ""
        Dim startTime As DateTime = Now
        Do While (mPort.BytesToRead < WaitChar And DateTime.Compare(startTime.AddMilliseconds(mPort.ReadTimeout), Now) > 0)
            'Do nothing
        Loop

        Do While (mPort.BytesToRead <> 0)
            myret = myret & Chr(mPort.ReadByte)
        Loop

        If mtext IsNot Nothing Then
            mtext.Text = mtext.Text & "<" & myret & vbCrLf
        End If
        Return myret

    End Function

    Private Function SyncCommand() As Boolean
        ' The SYNC request is the host-type byte, then the sync byte, then CR.
        MyWrite(MCD_HOST_TYPE_CMD & MCD_HOST_TO_TERM_SYNC_CMD & MCD_END_OF_RECORD)
        Dim ret As String = MyRead(4)

        ' The reply must be at least four characters long, with the terminal-type byte and the
        ' sync byte at zero-based positions 1 and 2. The first character is not checked, and a
        ' match is answered with an ACK.
        If ret.Length >= 4 Then
            If ret.Substring(1, 2) = MCD_TERM_TYPE_CMD & MCD_HOST_TO_TERM_SYNC_CMD Then
                MyWrite(MCD_ACK_CMD)
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If


    End Function

    Private Function RegCommand(ByVal MyCommand As String) As Boolean
        ' The file command is framed like SYNC but followed by a NUL. Mid is one-based, so
        ' Mid(ret, 2, 2) covers the same two characters as Substring(1, 2). On a short reply Mid
        ' returns fewer characters and the comparison fails without throwing.
        MyWrite(MCD_HOST_TYPE_CMD & MyCommand & MCD_END_OF_RECORD & MCD_NULL_CHAR)
        Dim ret As String = MyRead(4)

        If Mid(ret, 2, 2) = MCD_TERM_TYPE_CMD & MyCommand Then
            MyWrite(MCD_ACK_CMD)
            Return True
        Else
            Return False
        End If
    End Function

    Private Function GetNumRecord() As Integer
        ' Expects exactly seven characters: the length byte, five decimal digits and one more. A
        ' reply of the length byte, "00125" and a CR yields 125, while any other shape returns -1
        ' without an acknowledgement.
        Dim retstr As String = MyRead(7)

        If retstr.Length = 7 AndAlso retstr.Substring(0, 1) = MCD_LENGTH_CMD Then
            MyWrite(MCD_ACK_CMD)
            Return CInt(retstr.Substring(1, 5))
        Else
            Return -1
        End If
    End Function

    Private Function PutNumRecord(ByVal MyNumRec As Integer) As Boolean
        Dim retstr As String
        ' The count goes out as five zero-padded digits, so 125 is sent as "00125", and the
        ' terminal must answer with an ACK.
        MyWrite(MCD_LENGTH_CMD & Format(MyNumRec, "00000") & MCD_END_OF_RECORD)
        retstr = MyRead(1)
        If Left(retstr, 1) = MCD_ACK_CMD Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function GetEndOfFile() As Boolean
        ' Only the first character of the reply is compared with the end-of-file byte. The second
        ' character being waited for is not inspected.
        Dim retstr As String = MyRead(2)
        If Left(retstr, 1) = MCD_END_OF_FILE_CMD Then
            MyWrite(MCD_ACK_CMD)
            Return True
        Else
            Return False
        End If
    End Function
    Private Function PutEndOfFile() As Boolean
        ' Sends the end-of-file byte and CR, then requires an ACK as the first character of the
        ' reply.
        MyWrite(MCD_END_OF_FILE_CMD & MCD_END_OF_RECORD)
        Dim retstr As String = MyRead(1)
        If Left(retstr, 1) = MCD_ACK_CMD Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
