Public Class SettingsTests

    ''' <summary>
    ''' Admin's Save, Copy From and Delete, through GlobalConfigReader as Admin calls it.
    ''' </summary>
    <Fact>
    Public Sub SaveCopyFromAndDeleteVersions()
        Using Older As New TestFolder, Current As New TestFolder
            ' Save: an edited entry is written to the version's file and read back from it.
            Dim OldSettings As New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Older.Version)
            Assert.True(OldSettings.Update("CanaPath", "/old/path"))
            Assert.False(OldSettings.Update("NoSuchSetting", "x"))
            Assert.True(OldSettings.AnyUpdate)
            OldSettings.SaveToFile()

            ' A new version starts from the shipped settings and sees the older one.
            Dim Settings As New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Current.Version)
            Assert.Equal("c:\WelvaRex", Settings("CanaPath"))
            Assert.Contains(Older.Version, Settings.PreviousVersion.Cast(Of String))
            Assert.DoesNotContain(Current.Version, Settings.PreviousVersion.Cast(Of String))

            ' Copy From reads the chosen version's file; a missing entry gives vbNullChar.
            Dim Chosen As New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Older.Version)
            Assert.Equal("/old/path", Chosen("CanaPath"))
            Assert.Equal(vbNullChar, Chosen("NoSuchSetting"))

            ' Delete removes an earlier version; the current one and a missing one are refused.
            Assert.Throws(Of Exception)(Sub() Settings.DeleteOldVersion(Current.Version))
            Settings.DeleteOldVersion(Older.Version)
            Assert.False(Directory.Exists(TestFolder.VersionFolder(Older.Version)))
            Assert.Throws(Of Exception)(Sub() Settings.DeleteOldVersion(Older.Version))
        End Using
    End Sub

    ''' <summary>
    ''' What Admin or InfoSetup saved in the per-version file is what Main reads from My.Settings.
    ''' </summary>
    <Fact>
    Public Sub VersionFileReachesMySettings()
        Using Folder As New TestFolder
            Dim Settings As New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Folder.Version)
            Settings.Update("CanaPath", "/srv/welvarex")
            Settings.Update("CommPort", "COM7")
            Settings.Update("CommSpeed", "19200")
            Settings.Update("CommParity", "Even")
            Settings.SaveToFile()

            Dim MySettings As Global.InfoRecorder.My.MySettings = Global.InfoRecorder.My.MySettings.Default
            MySettings.TakeVersionValues(New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Folder.Version))
            Assert.Equal("/srv/welvarex", MySettings.CanaPath)
            Assert.Equal("COM7", MySettings.CommPort)
            Assert.Equal(19200, MySettings.CommSpeed)
            Assert.Equal(System.IO.Ports.Parity.Even, MySettings.CommParity)
            Assert.Equal(System.IO.Ports.StopBits.One, MySettings.CommStop)
        End Using
    End Sub

    ''' <summary>
    ''' A config edited by hand, with comments and a cleared list of connection strings, is read
    ''' whole; a connection string named without "Settings." keeps its name.
    ''' </summary>
    <Fact>
    Public Sub ConfigReaderReadsEditedConfig()
        Using Folder As New TestFolder
            Dim Setting As String = "<!-- note --><setting name=""{0}"" serializeAs=""String""><value>{1}</value></setting>"
            Dim Config As String = Folder.Write("edited.exe.config", "<configuration><connectionStrings><clear /><!-- note -->" &
                "<add name=""Short"" connectionString=""a"" /><add name=""InfoRecorder.My.MySettings.Conn"" connectionString=""b"" /></connectionStrings>" &
                "<userSettings><InfoRecorder.My.MySettings>" & String.Format(Setting, "Language", "FRA") & String.Format(Setting, "Password", "") & "</InfoRecorder.My.MySettings></userSettings>" &
                "<applicationSettings><InfoRecorder.My.MySettings>" & String.Format(Setting, "CommPort", "COM2") & String.Format(Setting, "CommSpeed", "4800") & "</InfoRecorder.My.MySettings></applicationSettings></configuration>")
            Dim Reader As New ConfigReader(Config, "")
            Assert.Equal(New String() {"Short", "Conn", "Language", "Password", "CommPort", "CommSpeed"}, Reader.Entries.Keys.ToArray)
            Assert.Equal(New String() {"a", "b", "FRA", "", "COM2", "4800"}, Reader.Entries.Values.ToArray)
        End Using
    End Sub

End Class
