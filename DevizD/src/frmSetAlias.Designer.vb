<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetAlias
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
        Me.dgvAlias = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvtbc_Dictionar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Predefinit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgvAlias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvAlias
        '
        Me.dgvAlias.AllowUserToAddRows = False
        Me.dgvAlias.AllowUserToDeleteRows = False
        Me.dgvAlias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAlias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_Dictionar, Me.dgvtbc_alias, Me.dgvtbc_Predefinit})
        Me.dgvAlias.Location = New System.Drawing.Point(12, 12)
        Me.dgvAlias.Name = "dgvAlias"
        Me.dgvAlias.ReadOnly = True
        Me.dgvAlias.Size = New System.Drawing.Size(529, 258)
        Me.dgvAlias.TabIndex = 0
        '
        'dgvtbc_Dictionar
        '
        Me.dgvtbc_Dictionar.DataPropertyName = "Dictionar"
        Me.dgvtbc_Dictionar.HeaderText = "Dictionar"
        Me.dgvtbc_Dictionar.Name = "dgvtbc_Dictionar"
        Me.dgvtbc_Dictionar.ReadOnly = True
        Me.dgvtbc_Dictionar.Width = 150
        '
        'dgvtbc_alias
        '
        Me.dgvtbc_alias.DataPropertyName = "Denumire"
        Me.dgvtbc_alias.HeaderText = "Alias"
        Me.dgvtbc_alias.Name = "dgvtbc_alias"
        Me.dgvtbc_alias.ReadOnly = True
        Me.dgvtbc_alias.Width = 250
        '
        'dgvtbc_Predefinit
        '
        Me.dgvtbc_Predefinit.DataPropertyName = "Predefinit"
        Me.dgvtbc_Predefinit.HeaderText = "Predefinit"
        Me.dgvtbc_Predefinit.Name = "dgvtbc_Predefinit"
        Me.dgvtbc_Predefinit.ReadOnly = True
        Me.dgvtbc_Predefinit.Width = 50
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(466, 294)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(385, 294)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'frmSetAlias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(553, 329)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgvAlias)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSetAlias"
        Me.Text = "Seteaza Alias"
        CType(Me.dgvAlias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvAlias As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents dgvtbc_Dictionar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Predefinit As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
