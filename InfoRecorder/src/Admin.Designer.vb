<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Admin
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
        Me.DataGridViewSettings = New System.Windows.Forms.DataGridView
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonCopyFrom = New System.Windows.Forms.Button
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.ComboBoxPrevious = New System.Windows.Forms.ComboBox
        Me.SetName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SetValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridViewSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewSettings
        '
        Me.DataGridViewSettings.AllowUserToAddRows = False
        Me.DataGridViewSettings.AllowUserToDeleteRows = False
        Me.DataGridViewSettings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSettings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SetName, Me.SetValue, Me.Desc})
        Me.DataGridViewSettings.Location = New System.Drawing.Point(12, 49)
        Me.DataGridViewSettings.Name = "DataGridViewSettings"
        Me.DataGridViewSettings.RowHeadersVisible = False
        Me.DataGridViewSettings.Size = New System.Drawing.Size(832, 150)
        Me.DataGridViewSettings.TabIndex = 0
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(33, 267)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(134, 23)
        Me.ButtonSave.TabIndex = 1
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.GroupBox1.Controls.Add(Me.ButtonCopyFrom)
        Me.GroupBox1.Controls.Add(Me.ButtonDelete)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPrevious)
        Me.GroupBox1.Location = New System.Drawing.Point(224, 219)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(326, 100)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Previous Version"
        '
        'ButtonCopyFrom
        '
        Me.ButtonCopyFrom.Location = New System.Drawing.Point(187, 62)
        Me.ButtonCopyFrom.Name = "ButtonCopyFrom"
        Me.ButtonCopyFrom.Size = New System.Drawing.Size(95, 23)
        Me.ButtonCopyFrom.TabIndex = 7
        Me.ButtonCopyFrom.Text = "Copy From"
        Me.ButtonCopyFrom.UseVisualStyleBackColor = True
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(187, 19)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(95, 23)
        Me.ButtonDelete.TabIndex = 6
        Me.ButtonDelete.Text = "Delete"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        '
        'ComboBoxPrevious
        '
        Me.ComboBoxPrevious.FormattingEnabled = True
        Me.ComboBoxPrevious.Location = New System.Drawing.Point(20, 33)
        Me.ComboBoxPrevious.Name = "ComboBoxPrevious"
        Me.ComboBoxPrevious.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxPrevious.TabIndex = 5
        '
        'SetName
        '
        Me.SetName.DataPropertyName = "Setname"
        Me.SetName.HeaderText = "Name"
        Me.SetName.Name = "SetName"
        Me.SetName.ReadOnly = True
        Me.SetName.Width = 200
        '
        'SetValue
        '
        Me.SetValue.DataPropertyName = "SetValue"
        Me.SetValue.HeaderText = "Value"
        Me.SetValue.Name = "SetValue"
        Me.SetValue.Width = 300
        '
        'Desc
        '
        Me.Desc.DataPropertyName = "Desc"
        Me.Desc.HeaderText = "Description"
        Me.Desc.Name = "Desc"
        Me.Desc.Width = 300
        '
        'Admin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(915, 373)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DataGridViewSettings)
        Me.Name = "Admin"
        Me.Text = "Admin"
        CType(Me.DataGridViewSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewSettings As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCopyFrom As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ComboBoxPrevious As System.Windows.Forms.ComboBox
    Friend WithEvents SetName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SetValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Desc As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
