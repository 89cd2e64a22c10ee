<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtRestoNumber = New System.Windows.Forms.TextBox
        Me.cmdMakeFolders = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblRootFolder = New System.Windows.Forms.Label
        Me.lblSubFolder = New System.Windows.Forms.Label
        Me.lblSubRestoFolder = New System.Windows.Forms.Label
        Me.lblRestoFolder = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtComPort = New System.Windows.Forms.TextBox
        Me.cmdLoad = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.cmdExplore = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtConfigPath = New System.Windows.Forms.TextBox
        Me.cmdConfigPath = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboVersion = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtRestoNumber
        '
        Me.txtRestoNumber.Location = New System.Drawing.Point(131, 111)
        Me.txtRestoNumber.Name = "txtRestoNumber"
        Me.txtRestoNumber.Size = New System.Drawing.Size(136, 20)
        Me.txtRestoNumber.TabIndex = 9
        Me.txtRestoNumber.Text = "00000"
        Me.txtRestoNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdMakeFolders
        '
        Me.cmdMakeFolders.Location = New System.Drawing.Point(7, 47)
        Me.cmdMakeFolders.Name = "cmdMakeFolders"
        Me.cmdMakeFolders.Size = New System.Drawing.Size(120, 26)
        Me.cmdMakeFolders.TabIndex = 12
        Me.cmdMakeFolders.Text = "Make Folders"
        Me.cmdMakeFolders.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Sub Folder"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Resto Folder"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 169)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Root Folder"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(23, 114)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Resto Number"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(23, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Sub Resto Folder"
        '
        'lblRootFolder
        '
        Me.lblRootFolder.AutoSize = True
        Me.lblRootFolder.Location = New System.Drawing.Point(128, 169)
        Me.lblRootFolder.Name = "lblRootFolder"
        Me.lblRootFolder.Size = New System.Drawing.Size(62, 13)
        Me.lblRootFolder.TabIndex = 31
        Me.lblRootFolder.Text = "C:\WelvaRex"
        '
        'lblSubFolder
        '
        Me.lblSubFolder.AutoSize = True
        Me.lblSubFolder.Location = New System.Drawing.Point(128, 221)
        Me.lblSubFolder.Name = "lblSubFolder"
        Me.lblSubFolder.Size = New System.Drawing.Size(104, 13)
        Me.lblSubFolder.TabIndex = 32
        Me.lblSubFolder.Text = "C:\WelvaRex\Serveur"
        '
        'lblSubRestoFolder
        '
        Me.lblSubRestoFolder.AutoSize = True
        Me.lblSubRestoFolder.Location = New System.Drawing.Point(128, 247)
        Me.lblSubRestoFolder.Name = "lblSubRestoFolder"
        Me.lblSubRestoFolder.Size = New System.Drawing.Size(139, 13)
        Me.lblSubRestoFolder.TabIndex = 34
        Me.lblSubRestoFolder.Text = "C:\WelvaRex\Serveur\00000"
        '
        'lblRestoFolder
        '
        Me.lblRestoFolder.AutoSize = True
        Me.lblRestoFolder.Location = New System.Drawing.Point(128, 195)
        Me.lblRestoFolder.Name = "lblRestoFolder"
        Me.lblRestoFolder.Size = New System.Drawing.Size(97, 13)
        Me.lblRestoFolder.TabIndex = 33
        Me.lblRestoFolder.Text = "C:\WelvaRex\00000"
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Location = New System.Drawing.Point(7, 79)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(120, 26)
        Me.cmdSave.TabIndex = 35
        Me.cmdSave.Text = "Save Configuration"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Comm Port"
        '
        'txtComPort
        '
        Me.txtComPort.Location = New System.Drawing.Point(131, 85)
        Me.txtComPort.Name = "txtComPort"
        Me.txtComPort.Size = New System.Drawing.Size(136, 20)
        Me.txtComPort.TabIndex = 36
        Me.txtComPort.Text = "3"
        Me.txtComPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(7, 15)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(120, 26)
        Me.cmdLoad.TabIndex = 38
        Me.cmdLoad.Text = "Load Configuration"
        Me.cmdLoad.UseVisualStyleBackColor = True
        '
        'cmdOpen
        '
        Me.cmdOpen.Enabled = False
        Me.cmdOpen.Location = New System.Drawing.Point(7, 177)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(120, 26)
        Me.cmdOpen.TabIndex = 39
        Me.cmdOpen.Text = "Open InfoRecorder"
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'cmdExplore
        '
        Me.cmdExplore.Enabled = False
        Me.cmdExplore.Location = New System.Drawing.Point(7, 138)
        Me.cmdExplore.Name = "cmdExplore"
        Me.cmdExplore.Size = New System.Drawing.Size(120, 26)
        Me.cmdExplore.TabIndex = 40
        Me.cmdExplore.Text = "Explore Folder"
        Me.cmdExplore.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Config Path"
        '
        'txtConfigPath
        '
        Me.txtConfigPath.Location = New System.Drawing.Point(81, 12)
        Me.txtConfigPath.Name = "txtConfigPath"
        Me.txtConfigPath.Size = New System.Drawing.Size(316, 20)
        Me.txtConfigPath.TabIndex = 43
        Me.txtConfigPath.Text = "c:\"
        Me.txtConfigPath.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdConfigPath
        '
        Me.cmdConfigPath.Location = New System.Drawing.Point(398, 12)
        Me.cmdConfigPath.Name = "cmdConfigPath"
        Me.cmdConfigPath.Size = New System.Drawing.Size(20, 20)
        Me.cmdConfigPath.TabIndex = 45
        Me.cmdConfigPath.Text = "<"
        Me.cmdConfigPath.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "File Version"
        '
        'cboVersion
        '
        Me.cboVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVersion.FormattingEnabled = True
        Me.cboVersion.Items.AddRange(New Object() {"1.0.6", "1.0.5,  Not Supported Yet", "1.0.4,  Not Supported Yet", "1.0.3"})
        Me.cboVersion.Location = New System.Drawing.Point(81, 38)
        Me.cboVersion.Name = "cboVersion"
        Me.cboVersion.Size = New System.Drawing.Size(186, 21)
        Me.cboVersion.TabIndex = 47
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(273, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Select version of Program"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdLoad)
        Me.GroupBox1.Controls.Add(Me.cmdMakeFolders)
        Me.GroupBox1.Controls.Add(Me.cmdSave)
        Me.GroupBox1.Controls.Add(Me.cmdOpen)
        Me.GroupBox1.Controls.Add(Me.cmdExplore)
        Me.GroupBox1.Location = New System.Drawing.Point(285, 61)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(133, 209)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 279)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboVersion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdConfigPath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtConfigPath)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtComPort)
        Me.Controls.Add(Me.lblSubRestoFolder)
        Me.Controls.Add(Me.lblRestoFolder)
        Me.Controls.Add(Me.lblSubFolder)
        Me.Controls.Add(Me.lblRootFolder)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtRestoNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info Recorder Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRestoNumber As System.Windows.Forms.TextBox
    Friend WithEvents cmdMakeFolders As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblRootFolder As System.Windows.Forms.Label
    Friend WithEvents lblSubFolder As System.Windows.Forms.Label
    Friend WithEvents lblSubRestoFolder As System.Windows.Forms.Label
    Friend WithEvents lblRestoFolder As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtComPort As System.Windows.Forms.TextBox
    Friend WithEvents cmdLoad As System.Windows.Forms.Button
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents cmdExplore As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtConfigPath As System.Windows.Forms.TextBox
    Friend WithEvents cmdConfigPath As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboVersion As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
