<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectarePretPropagare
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
        Me.lblIntrebare = New System.Windows.Forms.Label()
        Me.lblResursa = New System.Windows.Forms.Label()
        Me.dgvPreturi = New System.Windows.Forms.DataGridView()
        Me.chkNuMaiIntreba = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnRenunta = New System.Windows.Forms.Button()
        CType(Me.dgvPreturi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblIntrebare
        '
        Me.lblIntrebare.Location = New System.Drawing.Point(12, 9)
        Me.lblIntrebare.Name = "lblIntrebare"
        Me.lblIntrebare.Size = New System.Drawing.Size(460, 18)
        Me.lblIntrebare.TabIndex = 0
        Me.lblIntrebare.Text = "Resursa are preturi diferite in devizele sursa. Alegeti pretul care se propaga:"
        '
        'lblResursa
        '
        Me.lblResursa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblResursa.Location = New System.Drawing.Point(12, 30)
        Me.lblResursa.Name = "lblResursa"
        Me.lblResursa.Size = New System.Drawing.Size(460, 18)
        Me.lblResursa.TabIndex = 1
        '
        'dgvPreturi
        '
        Me.dgvPreturi.AllowUserToAddRows = False
        Me.dgvPreturi.AllowUserToDeleteRows = False
        Me.dgvPreturi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPreturi.Location = New System.Drawing.Point(12, 52)
        Me.dgvPreturi.MultiSelect = False
        Me.dgvPreturi.Name = "dgvPreturi"
        Me.dgvPreturi.ReadOnly = True
        Me.dgvPreturi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPreturi.Size = New System.Drawing.Size(460, 180)
        Me.dgvPreturi.TabIndex = 2
        '
        'chkNuMaiIntreba
        '
        Me.chkNuMaiIntreba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkNuMaiIntreba.AutoSize = True
        Me.chkNuMaiIntreba.Location = New System.Drawing.Point(12, 243)
        Me.chkNuMaiIntreba.Name = "chkNuMaiIntreba"
        Me.chkNuMaiIntreba.Size = New System.Drawing.Size(96, 17)
        Me.chkNuMaiIntreba.TabIndex = 3
        Me.chkNuMaiIntreba.Text = "Nu mai intreba"
        Me.chkNuMaiIntreba.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(316, 239)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnRenunta
        '
        Me.btnRenunta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(397, 239)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(75, 23)
        Me.btnRenunta.TabIndex = 5
        Me.btnRenunta.Text = "Renunta"
        Me.btnRenunta.UseVisualStyleBackColor = True
        '
        'frmSelectarePretPropagare
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(484, 271)
        Me.Controls.Add(Me.btnRenunta)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.chkNuMaiIntreba)
        Me.Controls.Add(Me.dgvPreturi)
        Me.Controls.Add(Me.lblResursa)
        Me.Controls.Add(Me.lblIntrebare)
        Me.MinimizeBox = False
        Me.Name = "frmSelectarePretPropagare"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selectare pret"
        CType(Me.dgvPreturi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblIntrebare As System.Windows.Forms.Label
    Friend WithEvents lblResursa As System.Windows.Forms.Label
    Friend WithEvents dgvPreturi As System.Windows.Forms.DataGridView
    Friend WithEvents chkNuMaiIntreba As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button
End Class
