''' <summary>
''' Wizard step 4: the resources (denumire, tip, pret, UM in columns 0 to 3 of dgvResurse); btnImport fills them from an Excel sheet.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucResurse
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgvResurse = New GarneTo.Utilitare.DataGridViewExport
        Me.btnImport = New System.Windows.Forms.Button
        Me.colDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTip = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colPret = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dgvResurse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDenumire, Me.colTip, Me.colPret, Me.colUM})
        Me.dgvResurse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResurse.Name = "dgvResurse"
        Me.dgvResurse.TabIndex = 0
        Me.colDenumire.HeaderText = "Denumire"
        Me.colDenumire.Name = "colDenumire"
        Me.colDenumire.Width = 200
        Me.colTip.HeaderText = "Tip"
        Me.colTip.Items.AddRange(New Object() {"material", "manopera", "utilaj", "transport", "echipament"})
        Me.colTip.Name = "colTip"
        Me.colPret.HeaderText = "Pret"
        Me.colPret.Name = "colPret"
        Me.colUM.HeaderText = "UM"
        Me.colUM.MaxInputLength = 10
        Me.colUM.Name = "colUM"
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnImport.Name = "btnImport"
        Me.btnImport.TabIndex = 1
        Me.btnImport.Text = "Import din Excel..."
        Me.Controls.Add(Me.dgvResurse)
        Me.Controls.Add(Me.btnImport)
        Me.Name = "ucResurse"
        Me.Size = New System.Drawing.Size(545, 348)
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents dgvResurse As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents colDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTip As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUM As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
