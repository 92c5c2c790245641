<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetarePretDevizeDoclib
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
        Me.rbtSporConsum = New System.Windows.Forms.RadioButton
        Me.rbtSporPret = New System.Windows.Forms.RadioButton
        Me.rbtPreturiISDP = New System.Windows.Forms.RadioButton
        Me.rbtCancel = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.grbProcurareSpPret = New System.Windows.Forms.GroupBox
        Me.rbtValMatListaInclusInArt_SpPret = New System.Windows.Forms.RadioButton
        Me.rbtValMatListaNeinclusInArt_SpPret = New System.Windows.Forms.RadioButton
        Me.grbProcurareSporConsum = New System.Windows.Forms.GroupBox
        Me.rbtValMatListaNeinclusInArt_SpCons = New System.Windows.Forms.RadioButton
        Me.rbtValMatListaInclusInArt_SpCons = New System.Windows.Forms.RadioButton
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grbProcurareSpPret.SuspendLayout()
        Me.grbProcurareSporConsum.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(536, 69)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "Articolele de deviz din DocLib nu contin retetele!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cum proc" & _
            "edam mai departe?"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grbProcurareSporConsum)
        Me.Panel1.Controls.Add(Me.grbProcurareSpPret)
        Me.Panel1.Controls.Add(Me.rbtSporConsum)
        Me.Panel1.Controls.Add(Me.rbtSporPret)
        Me.Panel1.Controls.Add(Me.rbtPreturiISDP)
        Me.Panel1.Controls.Add(Me.rbtCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(536, 317)
        Me.Panel1.TabIndex = 1
        '
        'rbtSporConsum
        '
        Me.rbtSporConsum.AutoSize = True
        Me.rbtSporConsum.Location = New System.Drawing.Point(25, 218)
        Me.rbtSporConsum.Name = "rbtSporConsum"
        Me.rbtSporConsum.Size = New System.Drawing.Size(472, 17)
        Me.rbtSporConsum.TabIndex = 3
        Me.rbtSporConsum.Text = "Import cu preturile de pe articolele din fisierul O60 folosind tehnica Calcul Inve" & _
            "rs > Spor Consum"
        Me.rbtSporConsum.UseVisualStyleBackColor = True
        '
        'rbtSporPret
        '
        Me.rbtSporPret.AutoSize = True
        Me.rbtSporPret.Location = New System.Drawing.Point(25, 124)
        Me.rbtSporPret.Name = "rbtSporPret"
        Me.rbtSporPret.Size = New System.Drawing.Size(456, 17)
        Me.rbtSporPret.TabIndex = 2
        Me.rbtSporPret.Text = "Import cu preturile de pe articolele din fisierul O60 folosind tehnica Calcul Inve" & _
            "rs > Spor Pret "
        Me.rbtSporPret.UseVisualStyleBackColor = True
        '
        'rbtPreturiISDP
        '
        Me.rbtPreturiISDP.AutoSize = True
        Me.rbtPreturiISDP.Checked = True
        Me.rbtPreturiISDP.Location = New System.Drawing.Point(25, 70)
        Me.rbtPreturiISDP.Name = "rbtPreturiISDP"
        Me.rbtPreturiISDP.Size = New System.Drawing.Size(288, 17)
        Me.rbtPreturiISDP.TabIndex = 1
        Me.rbtPreturiISDP.TabStop = True
        Me.rbtPreturiISDP.Text = "Import cu preturile unitare din aplicatia Deviz Profesional"
        Me.rbtPreturiISDP.UseVisualStyleBackColor = True
        '
        'rbtCancel
        '
        Me.rbtCancel.AutoSize = True
        Me.rbtCancel.Location = New System.Drawing.Point(25, 12)
        Me.rbtCancel.Name = "rbtCancel"
        Me.rbtCancel.Size = New System.Drawing.Size(378, 17)
        Me.rbtCancel.TabIndex = 0
        Me.rbtCancel.Text = "Cancel - anulez importul ca sa reexport din DocLib devizele cu tot cu retete"
        Me.rbtCancel.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 386)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(536, 44)
        Me.Panel2.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(438, 9)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'grbProcurareSpPret
        '
        Me.grbProcurareSpPret.Controls.Add(Me.rbtValMatListaNeinclusInArt_SpPret)
        Me.grbProcurareSpPret.Controls.Add(Me.rbtValMatListaInclusInArt_SpPret)
        Me.grbProcurareSpPret.Enabled = False
        Me.grbProcurareSpPret.Location = New System.Drawing.Point(65, 148)
        Me.grbProcurareSpPret.Name = "grbProcurareSpPret"
        Me.grbProcurareSpPret.Size = New System.Drawing.Size(294, 64)
        Me.grbProcurareSpPret.TabIndex = 4
        Me.grbProcurareSpPret.TabStop = False
        Me.grbProcurareSpPret.Text = "Valoarea material din Lista anexa/procurarea"
        '
        'rbtValMatListaInclusInArt_SpPret
        '
        Me.rbtValMatListaInclusInArt_SpPret.AutoSize = True
        Me.rbtValMatListaInclusInArt_SpPret.Checked = True
        Me.rbtValMatListaInclusInArt_SpPret.Location = New System.Drawing.Point(49, 19)
        Me.rbtValMatListaInclusInArt_SpPret.Name = "rbtValMatListaInclusInArt_SpPret"
        Me.rbtValMatListaInclusInArt_SpPret.Size = New System.Drawing.Size(188, 17)
        Me.rbtValMatListaInclusInArt_SpPret.TabIndex = 0
        Me.rbtValMatListaInclusInArt_SpPret.TabStop = True
        Me.rbtValMatListaInclusInArt_SpPret.Text = "sa fie inclusa in valoarea articolului"
        Me.rbtValMatListaInclusInArt_SpPret.UseVisualStyleBackColor = True
        '
        'rbtValMatListaNeinclusInArt_SpPret
        '
        Me.rbtValMatListaNeinclusInArt_SpPret.AutoSize = True
        Me.rbtValMatListaNeinclusInArt_SpPret.Location = New System.Drawing.Point(49, 41)
        Me.rbtValMatListaNeinclusInArt_SpPret.Name = "rbtValMatListaNeinclusInArt_SpPret"
        Me.rbtValMatListaNeinclusInArt_SpPret.Size = New System.Drawing.Size(207, 17)
        Me.rbtValMatListaNeinclusInArt_SpPret.TabIndex = 1
        Me.rbtValMatListaNeinclusInArt_SpPret.Text = "sa NU fie inclusa in valoarea articolului"
        Me.rbtValMatListaNeinclusInArt_SpPret.UseVisualStyleBackColor = True
        '
        'grbProcurareSporConsum
        '
        Me.grbProcurareSporConsum.Controls.Add(Me.rbtValMatListaNeinclusInArt_SpCons)
        Me.grbProcurareSporConsum.Controls.Add(Me.rbtValMatListaInclusInArt_SpCons)
        Me.grbProcurareSporConsum.Enabled = False
        Me.grbProcurareSporConsum.Location = New System.Drawing.Point(65, 241)
        Me.grbProcurareSporConsum.Name = "grbProcurareSporConsum"
        Me.grbProcurareSporConsum.Size = New System.Drawing.Size(294, 64)
        Me.grbProcurareSporConsum.TabIndex = 5
        Me.grbProcurareSporConsum.TabStop = False
        Me.grbProcurareSporConsum.Text = "Valoarea material din Lista anexa/procurarea"
        '
        'rbtValMatListaNeinclusInArt_SpCons
        '
        Me.rbtValMatListaNeinclusInArt_SpCons.AutoSize = True
        Me.rbtValMatListaNeinclusInArt_SpCons.Location = New System.Drawing.Point(49, 41)
        Me.rbtValMatListaNeinclusInArt_SpCons.Name = "rbtValMatListaNeinclusInArt_SpCons"
        Me.rbtValMatListaNeinclusInArt_SpCons.Size = New System.Drawing.Size(207, 17)
        Me.rbtValMatListaNeinclusInArt_SpCons.TabIndex = 1
        Me.rbtValMatListaNeinclusInArt_SpCons.Text = "sa NU fie inclusa in valoarea articolului"
        Me.rbtValMatListaNeinclusInArt_SpCons.UseVisualStyleBackColor = True
        '
        'rbtValMatListaInclusInArt_SpCons
        '
        Me.rbtValMatListaInclusInArt_SpCons.AutoSize = True
        Me.rbtValMatListaInclusInArt_SpCons.Checked = True
        Me.rbtValMatListaInclusInArt_SpCons.Location = New System.Drawing.Point(49, 19)
        Me.rbtValMatListaInclusInArt_SpCons.Name = "rbtValMatListaInclusInArt_SpCons"
        Me.rbtValMatListaInclusInArt_SpCons.Size = New System.Drawing.Size(188, 17)
        Me.rbtValMatListaInclusInArt_SpCons.TabIndex = 0
        Me.rbtValMatListaInclusInArt_SpCons.TabStop = True
        Me.rbtValMatListaInclusInArt_SpCons.Text = "sa fie inclusa in valoarea articolului"
        Me.rbtValMatListaInclusInArt_SpCons.UseVisualStyleBackColor = True
        '
        'frmSetarePretDevizeDoclib
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 430)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblTitlu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmSetarePretDevizeDoclib"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setarea preturilor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.grbProcurareSpPret.ResumeLayout(False)
        Me.grbProcurareSpPret.PerformLayout()
        Me.grbProcurareSporConsum.ResumeLayout(False)
        Me.grbProcurareSporConsum.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rbtSporConsum As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSporPret As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPreturiISDP As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCancel As System.Windows.Forms.RadioButton
    Friend WithEvents grbProcurareSporConsum As System.Windows.Forms.GroupBox
    Friend WithEvents rbtValMatListaNeinclusInArt_SpCons As System.Windows.Forms.RadioButton
    Friend WithEvents rbtValMatListaInclusInArt_SpCons As System.Windows.Forms.RadioButton
    Friend WithEvents grbProcurareSpPret As System.Windows.Forms.GroupBox
    Friend WithEvents rbtValMatListaNeinclusInArt_SpPret As System.Windows.Forms.RadioButton
    Friend WithEvents rbtValMatListaInclusInArt_SpPret As System.Windows.Forms.RadioButton
End Class
