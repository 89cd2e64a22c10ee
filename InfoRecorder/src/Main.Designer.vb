<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxCommInfo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonVersion = New System.Windows.Forms.Button
        Me.LabelConInfo = New System.Windows.Forms.Label
        Me.ButtonResetLog = New System.Windows.Forms.Button
        Me.ProgressBarDone = New System.Windows.Forms.ProgressBar
        Me.ButtonPutMaster = New System.Windows.Forms.Button
        Me.ButtonPutCount = New System.Windows.Forms.Button
        Me.ButtonPutRoute = New System.Windows.Forms.Button
        Me.ButtonGetMasterSoltalor = New System.Windows.Forms.Button
        Me.ButtonGetRouteSoltalor = New System.Windows.Forms.Button
        Me.ButtonGetCountInfo = New System.Windows.Forms.Button
        Me.ButtonGetRouteInfo = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBoxResto = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'TextBoxCommInfo
        '
        Me.TextBoxCommInfo.Location = New System.Drawing.Point(27, 81)
        Me.TextBoxCommInfo.Multiline = True
        Me.TextBoxCommInfo.Name = "TextBoxCommInfo"
        Me.TextBoxCommInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxCommInfo.Size = New System.Drawing.Size(236, 154)
        Me.TextBoxCommInfo.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Comm Info"
        '
        'ButtonVersion
        '
        Me.ButtonVersion.Location = New System.Drawing.Point(188, 55)
        Me.ButtonVersion.Name = "ButtonVersion"
        Me.ButtonVersion.Size = New System.Drawing.Size(75, 23)
        Me.ButtonVersion.TabIndex = 2
        Me.ButtonVersion.Text = "Get Version"
        Me.ButtonVersion.UseVisualStyleBackColor = True
        '
        'LabelConInfo
        '
        Me.LabelConInfo.AutoSize = True
        Me.LabelConInfo.Location = New System.Drawing.Point(24, 36)
        Me.LabelConInfo.Name = "LabelConInfo"
        Me.LabelConInfo.Size = New System.Drawing.Size(11, 13)
        Me.LabelConInfo.TabIndex = 3
        Me.LabelConInfo.Text = "*"
        '
        'ButtonResetLog
        '
        Me.ButtonResetLog.Location = New System.Drawing.Point(102, 55)
        Me.ButtonResetLog.Name = "ButtonResetLog"
        Me.ButtonResetLog.Size = New System.Drawing.Size(75, 23)
        Me.ButtonResetLog.TabIndex = 4
        Me.ButtonResetLog.Text = "Reset log"
        Me.ButtonResetLog.UseVisualStyleBackColor = True
        '
        'ProgressBarDone
        '
        Me.ProgressBarDone.Location = New System.Drawing.Point(27, 288)
        Me.ProgressBarDone.Name = "ProgressBarDone"
        Me.ProgressBarDone.Size = New System.Drawing.Size(476, 23)
        Me.ProgressBarDone.TabIndex = 8
        '
        'ButtonPutMaster
        '
        Me.ButtonPutMaster.Enabled = False
        Me.ButtonPutMaster.Location = New System.Drawing.Point(337, 214)
        Me.ButtonPutMaster.Name = "ButtonPutMaster"
        Me.ButtonPutMaster.Size = New System.Drawing.Size(166, 23)
        Me.ButtonPutMaster.TabIndex = 11
        Me.ButtonPutMaster.Text = "Push master to info recorder"
        Me.ButtonPutMaster.UseVisualStyleBackColor = True
        '
        'ButtonPutCount
        '
        Me.ButtonPutCount.Enabled = False
        Me.ButtonPutCount.Location = New System.Drawing.Point(337, 243)
        Me.ButtonPutCount.Name = "ButtonPutCount"
        Me.ButtonPutCount.Size = New System.Drawing.Size(166, 23)
        Me.ButtonPutCount.TabIndex = 10
        Me.ButtonPutCount.Text = "Push count to Soltalor"
        Me.ButtonPutCount.UseVisualStyleBackColor = True
        '
        'ButtonPutRoute
        '
        Me.ButtonPutRoute.Enabled = False
        Me.ButtonPutRoute.Location = New System.Drawing.Point(337, 185)
        Me.ButtonPutRoute.Name = "ButtonPutRoute"
        Me.ButtonPutRoute.Size = New System.Drawing.Size(166, 23)
        Me.ButtonPutRoute.TabIndex = 9
        Me.ButtonPutRoute.Text = "Push  route to  info recorder"
        Me.ButtonPutRoute.UseVisualStyleBackColor = True
        '
        'ButtonGetMasterSoltalor
        '
        Me.ButtonGetMasterSoltalor.Enabled = False
        Me.ButtonGetMasterSoltalor.Location = New System.Drawing.Point(337, 135)
        Me.ButtonGetMasterSoltalor.Name = "ButtonGetMasterSoltalor"
        Me.ButtonGetMasterSoltalor.Size = New System.Drawing.Size(166, 23)
        Me.ButtonGetMasterSoltalor.TabIndex = 26
        Me.ButtonGetMasterSoltalor.Text = "Get master from Soltalor"
        Me.ButtonGetMasterSoltalor.UseVisualStyleBackColor = True
        '
        'ButtonGetRouteSoltalor
        '
        Me.ButtonGetRouteSoltalor.Enabled = False
        Me.ButtonGetRouteSoltalor.Location = New System.Drawing.Point(337, 106)
        Me.ButtonGetRouteSoltalor.Name = "ButtonGetRouteSoltalor"
        Me.ButtonGetRouteSoltalor.Size = New System.Drawing.Size(166, 23)
        Me.ButtonGetRouteSoltalor.TabIndex = 24
        Me.ButtonGetRouteSoltalor.Text = "Get route from  Soltalor"
        Me.ButtonGetRouteSoltalor.UseVisualStyleBackColor = True
        '
        'ButtonGetCountInfo
        '
        Me.ButtonGetCountInfo.Enabled = False
        Me.ButtonGetCountInfo.Location = New System.Drawing.Point(337, 56)
        Me.ButtonGetCountInfo.Name = "ButtonGetCountInfo"
        Me.ButtonGetCountInfo.Size = New System.Drawing.Size(166, 23)
        Me.ButtonGetCountInfo.TabIndex = 22
        Me.ButtonGetCountInfo.Text = "Get count from info recorder"
        Me.ButtonGetCountInfo.UseVisualStyleBackColor = True
        '
        'ButtonGetRouteInfo
        '
        Me.ButtonGetRouteInfo.Enabled = False
        Me.ButtonGetRouteInfo.Location = New System.Drawing.Point(337, 27)
        Me.ButtonGetRouteInfo.Name = "ButtonGetRouteInfo"
        Me.ButtonGetRouteInfo.Size = New System.Drawing.Size(166, 23)
        Me.ButtonGetRouteInfo.TabIndex = 21
        Me.ButtonGetRouteInfo.Text = "Get route from info recorder"
        Me.ButtonGetRouteInfo.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Resto"
        '
        'ComboBoxResto
        '
        Me.ComboBoxResto.FormattingEnabled = True
        Me.ComboBoxResto.Location = New System.Drawing.Point(102, 12)
        Me.ComboBoxResto.Name = "ComboBoxResto"
        Me.ComboBoxResto.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxResto.TabIndex = 27
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 335)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxResto)
        Me.Controls.Add(Me.ButtonGetMasterSoltalor)
        Me.Controls.Add(Me.ButtonGetRouteSoltalor)
        Me.Controls.Add(Me.ButtonGetCountInfo)
        Me.Controls.Add(Me.ButtonGetRouteInfo)
        Me.Controls.Add(Me.ButtonPutMaster)
        Me.Controls.Add(Me.ButtonPutCount)
        Me.Controls.Add(Me.ButtonPutRoute)
        Me.Controls.Add(Me.ProgressBarDone)
        Me.Controls.Add(Me.ButtonResetLog)
        Me.Controls.Add(Me.LabelConInfo)
        Me.Controls.Add(Me.ButtonVersion)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxCommInfo)
        Me.Name = "Main"
        Me.Text = "InfoRecorder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxCommInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonVersion As System.Windows.Forms.Button
    Friend WithEvents LabelConInfo As System.Windows.Forms.Label
    Friend WithEvents ButtonResetLog As System.Windows.Forms.Button
    Friend WithEvents ProgressBarDone As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonPutMaster As System.Windows.Forms.Button
    Friend WithEvents ButtonPutCount As System.Windows.Forms.Button
    Friend WithEvents ButtonPutRoute As System.Windows.Forms.Button
    Friend WithEvents ButtonGetMasterSoltalor As System.Windows.Forms.Button
    Friend WithEvents ButtonGetRouteSoltalor As System.Windows.Forms.Button
    Friend WithEvents ButtonGetCountInfo As System.Windows.Forms.Button
    Friend WithEvents ButtonGetRouteInfo As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxResto As System.Windows.Forms.ComboBox

End Class
