''' <summary>
''' The program's start. Ok opens Main and Admin opens Admin, each only with the right password.
''' </summary>
Public Class Password

    ''' <summary>
    ''' The stored password is kept through LooseProtect; a blank one means no password.
    ''' </summary>
    Public Shared Function IsRightPassword(ByVal Settings As GlobalConfigReader, ByVal Typed As String) As Boolean
        Dim Stored As String = LooseUnProtect(Settings(GEncryptedKeyName))
        Return Stored = "" OrElse Stored = Typed
    End Function

    Private Function Checked() As Boolean
        If IsRightPassword(New GlobalConfigReader(Application.CompanyName, Application.ProductName, Application.ProductVersion), TextBoxPassword.Text) Then
            Return True
        End If
        MsgBox("Wrong password")
        TextBoxPassword.Clear()
        Return False
    End Function

    ' Closing Main closes this main form too, which ends the program.
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        If Checked() Then
            Me.Hide()
            Main.ShowDialog()
            Me.Close()
        End If
    End Sub

    ' Closing Admin comes back here.
    Private Sub ButtonAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdmin.Click
        If Checked() Then
            Admin.ShowDialog()
        End If
    End Sub
End Class
