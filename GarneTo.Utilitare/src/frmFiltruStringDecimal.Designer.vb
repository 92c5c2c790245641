<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiltruStringDecimal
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
        Me.components = New System.ComponentModel.Container()
        Me.grbFiltru = New System.Windows.Forms.GroupBox()
        Me.pnlValoriNumerice = New System.Windows.Forms.Panel()
        Me.txtMaiMicSauEgalDecat = New System.Windows.Forms.TextBox()
        Me.rbtMaiMicDecat = New System.Windows.Forms.RadioButton()
        Me.rbtMaiMareDecat = New System.Windows.Forms.RadioButton()
        Me.rbtEgalCu = New System.Windows.Forms.RadioButton()
        Me.rbtMaiMareSauEgalDecat = New System.Windows.Forms.RadioButton()
        Me.txtMaiMareDecat = New System.Windows.Forms.TextBox()
        Me.rbtMaiMicSauEgalDecat = New System.Windows.Forms.RadioButton()
        Me.txtMaiMareSauEgalDecat = New System.Windows.Forms.TextBox()
        Me.txtMaiMicDecat = New System.Windows.Forms.TextBox()
        Me.txtEgalCu = New System.Windows.Forms.TextBox()
        Me.pnlValoriString = New System.Windows.Forms.Panel()
        Me.txtContine = New System.Windows.Forms.TextBox()
        Me.rbtIncepeCu = New System.Windows.Forms.RadioButton()
        Me.txtIncepeCuSiContine = New System.Windows.Forms.TextBox()
        Me.rbtIncepeCuSiContine = New System.Windows.Forms.RadioButton()
        Me.txtIncepeCu = New System.Windows.Forms.TextBox()
        Me.rbtContine = New System.Windows.Forms.RadioButton()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.grbFiltru.SuspendLayout()
        Me.pnlValoriNumerice.SuspendLayout()
        Me.pnlValoriString.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbFiltru
        '
        Me.grbFiltru.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbFiltru.Controls.Add(Me.pnlValoriString)
        Me.grbFiltru.Controls.Add(Me.pnlValoriNumerice)
        Me.grbFiltru.Location = New System.Drawing.Point(12, 44)
        Me.grbFiltru.Name = "grbFiltru"
        Me.grbFiltru.Size = New System.Drawing.Size(360, 227)
        Me.grbFiltru.TabIndex = 0
        Me.grbFiltru.TabStop = False
        Me.grbFiltru.Text = "NumeColoana"
        '
        'pnlValoriNumerice
        '
        Me.pnlValoriNumerice.Controls.Add(Me.txtMaiMicSauEgalDecat)
        Me.pnlValoriNumerice.Controls.Add(Me.rbtMaiMicDecat)
        Me.pnlValoriNumerice.Controls.Add(Me.rbtMaiMareDecat)
        Me.pnlValoriNumerice.Controls.Add(Me.rbtEgalCu)
        Me.pnlValoriNumerice.Controls.Add(Me.rbtMaiMareSauEgalDecat)
        Me.pnlValoriNumerice.Controls.Add(Me.txtMaiMareDecat)
        Me.pnlValoriNumerice.Controls.Add(Me.rbtMaiMicSauEgalDecat)
        Me.pnlValoriNumerice.Controls.Add(Me.txtMaiMareSauEgalDecat)
        Me.pnlValoriNumerice.Controls.Add(Me.txtMaiMicDecat)
        Me.pnlValoriNumerice.Controls.Add(Me.txtEgalCu)
        Me.pnlValoriNumerice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlValoriNumerice.Location = New System.Drawing.Point(3, 16)
        Me.pnlValoriNumerice.Name = "pnlValoriNumerice"
        Me.pnlValoriNumerice.Size = New System.Drawing.Size(354, 208)
        Me.pnlValoriNumerice.TabIndex = 8
        '
        'txtMaiMicSauEgalDecat
        '
        Me.txtMaiMicSauEgalDecat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaiMicSauEgalDecat.Enabled = False
        Me.txtMaiMicSauEgalDecat.Location = New System.Drawing.Point(168, 59)
        Me.txtMaiMicSauEgalDecat.Name = "txtMaiMicSauEgalDecat"
        Me.txtMaiMicSauEgalDecat.Size = New System.Drawing.Size(166, 20)
        Me.txtMaiMicSauEgalDecat.TabIndex = 15
        Me.txtMaiMicSauEgalDecat.TabStop = False
        '
        'rbtMaiMicDecat
        '
        Me.rbtMaiMicDecat.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbtMaiMicDecat.AutoSize = True
        Me.rbtMaiMicDecat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtMaiMicDecat.Enabled = False
        Me.rbtMaiMicDecat.Location = New System.Drawing.Point(69, 26)
        Me.rbtMaiMicDecat.Name = "rbtMaiMicDecat"
        Me.rbtMaiMicDecat.Size = New System.Drawing.Size(94, 17)
        Me.rbtMaiMicDecat.TabIndex = 0
        Me.rbtMaiMicDecat.Text = "Mai mic decat:"
        Me.rbtMaiMicDecat.UseVisualStyleBackColor = True
        '
        'rbtMaiMareDecat
        '
        Me.rbtMaiMareDecat.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbtMaiMareDecat.AutoSize = True
        Me.rbtMaiMareDecat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtMaiMareDecat.Enabled = False
        Me.rbtMaiMareDecat.Location = New System.Drawing.Point(64, 166)
        Me.rbtMaiMareDecat.Name = "rbtMaiMareDecat"
        Me.rbtMaiMareDecat.Size = New System.Drawing.Size(98, 17)
        Me.rbtMaiMareDecat.TabIndex = 1
        Me.rbtMaiMareDecat.Text = "Mai mare decat"
        Me.rbtMaiMareDecat.UseVisualStyleBackColor = True
        '
        'rbtEgalCu
        '
        Me.rbtEgalCu.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbtEgalCu.AutoSize = True
        Me.rbtEgalCu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtEgalCu.Enabled = False
        Me.rbtEgalCu.Location = New System.Drawing.Point(101, 96)
        Me.rbtEgalCu.Name = "rbtEgalCu"
        Me.rbtEgalCu.Size = New System.Drawing.Size(61, 17)
        Me.rbtEgalCu.TabIndex = 2
        Me.rbtEgalCu.Text = "Egal cu"
        Me.rbtEgalCu.UseVisualStyleBackColor = True
        '
        'rbtMaiMareSauEgalDecat
        '
        Me.rbtMaiMareSauEgalDecat.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbtMaiMareSauEgalDecat.AutoSize = True
        Me.rbtMaiMareSauEgalDecat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtMaiMareSauEgalDecat.Enabled = False
        Me.rbtMaiMareSauEgalDecat.Location = New System.Drawing.Point(21, 131)
        Me.rbtMaiMareSauEgalDecat.Name = "rbtMaiMareSauEgalDecat"
        Me.rbtMaiMareSauEgalDecat.Size = New System.Drawing.Size(141, 17)
        Me.rbtMaiMareSauEgalDecat.TabIndex = 3
        Me.rbtMaiMareSauEgalDecat.Text = "Mai mare sau egal decat"
        Me.rbtMaiMareSauEgalDecat.UseVisualStyleBackColor = True
        '
        'txtMaiMareDecat
        '
        Me.txtMaiMareDecat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaiMareDecat.Enabled = False
        Me.txtMaiMareDecat.Location = New System.Drawing.Point(168, 164)
        Me.txtMaiMareDecat.Name = "txtMaiMareDecat"
        Me.txtMaiMareDecat.Size = New System.Drawing.Size(166, 20)
        Me.txtMaiMareDecat.TabIndex = 11
        Me.txtMaiMareDecat.TabStop = False
        '
        'rbtMaiMicSauEgalDecat
        '
        Me.rbtMaiMicSauEgalDecat.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbtMaiMicSauEgalDecat.AutoSize = True
        Me.rbtMaiMicSauEgalDecat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtMaiMicSauEgalDecat.Enabled = False
        Me.rbtMaiMicSauEgalDecat.Location = New System.Drawing.Point(29, 61)
        Me.rbtMaiMicSauEgalDecat.Name = "rbtMaiMicSauEgalDecat"
        Me.rbtMaiMicSauEgalDecat.Size = New System.Drawing.Size(134, 17)
        Me.rbtMaiMicSauEgalDecat.TabIndex = 4
        Me.rbtMaiMicSauEgalDecat.Text = "Mai mic sau egal decat"
        Me.rbtMaiMicSauEgalDecat.UseVisualStyleBackColor = True
        '
        'txtMaiMareSauEgalDecat
        '
        Me.txtMaiMareSauEgalDecat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaiMareSauEgalDecat.Enabled = False
        Me.txtMaiMareSauEgalDecat.Location = New System.Drawing.Point(168, 129)
        Me.txtMaiMareSauEgalDecat.Name = "txtMaiMareSauEgalDecat"
        Me.txtMaiMareSauEgalDecat.Size = New System.Drawing.Size(166, 20)
        Me.txtMaiMareSauEgalDecat.TabIndex = 10
        Me.txtMaiMareSauEgalDecat.TabStop = False
        '
        'txtMaiMicDecat
        '
        Me.txtMaiMicDecat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaiMicDecat.Enabled = False
        Me.txtMaiMicDecat.Location = New System.Drawing.Point(168, 24)
        Me.txtMaiMicDecat.Name = "txtMaiMicDecat"
        Me.txtMaiMicDecat.Size = New System.Drawing.Size(166, 20)
        Me.txtMaiMicDecat.TabIndex = 8
        Me.txtMaiMicDecat.TabStop = False
        '
        'txtEgalCu
        '
        Me.txtEgalCu.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEgalCu.Enabled = False
        Me.txtEgalCu.Location = New System.Drawing.Point(168, 94)
        Me.txtEgalCu.Name = "txtEgalCu"
        Me.txtEgalCu.Size = New System.Drawing.Size(166, 20)
        Me.txtEgalCu.TabIndex = 9
        Me.txtEgalCu.TabStop = False
        '
        'pnlValoriString
        '
        Me.pnlValoriString.Controls.Add(Me.txtContine)
        Me.pnlValoriString.Controls.Add(Me.rbtIncepeCu)
        Me.pnlValoriString.Controls.Add(Me.txtIncepeCuSiContine)
        Me.pnlValoriString.Controls.Add(Me.rbtIncepeCuSiContine)
        Me.pnlValoriString.Controls.Add(Me.txtIncepeCu)
        Me.pnlValoriString.Controls.Add(Me.rbtContine)
        Me.pnlValoriString.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlValoriString.Location = New System.Drawing.Point(3, 16)
        Me.pnlValoriString.Name = "pnlValoriString"
        Me.pnlValoriString.Size = New System.Drawing.Size(354, 208)
        Me.pnlValoriString.TabIndex = 9
        '
        'txtContine
        '
        Me.txtContine.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContine.Enabled = False
        Me.txtContine.Location = New System.Drawing.Point(168, 129)
        Me.txtContine.Name = "txtContine"
        Me.txtContine.Size = New System.Drawing.Size(166, 20)
        Me.txtContine.TabIndex = 14
        Me.txtContine.TabStop = False
        '
        'rbtIncepeCu
        '
        Me.rbtIncepeCu.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbtIncepeCu.AutoSize = True
        Me.rbtIncepeCu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtIncepeCu.Enabled = False
        Me.rbtIncepeCu.Location = New System.Drawing.Point(89, 61)
        Me.rbtIncepeCu.Name = "rbtIncepeCu"
        Me.rbtIncepeCu.Size = New System.Drawing.Size(73, 17)
        Me.rbtIncepeCu.TabIndex = 5
        Me.rbtIncepeCu.Text = "Incepe cu"
        Me.rbtIncepeCu.UseVisualStyleBackColor = True
        '
        'txtIncepeCuSiContine
        '
        Me.txtIncepeCuSiContine.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIncepeCuSiContine.Enabled = False
        Me.txtIncepeCuSiContine.Location = New System.Drawing.Point(168, 94)
        Me.txtIncepeCuSiContine.Name = "txtIncepeCuSiContine"
        Me.txtIncepeCuSiContine.Size = New System.Drawing.Size(166, 20)
        Me.txtIncepeCuSiContine.TabIndex = 13
        Me.txtIncepeCuSiContine.TabStop = False
        '
        'rbtIncepeCuSiContine
        '
        Me.rbtIncepeCuSiContine.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbtIncepeCuSiContine.AutoSize = True
        Me.rbtIncepeCuSiContine.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtIncepeCuSiContine.Enabled = False
        Me.rbtIncepeCuSiContine.Location = New System.Drawing.Point(29, 96)
        Me.rbtIncepeCuSiContine.Name = "rbtIncepeCuSiContine"
        Me.rbtIncepeCuSiContine.Size = New System.Drawing.Size(133, 17)
        Me.rbtIncepeCuSiContine.TabIndex = 6
        Me.rbtIncepeCuSiContine.Text = "Incepe cu ... si contine"
        Me.rbtIncepeCuSiContine.UseVisualStyleBackColor = True
        '
        'txtIncepeCu
        '
        Me.txtIncepeCu.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIncepeCu.Enabled = False
        Me.txtIncepeCu.Location = New System.Drawing.Point(168, 59)
        Me.txtIncepeCu.Name = "txtIncepeCu"
        Me.txtIncepeCu.Size = New System.Drawing.Size(166, 20)
        Me.txtIncepeCu.TabIndex = 12
        Me.txtIncepeCu.TabStop = False
        '
        'rbtContine
        '
        Me.rbtContine.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbtContine.AutoSize = True
        Me.rbtContine.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtContine.Enabled = False
        Me.rbtContine.Location = New System.Drawing.Point(101, 131)
        Me.rbtContine.Name = "rbtContine"
        Me.rbtContine.Size = New System.Drawing.Size(61, 17)
        Me.rbtContine.TabIndex = 7
        Me.rbtContine.Text = "Contine"
        Me.rbtContine.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(297, 277)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(216, 277)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblTitlu
        '
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(384, 41)
        Me.lblTitlu.TabIndex = 7
        Me.lblTitlu.Text = "Selectati tipul de filtru pe care doriti sa-l aplicati " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "si va" & _
            "loarea care se va aplica..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmFiltruStringDecimal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 312)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grbFiltru)
        Me.MinimumSize = New System.Drawing.Size(400, 350)
        Me.Name = "frmFiltruStringDecimal"
        Me.Text = "Filtrare tabel"
        Me.grbFiltru.ResumeLayout(False)
        Me.pnlValoriNumerice.ResumeLayout(False)
        Me.pnlValoriNumerice.PerformLayout()
        Me.pnlValoriString.ResumeLayout(False)
        Me.pnlValoriString.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents grbFiltru As System.Windows.Forms.GroupBox
    Private WithEvents rbtContine As System.Windows.Forms.RadioButton
    Private WithEvents rbtIncepeCuSiContine As System.Windows.Forms.RadioButton
    Private WithEvents rbtIncepeCu As System.Windows.Forms.RadioButton
    Private WithEvents rbtMaiMicSauEgalDecat As System.Windows.Forms.RadioButton
    Private WithEvents rbtMaiMareSauEgalDecat As System.Windows.Forms.RadioButton
    Private WithEvents rbtEgalCu As System.Windows.Forms.RadioButton
    Private WithEvents rbtMaiMareDecat As System.Windows.Forms.RadioButton
    Private WithEvents rbtMaiMicDecat As System.Windows.Forms.RadioButton
    Private WithEvents txtMaiMicSauEgalDecat As System.Windows.Forms.TextBox
    Private WithEvents txtContine As System.Windows.Forms.TextBox
    Private WithEvents txtIncepeCuSiContine As System.Windows.Forms.TextBox
    Private WithEvents txtIncepeCu As System.Windows.Forms.TextBox
    Private WithEvents txtMaiMareDecat As System.Windows.Forms.TextBox
    Private WithEvents txtMaiMareSauEgalDecat As System.Windows.Forms.TextBox
    Private WithEvents txtEgalCu As System.Windows.Forms.TextBox
    Private WithEvents txtMaiMicDecat As System.Windows.Forms.TextBox
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents pnlValoriString As System.Windows.Forms.Panel
    Friend WithEvents pnlValoriNumerice As System.Windows.Forms.Panel
End Class
