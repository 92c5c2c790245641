<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditareNormaCompusa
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
        Me.lblNorma = New System.Windows.Forms.Label()
        Me.scNorma = New System.Windows.Forms.SplitContainer()
        Me.dgvContinut = New System.Windows.Forms.DataGridView()
        Me.pnlParametri = New System.Windows.Forms.Panel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnRenunta = New System.Windows.Forms.Button()
        CType(Me.scNorma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scNorma.Panel1.SuspendLayout()
        Me.scNorma.Panel2.SuspendLayout()
        Me.scNorma.SuspendLayout()
        CType(Me.dgvContinut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNorma
        '
        Me.lblNorma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNorma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNorma.Location = New System.Drawing.Point(12, 9)
        Me.lblNorma.Name = "lblNorma"
        Me.lblNorma.Size = New System.Drawing.Size(660, 18)
        Me.lblNorma.TabIndex = 0
        '
        'scNorma
        '
        Me.scNorma.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scNorma.Location = New System.Drawing.Point(12, 30)
        Me.scNorma.Name = "scNorma"
        Me.scNorma.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scNorma.Panel1
        '
        Me.scNorma.Panel1.Controls.Add(Me.dgvContinut)
        '
        'scNorma.Panel2
        '
        Me.scNorma.Panel2.Controls.Add(Me.pnlParametri)
        Me.scNorma.Size = New System.Drawing.Size(660, 390)
        Me.scNorma.SplitterDistance = 200
        Me.scNorma.TabIndex = 1
        '
        'dgvContinut
        '
        Me.dgvContinut.AllowUserToAddRows = False
        Me.dgvContinut.AllowUserToDeleteRows = False
        Me.dgvContinut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvContinut.Location = New System.Drawing.Point(0, 0)
        Me.dgvContinut.Name = "dgvContinut"
        Me.dgvContinut.ReadOnly = True
        Me.dgvContinut.Size = New System.Drawing.Size(660, 200)
        Me.dgvContinut.TabIndex = 0
        '
        'pnlParametri
        '
        Me.pnlParametri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlParametri.Location = New System.Drawing.Point(0, 0)
        Me.pnlParametri.Name = "pnlParametri"
        Me.pnlParametri.Size = New System.Drawing.Size(660, 186)
        Me.pnlParametri.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(516, 426)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnRenunta
        '
        Me.btnRenunta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(597, 426)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(75, 23)
        Me.btnRenunta.TabIndex = 3
        Me.btnRenunta.Text = "Renunta"
        Me.btnRenunta.UseVisualStyleBackColor = True
        '
        'frmEditareNormaCompusa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 461)
        Me.Controls.Add(Me.btnRenunta)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.scNorma)
        Me.Controls.Add(Me.lblNorma)
        Me.Name = "frmEditareNormaCompusa"
        Me.Text = "Editor norma compusa"
        Me.scNorma.Panel1.ResumeLayout(False)
        Me.scNorma.Panel2.ResumeLayout(False)
        CType(Me.scNorma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scNorma.ResumeLayout(False)
        CType(Me.dgvContinut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNorma As System.Windows.Forms.Label
    Friend WithEvents scNorma As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvContinut As System.Windows.Forms.DataGridView
    Friend WithEvents pnlParametri As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button
End Class
