' Wraps one text file path: PutTotext writes or appends a string to it, and ReadFromText loads the
' whole file into StringBuffer.
Imports System.IO

Public Class StringToTextFile

    Private mtext As FileInfo
    Private mstring As String
    Public ReadOnly Property StringBuffer() As String
        Get
            Return mstring
        End Get
    End Property

    Public ReadOnly Property DestiText() As FileInfo
        Get
            Return mtext
        End Get
    End Property

    Public ReadOnly Property LineCount() As Integer
        Get
            ' Counts carriage returns plus one, so "a" & vbCrLf & "b" gives 2 and a trailing line
            ' break adds one more. Text that uses only LF counts as one line.
            Return Split(mstring, vbCr).Length
        End Get
    End Property

    Public Sub New(ByVal Textfile As String)
        mtext = New FileInfo(Textfile)
    End Sub

    Public Function PutTotext(ByVal buffer As String, ByVal Append As Boolean) As Boolean
        Dim sw As StreamWriter = Nothing
        Try
            ' A StreamWriter opened with True also creates a missing file, so the outcome is the
            ' same whether or not the Exists test passes.
            If mtext.Exists And Append Then
                sw = New StreamWriter(mtext.FullName, True)
            Else
                sw = New StreamWriter(mtext.FullName, False)
            End If

            sw.Write(buffer)
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Function

    Public Function ReadFromText() As Boolean
        Try
            Dim sr As StreamReader
            ' FileInfo.Exists keeps the state it first read and is not refreshed here, so a file
            ' created after that read still counts as missing. Both methods return True or throw,
            ' and neither returns False.
            If mtext.Exists Then
                sr = New StreamReader(mtext.FullName)
                mstring = sr.ReadToEnd
                sr.Close()
                Return True
            Else
                Throw New Exception("The file does not exists")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
