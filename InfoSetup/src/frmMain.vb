''' <summary>
''' Edits an XML .config file kept in a fixed application-data folder, reading and writing a COM
''' port, a root folder, a number and a sub folder at fixed row positions that depend on cboVersion.
''' The number typed in txtRestoNumber is zero-padded into sResto, which drives the derived folder
''' labels, the folders made by cmdMakeFolders and the names and contents of two batch files written
''' under the root folder. Timer1 keeps colouring each folder label green or pink by whether the
''' folder exists, and ValidateControls turns those colours plus the two numeric boxes into the
''' enabled state of cmdSave. The version index is stored in an INI setting between runs, and
''' startup must call FindConfigFile before LoadSettings so that msConfigFile and moDS are set
''' first.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Folder that FindConfigFile searches for the config file; when the folder is absent, nothing
    ''' is loaded.
    ''' </summary>
    Private msFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zaldatia\InfoRecorder\1.0.0.6"
    ''' <summary>
    ''' Checked on every Timer1 tick, so cmdOpen is enabled only while this file exists.
    ''' </summary>
    Private sEXE As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Zaldatia\InfoRecorder\1.0.6\InfoRecorder.exe"
    ''' <summary>
    ''' Stays empty until FindConfigFile finds the file or the user picks one, and it is both the
    ''' load source and the save target.
    ''' </summary>
    Private msConfigFile As String = ""
    ''' <summary>
    ''' Always six characters once txtRestoNumber has changed, for example "000123", and empty
    ''' before that.
    ''' </summary>
    Private sResto As String = ""
    ''' <summary>
    ''' Shared by LoadSettings and SaveSettings, so a save writes back the same DataSet that was
    ''' loaded and keeps every row it does not edit.
    ''' </summary>
    Private moDS As DataSet

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Stop
    End Sub
    ''' <summary>
    ''' Each numeric box that parses to 0 turns pink and adds one error, and each of the four folder
    ''' labels adds one if it is pink. Label colours are not computed here; they come from the last
    ''' ChangeBackColor pass in Timer1_Tick, so a label whose text has just changed is judged by its
    ''' old colour until the next tick.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        Dim bReturn As Boolean = False
        Try

            Dim nErrors As Integer = 0

            ' Empty, letters or "0" all give 0 and count as an error; "3" gives 3 and turns the
            ' box green.
            If Me.MakeZeroIfNull(txtComPort.Text) = 0 Then nErrors += 1 : txtComPort.BackColor = Color.LightPink Else txtComPort.BackColor = Color.LightGreen

            If Me.MakeZeroIfNull(txtRestoNumber.Text) = 0 Then nErrors += 1 : txtRestoNumber.BackColor = Color.LightPink Else txtRestoNumber.BackColor = Color.LightGreen

            If Me.lblRestoFolder.BackColor = Color.LightPink Then nErrors += 1
            If Me.lblRootFolder.BackColor = Color.LightPink Then nErrors += 1
            If Me.lblSubFolder.BackColor = Color.LightPink Then nErrors += 1
            If Me.lblSubRestoFolder.BackColor = Color.LightPink Then nErrors += 1

            Return nErrors = 0
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        ' Reached only after a caught exception, so the result is then False.
        Return bReturn
    End Function

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Saved before End, because End stops the process at once and no later closing code runs.
        WriteIni("Settings", "Version", CStr(Me.cboVersion.SelectedIndex))
        End 'we end everything here
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index fires cboVersion_SelectedIndexChanged; the stored text must convert to
        ' a valid index of the list.
        Me.cboVersion.SelectedIndex = CInt(ReadIni("Settings", "Version", "0"))
        ' Must come before the load, since it creates moDS and sets msConfigFile, which XMLToDS
        ' reads.
        FindConfigFile()
        cmdLoad_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Recolours the labels first, so that ValidateControls reads colours from this tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ChangeBackColor(lblRootFolder)
            ChangeBackColor(lblRestoFolder)
            ChangeBackColor(lblSubFolder)
            ChangeBackColor(lblSubRestoFolder)

            If ValidateControls() = True Then cmdSave.Enabled = True Else cmdSave.Enabled = False
            ' Explore only makes sense for an existing root folder, which a green label means.
            cmdExplore.Enabled = (Me.lblRootFolder.BackColor = Color.LightGreen)

            cmdOpen.Enabled = FileExists(sEXE)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' oValue is untyped. Anything IsNumeric rejects (empty, letters, Nothing) gives 0, as does a
    ''' value too large for CLng, because that overflow is caught. Decimals are rounded by CLng, so
    ''' "2.5" gives 2.
    ''' </summary>
    Private Function MakeZeroIfNull(ByVal oValue) As Long
        Dim nReturn As Long
        Try
            If IsNumeric(oValue) Then nReturn = CLng(oValue)
        Catch ex As Exception
        End Try
        Return nReturn
    End Function
    ''' <summary>
    ''' An empty path gives False. With bCreateIt a missing folder is created and True is returned;
    ''' if Create throws, bReturn is still False, so failure reads as not existing.
    ''' </summary>
    Public Function FolderExists(ByVal sDir As String, Optional ByVal bCreateIt As Boolean = False) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim oFolder As System.IO.DirectoryInfo
            If Not (sDir.ToString = "") Then
                oFolder = New System.IO.DirectoryInfo(sDir)
                If oFolder.Exists Then
                    bReturn = True
                Else
                    If bCreateIt Then oFolder.Create() : bReturn = True
                End If
            End If
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' With DeleteIfFound a found file is deleted and False is returned, so True then means only
    ''' that the file exists and was kept. If the delete throws, True has already been set and is
    ''' returned.
    ''' </summary>
    Public Function FileExists(ByVal sFile As String, Optional ByVal DeleteIfFound As Boolean = False) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim oFile As System.IO.FileInfo
            If Not (sFile.ToString = "") Then
                oFile = New System.IO.FileInfo(sFile)
                If oFile.Exists Then
                    bReturn = True
                    If DeleteIfFound Then oFile.Delete() : bReturn = False
                End If
                oFile = Nothing
            End If
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' These colours are the only state ValidateControls and Timer1_Tick use to know whether a
    ''' folder exists.
    ''' </summary>
    Private Sub ChangeBackColor(ByVal MyLabel As Label)
        Try
            If Me.FolderExists(MyLabel.Text) Then MyLabel.BackColor = Color.LightGreen Else MyLabel.BackColor = Color.LightPink
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtRestoNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRestoNumber.KeyPress
        Try
            ' allow backspace
            If Not Asc(e.KeyChar) = Keys.Back Then
                ' if a digit (numeric), no effect, else throw away chars
                If Asc(e.KeyChar) < Asc("0") Or Asc(e.KeyChar) > Asc("9") Then
                    e.Handled = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Padding example: "123" becomes "000000123", and the last six characters give "000123"; an
    ''' empty box gives "000000", and "1234567" keeps "234567".
    ''' </summary>
    Private Sub txtRestoNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRestoNumber.TextChanged
        Try
            ' Runs before the labels below change, so their old colours count until the next
            ' Timer1 tick.
            Me.cmdSave.Enabled = ValidateControls()
            Dim sTemp As String = "000000" & txtRestoNumber.Text
            sResto = sTemp.Substring(Len(sTemp) - 6)

            ' These two labels always follow the number under the fixed C: root and are never read
            ' from the config file.
            lblRestoFolder.Text = "C:\WelvaRex\" & sResto
            lblSubRestoFolder.Text = "C:\WelvaRex\Serveur\" & sResto

        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmdMakeFolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMakeFolders.Click
        Try
            ' These paths are fixed under c:\WelvaRex and do not follow lblRootFolder. A label is
            ' only updated when its folder exists or was just created.
            Dim sMainFolder As String = "c:\WelvaRex"
            Dim sRestoFolder As String = sMainFolder & "\" & sResto
            Dim sServeurFolder As String = sMainFolder & "\Serveur"
            Dim sServeurRestoFolder As String = sServeurFolder & "\" & sResto
            Dim sMsg As String = "Create the following folders:" & vbNewLine
            sMsg = sMsg & vbNewLine
            sMsg = sMsg & sMainFolder & vbNewLine
            sMsg = sMsg & sRestoFolder & vbNewLine
            sMsg = sMsg & sServeurFolder & vbNewLine
            sMsg = sMsg & sServeurRestoFolder & vbNewLine
            If MsgBox(sMsg, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If FolderExists(sMainFolder, True) Then lblRootFolder.Text = sMainFolder
                If FolderExists(sRestoFolder, True) Then lblRestoFolder.Text = sRestoFolder
                If FolderExists(sServeurFolder, True) Then lblSubFolder.Text = sServeurFolder
                If FolderExists(sServeurRestoFolder, True) Then lblSubRestoFolder.Text = sServeurRestoFolder
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the first table has at least one row. A missing file leaves ds as it
    ''' was; a file found replaces it, so that a second load does not add its rows again.
    ''' </summary>
    Private Function XMLToDS(ByRef ds As DataSet) As Boolean
        Dim bReturn As Boolean = False
        Try

            ' With msConfigFile still empty, FileInfo throws, and the Catch returns False.
            Dim oFI As New System.IO.FileInfo(msConfigFile)
            If oFI.Exists Then
                ds = New DataSet
                ds.ReadXml(msConfigFile)
            End If

            ' When the file was missing, ds is still the empty DataSet made by FindConfigFile, so
            ' this sees no tables and returns False.
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    bReturn = True
                End If
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
            bReturn = False
        End Try
        Return bReturn
    End Function


    Private Sub txtComPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComPort.TextChanged
        cmdSave.Enabled = ValidateControls()
    End Sub

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        Me.LoadSettings()
    End Sub
    ''' <summary>
    ''' Returns True and fills msConfigFile only when both the folder and the file exist; in every
    ''' other case txtConfigPath shows the missing path with " NOT FOUND".
    ''' </summary>
    Private Function FindConfigFile() As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim oFolder As New System.IO.DirectoryInfo(msFolderPath)
            ' A fresh empty DataSet each time, so XMLToDS never sees Nothing and later calls start
            ' clean.
            Me.moDS = New System.Data.DataSet

            If oFolder.Exists Then
                Dim oFile As New System.IO.FileInfo(msFolderPath & "\InfoRecorder.exe.config")
                If oFile.Exists Then
                    msConfigFile = oFile.FullName
                    txtConfigPath.Text = msConfigFile
                    bReturn = True
                Else
                    txtConfigPath.Text = oFile.FullName & " NOT FOUND"
                    ' Creates an empty file and closes its handle at once, but msConfigFile stays
                    ' empty, so this run still loads nothing.
                    oFile.Create().Close()
                End If
            Else
                txtConfigPath.Text = msFolderPath & " NOT FOUND"
            End If
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Only indexes 0 and 3 read anything; 1 and 2 leave the controls as they are.
    ''' </summary>
    Public Function LoadSettings() As Boolean
        Dim bReturn As Boolean
        Try
            If XMLToDS(Me.moDS) Then
                Select Case cboVersion.SelectedIndex
                    Case 0
                        ' Item 1 of row 0 holds a text such as "COM3"; Substring(3) leaves "3",
                        ' giving 3. A value shorter than three characters throws, and the Catch
                        ' shows it in a message box.
                        Me.txtComPort.Text = MakeZeroIfNull(moDS.Tables(0).Rows(0).Item(1).ToString.Substring(3))
                        Me.lblRootFolder.Text = moDS.Tables(0).Rows(8).Item(1).ToString
                        ' Setting this text fires txtRestoNumber_TextChanged, which recomputes
                        ' sResto and the two derived folder labels.
                        txtRestoNumber.Text = moDS.Tables(0).Rows(20).Item(1).ToString
                        lblSubFolder.Text = moDS.Tables(0).Rows(27).Item(1).ToString

                    Case 1, 2

                    Case 3
                        'V1.0.3 and up
                        Me.txtComPort.Text = MakeZeroIfNull(moDS.Tables(12).Rows(0).Item(0).ToString.Substring(3))
                        Me.lblRootFolder.Text = moDS.Tables(12).Rows(8).Item(0).ToString
                        txtRestoNumber.Text = moDS.Tables(12).Rows(20).Item(0).ToString
                        lblSubFolder.Text = moDS.Tables(12).Rows(27).Item(0).ToString
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return bReturn
    End Function
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Me.SaveSettings()
    End Sub
    Private Function SaveSettings() As Boolean
        Dim bReturn As Boolean = False
        Try
            ' Any missing table or row throws, and the jump to the Catch also skips
            ' CreateBatchFiles. For indexes 1 and 2 nothing is written, but the batch files are
            ' still made.
            Select Case cboVersion.SelectedIndex
                Case 0
                    ' A port box holding "3" is stored as "COM3", the form that LoadSettings
                    ' strips back down.
                    moDS.Tables(0).Rows(0).Item(1) = "COM" & Me.txtComPort.Text
                    moDS.Tables(0).Rows(8).Item(1) = lblRootFolder.Text
                    moDS.Tables(0).Rows(20).Item(1) = sResto
                    moDS.Tables(0).Rows(27).Item(1) = lblSubFolder.Text
                    ' Rows 21 and 28 are not read by LoadSettings; every save overwrites them with
                    ' these fixed values.
                    moDS.Tables(0).Rows(21).Item(1) = "None"
                    moDS.Tables(0).Rows(28).Item(1) = ""
                    ' WriteXml writes out the whole DataSet, replacing the file at msConfigFile.
                    moDS.WriteXml(msConfigFile)
                Case 1, 2
                Case 3
                    moDS.Tables(12).Rows(0).Item(0) = "COM" & Me.txtComPort.Text
                    moDS.Tables(12).Rows(8).Item(0) = lblRootFolder.Text
                    moDS.Tables(12).Rows(20).Item(0) = sResto
                    moDS.Tables(12).Rows(27).Item(0) = lblSubFolder.Text
                    moDS.Tables(12).Rows(21).Item(0) = "None"
                    moDS.Tables(12).Rows(28).Item(0) = ""
                    moDS.WriteXml(msConfigFile)
            End Select

            CreateBatchFiles()

            bReturn = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Writes two one-line copy commands that move files between a P: drive folder and the client
    ''' folder, one in each direction, both named after sResto and placed in lblRootFolder.
    ''' </summary>
    Private Sub CreateBatchFiles()
        Dim sText As String = ""
        Dim sBatch As String = ""
        Try

            ' For sResto "000123" this gives: copy P:\WelvaRex\000123\trf*
            ' \\tsclient\C\welvarex\serveur\000123. \\tsclient\C is the client's C: drive as seen
            ' from a Remote Desktop session.
            sText = "copy P:\WelvaRex\" & sResto & "\trf* \\tsclient\C\welvarex\serveur\" & sResto & vbNewLine
            ' For "000123" and root C:\R this gives C:\R\1-SoltaLor A InfoRecorder 000123.bat.
            sBatch = lblRootFolder.Text & "\1-SoltaLor A InfoRecorder " & sResto & ".bat"

            ' FileExists with True deletes an existing file and returns False, so the Else branch
            ' writes a fresh file in both cases.
            If FileExists(sBatch, True) Then
            Else
                WriteTextToFile(sText, sBatch)
            End If

            ' The reverse copy sends itr* files from the client folder back to the P: folder of
            ' the same number.
            sText = "copy \\tsclient\C\welvarex\serveur\" & sResto & "\itr* P:\WelvaRex\" & sResto & vbNewLine
            sBatch = lblRootFolder.Text & "\3-InfoRecorder A SoltaLor" & sResto & ".bat"

            If FileExists(sBatch, True) Then
            Else
                WriteTextToFile(sText, sBatch)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes any existing file and then creates it again with exactly sText, adding no line
    ''' break.
    ''' </summary>
    Public Function TextToFile(ByVal sText As String, ByVal sFile As String) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim oFile As New System.IO.FileInfo(sFile)
            If oFile.Exists Then oFile.Delete()
            oFile = Nothing
            ' Lets pending window messages run between the delete and the create.
            My.Application.DoEvents()


            Dim objWriter As System.IO.StreamWriter
            objWriter = System.IO.File.CreateText(sFile)

            objWriter.Write(sText)
            objWriter.Close()
            bReturn = True
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return bReturn
    End Function

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Try
            ' The full path, as Mono maps sEXE's backslashes for the file checks but not for Start.
            Me.RunMyProcess(System.IO.Path.GetFullPath(Me.sEXE))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True once the process starts, and also after it exits when bWait is set; a failed
    ''' start shows the message and returns False.
    ''' </summary>
    Public Function RunMyProcess(ByVal sPath As String, Optional ByVal sArguments As String = "", Optional ByVal bShowWindows As Boolean = True, Optional ByVal bWait As Boolean = False, Optional ByVal sWorkingDir As String = "", Optional ByVal ShellExecute As Boolean = False) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim MyProcess As System.Diagnostics.Process
            Dim myProcessStartInfo As System.Diagnostics.ProcessStartInfo

            myProcessStartInfo = New System.Diagnostics.ProcessStartInfo
            myProcessStartInfo.FileName = sPath
            myProcessStartInfo.UseShellExecute = ShellExecute
            ' An empty working directory lets the new process start in the current directory.
            myProcessStartInfo.WorkingDirectory = sWorkingDir

            If Not (sArguments = "") Then myProcessStartInfo.Arguments = sArguments
            myProcessStartInfo.WindowStyle = ProcessWindowStyle.Normal

            MyProcess = System.Diagnostics.Process.Start(myProcessStartInfo)

            ' With bWait this blocks the calling thread, including the form, until the process
            ' exits.
            If bWait Then MyProcess.WaitForExit()
            bReturn = True
            If bWait Then
                Debug.Print(MyProcess.ExitCode.ToString)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Appends when the file exists and creates it otherwise, always adding a newline. A sText that
    ''' already ends in vbNewLine, as in CreateBatchFiles, therefore ends with two line breaks.
    ''' </summary>
    Public Function WriteTextToFile(ByVal sText As String, ByVal sFile As String) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim oTextFile As New System.IO.FileInfo(sFile)
            Dim objWriter As System.IO.StreamWriter

            If oTextFile.Exists Then objWriter = System.IO.File.AppendText(sFile) Else objWriter = System.IO.File.CreateText(sFile)
            objWriter.Write(sText & ControlChars.NewLine)
            objWriter.Flush()
            objWriter.Close()
            objWriter = Nothing

            bReturn = True
        Catch ex As Exception
            bReturn = False
        End Try
        Return bReturn
    End Function

    Private Sub cmdExplore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExplore.Click
        Try
            ' Passes the folder path straight to Process.Start; Timer1 enables this button only
            ' while that folder exists.
            System.Diagnostics.Process.Start(Me.lblRootFolder.Text)

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub cmdConfigPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfigPath.Click
        ' BrowseMeAFile returns True even when the dialog is cancelled, so msConfigFile is then
        ' set to whatever txtConfigPath already shows. A newly chosen file is not loaded until
        ' cmdLoad is clicked.
        If Me.BrowseMeAFile(OpenFileDialog1, txtConfigPath, "*.config") Then
            Me.msConfigFile = txtConfigPath.Text
        End If
    End Sub
    ''' <summary>
    ''' Seeds the dialog from the text box, or else from sDefaultFilename, writes the chosen path
    ''' back into the box, and returns False only on an exception.
    ''' </summary>
    Public Function BrowseMeAFile(ByRef MyOpenFileDialog As OpenFileDialog, ByVal MyTextBox As TextBox, Optional ByVal sDefault As String = "*.exe", Optional ByVal sDefaultFilename As String = "") As Boolean
        Try
            Dim oFIINI As System.IO.FileInfo
            If MyTextBox.Text = "" Then
                If (sDefaultFilename = "") Then
                    ' The Personal folder is a directory, so FileInfo.Exists is False for it and
                    ' the dialog starts at c:\ with no file name.
                    oFIINI = New System.IO.FileInfo(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal))
                Else
                    oFIINI = New System.IO.FileInfo(sDefaultFilename)
                End If

                If oFIINI.Exists Then
                    MyOpenFileDialog.InitialDirectory = oFIINI.DirectoryName
                    MyOpenFileDialog.FileName = oFIINI.Name
                Else
                    MyOpenFileDialog.InitialDirectory = "c:\"
                    MyOpenFileDialog.FileName = ""
                End If
                oFIINI = Nothing
            Else
                Dim oFIINIOld As New System.IO.FileInfo(MyTextBox.Text)
                ' A box text naming no existing file leaves the dialog's previous folder and name
                ' as they were.
                If oFIINIOld.Exists Then
                    MyOpenFileDialog.InitialDirectory = oFIINIOld.DirectoryName
                    MyOpenFileDialog.FileName = oFIINIOld.Name
                End If
                oFIINIOld = Nothing
            End If

            ' With "*.config" the filter reads "My File (*.config)|*.config|All files (*.*)|*.*",
            ' and index 1 selects the first pair.
            MyOpenFileDialog.Filter = "My File (" & sDefault & ")|" & sDefault & "|All files (*.*)|*.*"
            MyOpenFileDialog.FilterIndex = 1
            MyOpenFileDialog.RestoreDirectory = True

            If MyOpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                MyTextBox.Text = MyOpenFileDialog.FileName
            End If

            Return True
        Catch ex As Exception
            Debug.Print(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Enables the settings group only for indexes 0 and 3, the same two that LoadSettings and
    ''' SaveSettings actually read and write.
    ''' </summary>
    Private Sub cboVersion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVersion.SelectedIndexChanged
        Dim bEnabled As Boolean = False
        Select Case cboVersion.SelectedIndex
            Case 0
                bEnabled = True
            Case 1
            Case 2
            Case 3
                bEnabled = True
        End Select
        Me.GroupBox1.Enabled = bEnabled
    End Sub
End Class
