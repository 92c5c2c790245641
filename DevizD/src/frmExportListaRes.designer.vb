<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportListaRes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.pnlContinut = New System.Windows.Forms.Panel
        Me.btnAdresa = New System.Windows.Forms.Button
        Me.txtAdresa = New System.Windows.Forms.TextBox
        Me.lblAdresa = New System.Windows.Forms.Label
        Me.pnlButoane = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pnlContinut.SuspendLayout()
        Me.pnlButoane.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(695, 64)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "    Exportul resurselor din "
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlContinut
        '
        Me.pnlContinut.Controls.Add(Me.btnAdresa)
        Me.pnlContinut.Controls.Add(Me.txtAdresa)
        Me.pnlContinut.Controls.Add(Me.lblAdresa)
        Me.pnlContinut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContinut.Location = New System.Drawing.Point(0, 64)
        Me.pnlContinut.Name = "pnlContinut"
        Me.pnlContinut.Size = New System.Drawing.Size(695, 84)
        Me.pnlContinut.TabIndex = 1
        '
        'btnAdresa
        '
        Me.btnAdresa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdresa.Location = New System.Drawing.Point(660, 27)
        Me.btnAdresa.Name = "btnAdresa"
        Me.btnAdresa.Size = New System.Drawing.Size(27, 23)
        Me.btnAdresa.TabIndex = 2
        Me.btnAdresa.Text = "..."
        Me.btnAdresa.UseVisualStyleBackColor = True
        '
        'txtAdresa
        '
        Me.txtAdresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdresa.BackColor = System.Drawing.Color.White
        Me.txtAdresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAdresa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdresa.Location = New System.Drawing.Point(222, 27)
        Me.txtAdresa.Multiline = True
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.ReadOnly = True
        Me.txtAdresa.Size = New System.Drawing.Size(432, 23)
        Me.txtAdresa.TabIndex = 1
        '
        'lblAdresa
        '
        Me.lblAdresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblAdresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdresa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresa.Location = New System.Drawing.Point(10, 27)
        Me.lblAdresa.Name = "lblAdresa"
        Me.lblAdresa.Size = New System.Drawing.Size(212, 23)
        Me.lblAdresa.TabIndex = 0
        Me.lblAdresa.Text = "Selectati fisierul excel de destinatie"
        Me.lblAdresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlButoane
        '
        Me.pnlButoane.Controls.Add(Me.btnOK)
        Me.pnlButoane.Controls.Add(Me.btnCancel)
        Me.pnlButoane.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButoane.Location = New System.Drawing.Point(0, 148)
        Me.pnlButoane.Name = "pnlButoane"
        Me.pnlButoane.Size = New System.Drawing.Size(695, 38)
        Me.pnlButoane.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(530, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "Exporta"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(613, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmExportListaRes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(695, 186)
        Me.Controls.Add(Me.pnlContinut)
        Me.Controls.Add(Me.pnlButoane)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmExportListaRes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export lista de resurse"
        Me.pnlContinut.ResumeLayout(False)
        Me.pnlContinut.PerformLayout()
        Me.pnlButoane.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents pnlContinut As System.Windows.Forms.Panel
    Friend WithEvents pnlButoane As System.Windows.Forms.Panel
    Friend WithEvents btnAdresa As System.Windows.Forms.Button
    Friend WithEvents txtAdresa As System.Windows.Forms.TextBox
    Friend WithEvents lblAdresa As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
