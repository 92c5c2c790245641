<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class msgDifImpIndic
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
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.dgvDif = New System.Windows.Forms.DataGridView()
        Me.btnDa = New System.Windows.Forms.Button()
        Me.btnNu = New System.Windows.Forms.Button()
        CType(Me.dgvDif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMesaj
        '
        Me.lblMesaj.Location = New System.Drawing.Point(12, 9)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(560, 18)
        Me.lblMesaj.TabIndex = 0
        Me.lblMesaj.Text = "Datele din fisier difera de cele din baza de date. Continuati importul?"
        '
        'dgvDif
        '
        Me.dgvDif.AllowUserToAddRows = False
        Me.dgvDif.AllowUserToDeleteRows = False
        Me.dgvDif.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDif.Location = New System.Drawing.Point(12, 30)
        Me.dgvDif.Name = "dgvDif"
        Me.dgvDif.ReadOnly = True
        Me.dgvDif.Size = New System.Drawing.Size(560, 290)
        Me.dgvDif.TabIndex = 1
        '
        'btnDa
        '
        Me.btnDa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDa.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnDa.Location = New System.Drawing.Point(416, 326)
        Me.btnDa.Name = "btnDa"
        Me.btnDa.Size = New System.Drawing.Size(75, 23)
        Me.btnDa.TabIndex = 2
        Me.btnDa.Text = "Da"
        Me.btnDa.UseVisualStyleBackColor = True
        '
        'btnNu
        '
        Me.btnNu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNu.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnNu.Location = New System.Drawing.Point(497, 326)
        Me.btnNu.Name = "btnNu"
        Me.btnNu.Size = New System.Drawing.Size(75, 23)
        Me.btnNu.TabIndex = 3
        Me.btnNu.Text = "Nu"
        Me.btnNu.UseVisualStyleBackColor = True
        '
        'msgDifImpIndic
        '
        Me.AcceptButton = Me.btnDa
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnNu
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.btnNu)
        Me.Controls.Add(Me.btnDa)
        Me.Controls.Add(Me.dgvDif)
        Me.Controls.Add(Me.lblMesaj)
        Me.MinimizeBox = False
        Me.Name = "msgDifImpIndic"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Diferente la import"
        CType(Me.dgvDif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents dgvDif As System.Windows.Forms.DataGridView
    Friend WithEvents btnDa As System.Windows.Forms.Button
    Friend WithEvents btnNu As System.Windows.Forms.Button
End Class
