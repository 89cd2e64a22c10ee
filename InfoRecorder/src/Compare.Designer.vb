<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Compare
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
        Me.DataGridViewCompare = New System.Windows.Forms.DataGridView()
        Me.ButtonToClipBoard = New System.Windows.Forms.Button()
        Me.ButtonCopyAllToClipBoard = New System.Windows.Forms.Button()
        Me.wrin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Newvalue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OLdVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Delta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridViewCompare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewCompare
        '
        Me.DataGridViewCompare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCompare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCompare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.wrin, Me.Description, Me.Newvalue, Me.OLdVal, Me.Delta})
        Me.DataGridViewCompare.Location = New System.Drawing.Point(33, 36)
        Me.DataGridViewCompare.Name = "DataGridViewCompare"
        Me.DataGridViewCompare.ReadOnly = True
        Me.DataGridViewCompare.RowHeadersVisible = False
        Me.DataGridViewCompare.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewCompare.Size = New System.Drawing.Size(752, 194)
        Me.DataGridViewCompare.TabIndex = 0
        '
        'ButtonToClipBoard
        '
        Me.ButtonToClipBoard.Location = New System.Drawing.Point(802, 36)
        Me.ButtonToClipBoard.Name = "ButtonToClipBoard"
        Me.ButtonToClipBoard.Size = New System.Drawing.Size(61, 75)
        Me.ButtonToClipBoard.TabIndex = 1
        Me.ButtonToClipBoard.Text = "Copié selection au presse papier"
        Me.ButtonToClipBoard.UseVisualStyleBackColor = True
        '
        'ButtonCopyAllToClipBoard
        '
        Me.ButtonCopyAllToClipBoard.Location = New System.Drawing.Point(802, 157)
        Me.ButtonCopyAllToClipBoard.Name = "ButtonCopyAllToClipBoard"
        Me.ButtonCopyAllToClipBoard.Size = New System.Drawing.Size(61, 73)
        Me.ButtonCopyAllToClipBoard.TabIndex = 2
        Me.ButtonCopyAllToClipBoard.Text = "Copié tout au presse papier"
        Me.ButtonCopyAllToClipBoard.UseVisualStyleBackColor = True
        '
        'wrin
        '
        Me.wrin.DataPropertyName = "Wrin"
        Me.wrin.HeaderText = "Wrin"
        Me.wrin.Name = "wrin"
        Me.wrin.ReadOnly = True
        '
        'Description
        '
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.Width = 300
        '
        'Newvalue
        '
        Me.Newvalue.HeaderText = "Nouvelle Valeur"
        Me.Newvalue.Name = "Newvalue"
        Me.Newvalue.ReadOnly = True
        '
        'OLdVal
        '
        Me.OLdVal.HeaderText = "Vieille valeur"
        Me.OLdVal.Name = "OLdVal"
        Me.OLdVal.ReadOnly = True
        '
        'Delta
        '
        Me.Delta.HeaderText = "Différence"
        Me.Delta.Name = "Delta"
        Me.Delta.ReadOnly = True
        '
        'Compare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 266)
        Me.Controls.Add(Me.ButtonCopyAllToClipBoard)
        Me.Controls.Add(Me.ButtonToClipBoard)
        Me.Controls.Add(Me.DataGridViewCompare)
        Me.Name = "Compare"
        Me.Text = "Comparer"
        CType(Me.DataGridViewCompare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewCompare As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonToClipBoard As System.Windows.Forms.Button
    Friend WithEvents ButtonCopyAllToClipBoard As System.Windows.Forms.Button
    Friend WithEvents wrin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Newvalue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OLdVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Delta As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
