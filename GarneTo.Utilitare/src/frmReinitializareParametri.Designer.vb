<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReinitializareParametri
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
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grbParametri = New System.Windows.Forms.GroupBox
        Me.ckbDenumire = New System.Windows.Forms.CheckBox
        Me.ckbUM = New System.Windows.Forms.CheckBox
        Me.ckbPretUnitar = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grbParametri.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(520, 91)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "Label1"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grbParametri)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 146)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 237)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 46)
        Me.Panel2.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(341, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(433, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'grbParametri
        '
        Me.grbParametri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbParametri.Controls.Add(Me.ckbPretUnitar)
        Me.grbParametri.Controls.Add(Me.ckbUM)
        Me.grbParametri.Controls.Add(Me.ckbDenumire)
        Me.grbParametri.Location = New System.Drawing.Point(12, 3)
        Me.grbParametri.Name = "grbParametri"
        Me.grbParametri.Size = New System.Drawing.Size(496, 137)
        Me.grbParametri.TabIndex = 0
        Me.grbParametri.TabStop = False
        Me.grbParametri.Text = "Selectati campurile ce doriti a fi reinitailizare"
        '
        'ckbDenumire
        '
        Me.ckbDenumire.AutoSize = True
        Me.ckbDenumire.Location = New System.Drawing.Point(28, 36)
        Me.ckbDenumire.Name = "ckbDenumire"
        Me.ckbDenumire.Size = New System.Drawing.Size(71, 17)
        Me.ckbDenumire.TabIndex = 0
        Me.ckbDenumire.Text = "Denumire"
        Me.ckbDenumire.UseVisualStyleBackColor = True
        '
        'ckbUM
        '
        Me.ckbUM.AutoSize = True
        Me.ckbUM.Location = New System.Drawing.Point(28, 68)
        Me.ckbUM.Name = "ckbUM"
        Me.ckbUM.Size = New System.Drawing.Size(43, 17)
        Me.ckbUM.TabIndex = 1
        Me.ckbUM.Text = "UM"
        Me.ckbUM.UseVisualStyleBackColor = True
        '
        'ckbPretUnitar
        '
        Me.ckbPretUnitar.AutoSize = True
        Me.ckbPretUnitar.Location = New System.Drawing.Point(28, 102)
        Me.ckbPretUnitar.Name = "ckbPretUnitar"
        Me.ckbPretUnitar.Size = New System.Drawing.Size(124, 17)
        Me.ckbPretUnitar.TabIndex = 2
        Me.ckbPretUnitar.Text = "Pret unitar (fara spor)"
        Me.ckbPretUnitar.UseVisualStyleBackColor = True
        '
        'frmReinitializareParametri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 283)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmReinitializareParametri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reinitializare parametri"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.grbParametri.ResumeLayout(False)
        Me.grbParametri.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grbParametri As System.Windows.Forms.GroupBox
    Friend WithEvents ckbPretUnitar As System.Windows.Forms.CheckBox
    Friend WithEvents ckbUM As System.Windows.Forms.CheckBox
    Friend WithEvents ckbDenumire As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
