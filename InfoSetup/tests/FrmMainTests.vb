''' <summary>
''' InfoSetup's jobs on a per-version file that InfoRecorder's GlobalConfigReader made. The form is
''' never shown: closing it ends the process.
''' </summary>
Public Class FrmMainTests

    ''' <summary>
    ''' Finds a non-public instance member of frmMain by name and returns the first match. If the
    ''' member is renamed, GetMember gives an empty array and the indexing throws.
    ''' </summary>
    Private Shared Function Member(ByVal Name As String) As Reflection.MemberInfo
        Return GetType(frmMain).GetMember(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)(0)
    End Function

    ''' <summary>
    ''' A form whose config file is InfoRecorder's per-version file, with the root folder (CanaPath)
    ''' set to the test's folder, as it was loaded at start.
    ''' </summary>
    Private Shared Function SetupOn(ByVal Folder As TestFolder) As frmMain
        ' The per-version file is written first, with CanaPath set to the test folder, so the form
        ' has a file to load.
        Dim Settings As New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Folder.Version)
        Settings.Update("CanaPath", Folder.Path)
        Settings.SaveToFile()
        Dim Setup As New frmMain
        Setup.cboVersion.SelectedIndex = 0
        ' This must be set before LoadSettings, which reads the path held in this private field.
        ' It names the InfoRecorder.exe.config inside the version's folder.
        CType(Member("msConfigFile"), Reflection.FieldInfo).SetValue(Setup, Path.Combine(TestFolder.VersionFolder(Folder.Version), "InfoRecorder.exe.config"))
        Setup.LoadSettings()
        Return Setup
    End Function

    Private Shared Sub Save(ByVal Setup As frmMain)
        ' SaveSettings is private and returns a Boolean, which Invoke boxes. A False return fails
        ' the test.
        Assert.True(CBool(CType(Member("SaveSettings"), Reflection.MethodInfo).Invoke(Setup, Nothing)))
    End Sub

    <Fact>
    Public Sub LoadAndSaveVersion106Layout()
        Using Folder As New TestFolder
            Dim Setup As frmMain = SetupOn(Folder)
            ' The form shows the port number alone: the stored COM1 appears as 1, and on save the
            ' typed 3 becomes COM3.
            Assert.Equal("1", Setup.txtComPort.Text)
            Assert.Equal(Folder.Path, Setup.lblRootFolder.Text)
            Assert.Equal("000000", Setup.txtRestoNumber.Text)
            Assert.Equal("c:\WelvaRex\Serveur", Setup.lblSubFolder.Text)

            ' Loaded again, as Load Configuration does, then saved.
            Setup.LoadSettings()
            Setup.txtComPort.Text = "3"
            Setup.txtRestoNumber.Text = "4321"
            Save(Setup)

            ' After the save, 4321 is padded to 004321, the entry count stays 29, and settings the
            ' form never touched keep their values.
            Dim Saved As New GlobalConfigReader(TestFolder.Company, "InfoRecorder", Folder.Version)
            Assert.Equal(29, Saved.Entries.Count)
            Assert.Equal("COM3", Saved("CommPort"))
            Assert.Equal(Folder.Path, Saved("CanaPath"))
            Assert.Equal("004321", Saved("RestoNumber"))
            Assert.Equal("None", Saved("CommHangShake"))
            Assert.Equal("c:\WelvaRex\Serveur", Saved("LocalSourcePath"))
            Assert.Equal("", Saved("WebServices"))
            Assert.Equal("route.txt", Saved("RouteName"))
        End Using
    End Sub

    <Fact>
    Public Sub LoadVersion103LayoutFromChosenFile()
        Using Folder As New TestFolder
            Dim Setup As frmMain = SetupOn(Folder)
            ' Version 1.0.3 kept its settings in the program's own config file, the twelfth table
            ' a DataSet reads from it.
            Dim Old As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "InfoRecorder.exe.config")).
                Replace("<value>COM1</value>", "<value>COM5</value>").Replace("<value>000000</value>", "<value>000777</value>").
                Replace("<applicationSettings>", "<startup><supportedRuntime version=""v2.0.50727"" sku=""Client"" /></startup>" &
                    "<runtime><assemblyBinding><dependentAssembly><assemblyIdentity name=""System.Data"" /><bindingRedirect oldVersion=""1.0.0.0"" /></dependentAssembly></assemblyBinding></runtime><applicationSettings>")
            ' Index 3 is chosen with the field pointed at an edited copy of the program's own
            ' config. The shown 5 and 000777 can only come from that copy, and the root folder is
            ' the copy's c:\WelvaRex, not the test folder that SetupOn saved.
            Setup.cboVersion.SelectedIndex = 3
            CType(Member("msConfigFile"), Reflection.FieldInfo).SetValue(Setup, Folder.Write("InfoRecorder.exe.config", Old))
            Setup.LoadSettings()
            Assert.Equal("5", Setup.txtComPort.Text)
            Assert.Equal("c:\WelvaRex", Setup.lblRootFolder.Text)
            Assert.Equal("000777", Setup.txtRestoNumber.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveReplacesBothBatchFiles()
        Using Folder As New TestFolder
            Dim Setup As frmMain = SetupOn(Folder)
            Setup.txtRestoNumber.Text = "123"
            ' A batch file left from before is replaced whole: afterwards it holds only the new
            ' copy line and a blank line.
            Folder.Write("1-SoltaLor A InfoRecorder 000123.bat", "older" & vbCrLf)
            Save(Setup)
            Assert.Equal("copy P:\WelvaRex\000123\trf* \\tsclient\C\welvarex\serveur\000123" & vbCrLf & vbCrLf,
                         File.ReadAllText(Folder.File("1-SoltaLor A InfoRecorder 000123.bat")))
            Assert.Equal("copy \\tsclient\C\welvarex\serveur\000123\itr* P:\WelvaRex\000123" & vbCrLf & vbCrLf,
                         File.ReadAllText(Folder.File("3-InfoRecorder A SoltaLor000123.bat")))
        End Using
    End Sub

    <Fact>
    Public Sub RestaurantNumberIsSixDigits()
        ' No SetupOn here. The folder labels follow the number as it is typed, padded to six
        ' digits; of 1234567, only the last six digits, 234567, are kept.
        Dim Setup As New frmMain
        Setup.txtRestoNumber.Text = "123"
        Assert.Equal("C:\WelvaRex\000123", Setup.lblRestoFolder.Text)
        Assert.Equal("C:\WelvaRex\Serveur\000123", Setup.lblSubRestoFolder.Text)
        Setup.txtRestoNumber.Text = "1234567"
        Assert.Equal("C:\WelvaRex\234567", Setup.lblRestoFolder.Text)

        ' Only digits and backspace are typed in.
        Dim KeyPress As Reflection.MethodInfo = CType(Member("txtRestoNumber_KeyPress"), Reflection.MethodInfo)
        For Each Typed As Char In "7a" & ChrW(Keys.Back)
            Dim e As New KeyPressEventArgs(Typed)
            ' The handler is invoked directly. Only the letter is marked Handled, so 7 and
            ' backspace get through.
            KeyPress.Invoke(Setup, New Object() {Setup.txtRestoNumber, e})
            Assert.Equal(Typed = "a"c, e.Handled)
        Next
    End Sub

    <Fact>
    Public Sub VersionChoiceKeptInIniFile()
        ' Version is written twice to check that its line is replaced, not added again. The Other
        ' key beside it must survive, and a section that is absent gives the default.
        WriteIni("Settings", "Other", "x")
        WriteIni("Settings", "Version", "3")
        WriteIni("Settings", "Version", "2")
        Assert.Equal("2", ReadIni("Settings", "Version", "0"))
        Assert.Equal("x", ReadIni("Settings", "Other", ""))
        Assert.Equal("0", ReadIni("Other", "Version", "0"))
    End Sub

End Class
