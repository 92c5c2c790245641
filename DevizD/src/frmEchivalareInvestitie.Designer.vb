<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEchivalareInvestitie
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
        Me.dgvInvestitii = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolSursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolActiune = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgcolDestinatie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.panBtn = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        CType(Me.dgvInvestitii, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panBtn.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvInvestitii
        '
        Me.dgvInvestitii.AllowUserToAddRows = False
        Me.dgvInvestitii.AllowUserToDeleteRows = False
        Me.dgvInvestitii.AllowUserToOrderColumns = True
        Me.dgvInvestitii.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvInvestitii.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolSursa, Me.dgcolActiune, Me.dgcolDestinatie})
        Me.dgvInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvInvestitii.Location = New System.Drawing.Point(0, 0)
        Me.dgvInvestitii.Name = "dgvInvestitii"
        Me.dgvInvestitii.Size = New System.Drawing.Size(730, 667)
        Me.dgvInvestitii.TabIndex = 0
        '
        'dgcolSursa
        '
        Me.dgcolSursa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolSursa.DataPropertyName = "Sursa"
        Me.dgcolSursa.HeaderText = "Sursa"
        Me.dgcolSursa.Name = "dgcolSursa"
        Me.dgcolSursa.ReadOnly = True
        '
        'dgcolActiune
        '
        Me.dgcolActiune.DataPropertyName = "Actiune"
        Me.dgcolActiune.HeaderText = ""
        Me.dgcolActiune.Name = "dgcolActiune"
        '
        'dgcolDestinatie
        '
        Me.dgcolDestinatie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolDestinatie.DataPropertyName = "Destinatie"
        Me.dgcolDestinatie.HeaderText = "Destinatie"
        Me.dgcolDestinatie.Name = "dgcolDestinatie"
        Me.dgcolDestinatie.ReadOnly = True
        '
        'panBtn
        '
        Me.panBtn.Controls.Add(Me.btnOK)
        Me.panBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBtn.Location = New System.Drawing.Point(0, 667)
        Me.panBtn.Name = "panBtn"
        Me.panBtn.Size = New System.Drawing.Size(730, 51)
        Me.panBtn.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(593, 16)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmEchivalareInvestitie
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 718)
        Me.Controls.Add(Me.dgvInvestitii)
        Me.Controls.Add(Me.panBtn)
        Me.Name = "frmEchivalareInvestitie"
        Me.Text = "Echivalare investitie"
        CType(Me.dgvInvestitii, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panBtn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvInvestitii As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgcolSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolActiune As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents dgcolDestinatie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents panBtn As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
