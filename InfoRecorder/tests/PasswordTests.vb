''' <summary>
''' Checks Password.IsRightPassword against settings from a fresh test folder, first as shipped,
''' then after a LooseProtect value is stored under GEncryptedKeyName, saved and reloaded.
''' </summary>
Public Class PasswordTests

    <Fact>
    Public Sub RightAndWrongPassword()
        Using Folder As New TestFolder
            Dim Settings As New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Folder.Version)
            ' The shipped settings hold a blank password: anything opens.
            Assert.True(Password.IsRightPassword(Settings, "anything"))

            Settings.Update(GEncryptedKeyName, LooseProtect("s3cret"))
            Settings.SaveToFile()
            ' A second reader built the same way sees only what SaveToFile wrote, so the checks
            ' below go through the file.
            Dim Saved As New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Folder.Version)
            Assert.NotEqual("s3cret", Saved(GEncryptedKeyName))
            Assert.True(Password.IsRightPassword(Saved, "s3cret"))
            ' Once a password is set, a prefix of it and the empty string are both refused.
            Assert.False(Password.IsRightPassword(Saved, "s3cre"))
            Assert.False(Password.IsRightPassword(Saved, ""))
        End Using
    End Sub

End Class
