<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdaugareModificareBackupAutomat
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
        Me.cmbTipSalvare = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTipSalvare = New System.Windows.Forms.Panel
        Me.pnlDataOraPornire = New System.Windows.Forms.Panel
        Me.dtpOraPornire = New System.Windows.Forms.DateTimePicker
        Me.dtpDataPornire = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlSelectZileEfectuareCheckbox = New System.Windows.Forms.Panel
        Me.chkDuminica = New System.Windows.Forms.CheckBox
        Me.chkSambata = New System.Windows.Forms.CheckBox
        Me.chkVineri = New System.Windows.Forms.CheckBox
        Me.chkJoi = New System.Windows.Forms.CheckBox
        Me.chkMiercuri = New System.Windows.Forms.CheckBox
        Me.chkMarti = New System.Windows.Forms.CheckBox
        Me.chkLuni = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.pnlSelectZileEfectuareRadiobutton = New System.Windows.Forms.Panel
        Me.rbtDuminica = New System.Windows.Forms.RadioButton
        Me.rbtSambata = New System.Windows.Forms.RadioButton
        Me.rbtVineri = New System.Windows.Forms.RadioButton
        Me.rbtJoi = New System.Windows.Forms.RadioButton
        Me.rbtMiercuri = New System.Windows.Forms.RadioButton
        Me.rbtMarti = New System.Windows.Forms.RadioButton
        Me.rbtLuni = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlOKCancel = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pnlIntervalSalvare = New System.Windows.Forms.Panel
        Me.nudIntervalSalvare = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.fbdCale = New System.Windows.Forms.FolderBrowserDialog
        Me.pnlTipSalvare.SuspendLayout()
        Me.pnlDataOraPornire.SuspendLayout()
        Me.pnlSelectZileEfectuareCheckbox.SuspendLayout()
        Me.pnlSelectZileEfectuareRadiobutton.SuspendLayout()
        Me.pnlOKCancel.SuspendLayout()
        Me.pnlIntervalSalvare.SuspendLayout()
        CType(Me.nudIntervalSalvare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbTipSalvare
        '
        Me.cmbTipSalvare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipSalvare.FormattingEnabled = True
        Me.cmbTipSalvare.Location = New System.Drawing.Point(198, 7)
        Me.cmbTipSalvare.Name = "cmbTipSalvare"
        Me.cmbTipSalvare.Size = New System.Drawing.Size(273, 21)
        Me.cmbTipSalvare.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Tip salvare "
        '
        'pnlTipSalvare
        '
        Me.pnlTipSalvare.Controls.Add(Me.cmbTipSalvare)
        Me.pnlTipSalvare.Controls.Add(Me.Label1)
        Me.pnlTipSalvare.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTipSalvare.Location = New System.Drawing.Point(0, 75)
        Me.pnlTipSalvare.MinimumSize = New System.Drawing.Size(389, 2)
        Me.pnlTipSalvare.Name = "pnlTipSalvare"
        Me.pnlTipSalvare.Size = New System.Drawing.Size(484, 34)
        Me.pnlTipSalvare.TabIndex = 9
        '
        'pnlDataOraPornire
        '
        Me.pnlDataOraPornire.Controls.Add(Me.dtpOraPornire)
        Me.pnlDataOraPornire.Controls.Add(Me.dtpDataPornire)
        Me.pnlDataOraPornire.Controls.Add(Me.Label3)
        Me.pnlDataOraPornire.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDataOraPornire.Location = New System.Drawing.Point(0, 0)
        Me.pnlDataOraPornire.MinimumSize = New System.Drawing.Size(389, 2)
        Me.pnlDataOraPornire.Name = "pnlDataOraPornire"
        Me.pnlDataOraPornire.Size = New System.Drawing.Size(484, 75)
        Me.pnlDataOraPornire.TabIndex = 8
        Me.pnlDataOraPornire.Visible = False
        '
        'dtpOraPornire
        '
        Me.dtpOraPornire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpOraPornire.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpOraPornire.Location = New System.Drawing.Point(382, 48)
        Me.dtpOraPornire.Name = "dtpOraPornire"
        Me.dtpOraPornire.ShowUpDown = True
        Me.dtpOraPornire.Size = New System.Drawing.Size(89, 20)
        Me.dtpOraPornire.TabIndex = 5
        '
        'dtpDataPornire
        '
        Me.dtpDataPornire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpDataPornire.Location = New System.Drawing.Point(198, 48)
        Me.dtpDataPornire.Name = "dtpDataPornire"
        Me.dtpDataPornire.Size = New System.Drawing.Size(178, 20)
        Me.dtpDataPornire.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data/ora pornire"
        '
        'pnlSelectZileEfectuareCheckbox
        '
        Me.pnlSelectZileEfectuareCheckbox.Controls.Add(Me.chkDuminica)
        Me.pnlSelectZileEfectuareCheckbox.Controls.Add(Me.chkSambata)
        Me.pnlSelectZileEfectuareCheckbox.Controls.Add(Me.chkVineri)
        Me.pnlSelectZileEfectuareCheckbox.Controls.Add(Me.chkJoi)
        Me.pnlSelectZileEfectuareCheckbox.Controls.Add(Me.chkMiercuri)
        Me.pnlSelectZileEfectuareCheckbox.Controls.Add(Me.chkMarti)
        Me.pnlSelectZileEfectuareCheckbox.Controls.Add(Me.chkLuni)
        Me.pnlSelectZileEfectuareCheckbox.Controls.Add(Me.Label5)
        Me.pnlSelectZileEfectuareCheckbox.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSelectZileEfectuareCheckbox.Location = New System.Drawing.Point(0, 109)
        Me.pnlSelectZileEfectuareCheckbox.Name = "pnlSelectZileEfectuareCheckbox"
        Me.pnlSelectZileEfectuareCheckbox.Size = New System.Drawing.Size(484, 51)
        Me.pnlSelectZileEfectuareCheckbox.TabIndex = 7
        Me.pnlSelectZileEfectuareCheckbox.Visible = False
        '
        'chkDuminica
        '
        Me.chkDuminica.AutoSize = True
        Me.chkDuminica.Location = New System.Drawing.Point(403, 26)
        Me.chkDuminica.Name = "chkDuminica"
        Me.chkDuminica.Size = New System.Drawing.Size(70, 17)
        Me.chkDuminica.TabIndex = 10
        Me.chkDuminica.Text = "Duminica"
        Me.chkDuminica.UseVisualStyleBackColor = True
        '
        'chkSambata
        '
        Me.chkSambata.AutoSize = True
        Me.chkSambata.Location = New System.Drawing.Point(403, 5)
        Me.chkSambata.Name = "chkSambata"
        Me.chkSambata.Size = New System.Drawing.Size(68, 17)
        Me.chkSambata.TabIndex = 9
        Me.chkSambata.Text = "Sambata"
        Me.chkSambata.UseVisualStyleBackColor = True
        '
        'chkVineri
        '
        Me.chkVineri.AutoSize = True
        Me.chkVineri.Location = New System.Drawing.Point(347, 26)
        Me.chkVineri.Name = "chkVineri"
        Me.chkVineri.Size = New System.Drawing.Size(52, 17)
        Me.chkVineri.TabIndex = 8
        Me.chkVineri.Text = "Vineri"
        Me.chkVineri.UseVisualStyleBackColor = True
        '
        'chkJoi
        '
        Me.chkJoi.AutoSize = True
        Me.chkJoi.Location = New System.Drawing.Point(347, 5)
        Me.chkJoi.Name = "chkJoi"
        Me.chkJoi.Size = New System.Drawing.Size(39, 17)
        Me.chkJoi.TabIndex = 7
        Me.chkJoi.Text = "Joi"
        Me.chkJoi.UseVisualStyleBackColor = True
        '
        'chkMiercuri
        '
        Me.chkMiercuri.AutoSize = True
        Me.chkMiercuri.Location = New System.Drawing.Point(278, 26)
        Me.chkMiercuri.Name = "chkMiercuri"
        Me.chkMiercuri.Size = New System.Drawing.Size(63, 17)
        Me.chkMiercuri.TabIndex = 6
        Me.chkMiercuri.Text = "Miercuri"
        Me.chkMiercuri.UseVisualStyleBackColor = True
        '
        'chkMarti
        '
        Me.chkMarti.AutoSize = True
        Me.chkMarti.Location = New System.Drawing.Point(278, 5)
        Me.chkMarti.Name = "chkMarti"
        Me.chkMarti.Size = New System.Drawing.Size(49, 17)
        Me.chkMarti.TabIndex = 5
        Me.chkMarti.Text = "Marti"
        Me.chkMarti.UseVisualStyleBackColor = True
        '
        'chkLuni
        '
        Me.chkLuni.AutoSize = True
        Me.chkLuni.Location = New System.Drawing.Point(226, 26)
        Me.chkLuni.Name = "chkLuni"
        Me.chkLuni.Size = New System.Drawing.Size(46, 17)
        Me.chkLuni.TabIndex = 4
        Me.chkLuni.Text = "Luni"
        Me.chkLuni.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Zile din saptamana"
        '
        'pnlSelectZileEfectuareRadiobutton
        '
        Me.pnlSelectZileEfectuareRadiobutton.Controls.Add(Me.rbtDuminica)
        Me.pnlSelectZileEfectuareRadiobutton.Controls.Add(Me.rbtSambata)
        Me.pnlSelectZileEfectuareRadiobutton.Controls.Add(Me.rbtVineri)
        Me.pnlSelectZileEfectuareRadiobutton.Controls.Add(Me.rbtJoi)
        Me.pnlSelectZileEfectuareRadiobutton.Controls.Add(Me.rbtMiercuri)
        Me.pnlSelectZileEfectuareRadiobutton.Controls.Add(Me.rbtMarti)
        Me.pnlSelectZileEfectuareRadiobutton.Controls.Add(Me.rbtLuni)
        Me.pnlSelectZileEfectuareRadiobutton.Controls.Add(Me.Label6)
        Me.pnlSelectZileEfectuareRadiobutton.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSelectZileEfectuareRadiobutton.Location = New System.Drawing.Point(0, 160)
        Me.pnlSelectZileEfectuareRadiobutton.Name = "pnlSelectZileEfectuareRadiobutton"
        Me.pnlSelectZileEfectuareRadiobutton.Size = New System.Drawing.Size(484, 45)
        Me.pnlSelectZileEfectuareRadiobutton.TabIndex = 6
        Me.pnlSelectZileEfectuareRadiobutton.Visible = False
        '
        'rbtDuminica
        '
        Me.rbtDuminica.AutoSize = True
        Me.rbtDuminica.Location = New System.Drawing.Point(401, 23)
        Me.rbtDuminica.Name = "rbtDuminica"
        Me.rbtDuminica.Size = New System.Drawing.Size(69, 17)
        Me.rbtDuminica.TabIndex = 17
        Me.rbtDuminica.Text = "Duminica"
        Me.rbtDuminica.UseVisualStyleBackColor = True
        '
        'rbtSambata
        '
        Me.rbtSambata.AutoSize = True
        Me.rbtSambata.Location = New System.Drawing.Point(401, 2)
        Me.rbtSambata.Name = "rbtSambata"
        Me.rbtSambata.Size = New System.Drawing.Size(67, 17)
        Me.rbtSambata.TabIndex = 16
        Me.rbtSambata.Text = "Sambata"
        Me.rbtSambata.UseVisualStyleBackColor = True
        '
        'rbtVineri
        '
        Me.rbtVineri.AutoSize = True
        Me.rbtVineri.Location = New System.Drawing.Point(345, 23)
        Me.rbtVineri.Name = "rbtVineri"
        Me.rbtVineri.Size = New System.Drawing.Size(51, 17)
        Me.rbtVineri.TabIndex = 15
        Me.rbtVineri.Text = "Vineri"
        Me.rbtVineri.UseVisualStyleBackColor = True
        '
        'rbtJoi
        '
        Me.rbtJoi.AutoSize = True
        Me.rbtJoi.Location = New System.Drawing.Point(345, 2)
        Me.rbtJoi.Name = "rbtJoi"
        Me.rbtJoi.Size = New System.Drawing.Size(38, 17)
        Me.rbtJoi.TabIndex = 14
        Me.rbtJoi.Text = "Joi"
        Me.rbtJoi.UseVisualStyleBackColor = True
        '
        'rbtMiercuri
        '
        Me.rbtMiercuri.AutoSize = True
        Me.rbtMiercuri.Location = New System.Drawing.Point(276, 23)
        Me.rbtMiercuri.Name = "rbtMiercuri"
        Me.rbtMiercuri.Size = New System.Drawing.Size(62, 17)
        Me.rbtMiercuri.TabIndex = 13
        Me.rbtMiercuri.Text = "Miercuri"
        Me.rbtMiercuri.UseVisualStyleBackColor = True
        '
        'rbtMarti
        '
        Me.rbtMarti.AutoSize = True
        Me.rbtMarti.Location = New System.Drawing.Point(276, 2)
        Me.rbtMarti.Name = "rbtMarti"
        Me.rbtMarti.Size = New System.Drawing.Size(48, 17)
        Me.rbtMarti.TabIndex = 12
        Me.rbtMarti.Text = "Marti"
        Me.rbtMarti.UseVisualStyleBackColor = True
        '
        'rbtLuni
        '
        Me.rbtLuni.AutoSize = True
        Me.rbtLuni.Location = New System.Drawing.Point(224, 23)
        Me.rbtLuni.Name = "rbtLuni"
        Me.rbtLuni.Size = New System.Drawing.Size(45, 17)
        Me.rbtLuni.TabIndex = 11
        Me.rbtLuni.Text = "Luni"
        Me.rbtLuni.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Ziua din saptamana"
        Me.Label6.Visible = False
        '
        'pnlOKCancel
        '
        Me.pnlOKCancel.Controls.Add(Me.btnOK)
        Me.pnlOKCancel.Controls.Add(Me.btnCancel)
        Me.pnlOKCancel.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOKCancel.Location = New System.Drawing.Point(0, 234)
        Me.pnlOKCancel.Name = "pnlOKCancel"
        Me.pnlOKCancel.Size = New System.Drawing.Size(484, 70)
        Me.pnlOKCancel.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(396, 44)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(315, 44)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'pnlIntervalSalvare
        '
        Me.pnlIntervalSalvare.Controls.Add(Me.nudIntervalSalvare)
        Me.pnlIntervalSalvare.Controls.Add(Me.Label7)
        Me.pnlIntervalSalvare.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIntervalSalvare.Location = New System.Drawing.Point(0, 205)
        Me.pnlIntervalSalvare.MinimumSize = New System.Drawing.Size(389, 2)
        Me.pnlIntervalSalvare.Name = "pnlIntervalSalvare"
        Me.pnlIntervalSalvare.Size = New System.Drawing.Size(484, 29)
        Me.pnlIntervalSalvare.TabIndex = 5
        Me.pnlIntervalSalvare.Visible = False
        '
        'nudIntervalSalvare
        '
        Me.nudIntervalSalvare.Location = New System.Drawing.Point(195, 3)
        Me.nudIntervalSalvare.Name = "nudIntervalSalvare"
        Me.nudIntervalSalvare.Size = New System.Drawing.Size(273, 20)
        Me.nudIntervalSalvare.TabIndex = 4
        Me.nudIntervalSalvare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIntervalSalvare.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Interval salvare (zile)"
        '
        'frmAdaugareModificareBackupAutomat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(484, 688)
        Me.Controls.Add(Me.pnlOKCancel)
        Me.Controls.Add(Me.pnlIntervalSalvare)
        Me.Controls.Add(Me.pnlSelectZileEfectuareRadiobutton)
        Me.Controls.Add(Me.pnlSelectZileEfectuareCheckbox)
        Me.Controls.Add(Me.pnlTipSalvare)
        Me.Controls.Add(Me.pnlDataOraPornire)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 38)
        Me.Name = "frmAdaugareModificareBackupAutomat"
        Me.Text = "Adaugare/Modificare backup automat"
        Me.pnlTipSalvare.ResumeLayout(False)
        Me.pnlTipSalvare.PerformLayout()
        Me.pnlDataOraPornire.ResumeLayout(False)
        Me.pnlDataOraPornire.PerformLayout()
        Me.pnlSelectZileEfectuareCheckbox.ResumeLayout(False)
        Me.pnlSelectZileEfectuareCheckbox.PerformLayout()
        Me.pnlSelectZileEfectuareRadiobutton.ResumeLayout(False)
        Me.pnlSelectZileEfectuareRadiobutton.PerformLayout()
        Me.pnlOKCancel.ResumeLayout(False)
        Me.pnlIntervalSalvare.ResumeLayout(False)
        Me.pnlIntervalSalvare.PerformLayout()
        CType(Me.nudIntervalSalvare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbTipSalvare As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pnlTipSalvare As System.Windows.Forms.Panel
    Friend WithEvents pnlDataOraPornire As System.Windows.Forms.Panel
    Friend WithEvents dtpOraPornire As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataPornire As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlSelectZileEfectuareCheckbox As System.Windows.Forms.Panel
    Friend WithEvents chkDuminica As System.Windows.Forms.CheckBox
    Friend WithEvents chkSambata As System.Windows.Forms.CheckBox
    Friend WithEvents chkVineri As System.Windows.Forms.CheckBox
    Friend WithEvents chkJoi As System.Windows.Forms.CheckBox
    Friend WithEvents chkMiercuri As System.Windows.Forms.CheckBox
    Friend WithEvents chkMarti As System.Windows.Forms.CheckBox
    Friend WithEvents chkLuni As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlSelectZileEfectuareRadiobutton As System.Windows.Forms.Panel
    Friend WithEvents pnlOKCancel As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbtDuminica As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSambata As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVineri As System.Windows.Forms.RadioButton
    Friend WithEvents rbtJoi As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMiercuri As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMarti As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLuni As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlIntervalSalvare As System.Windows.Forms.Panel
    Friend WithEvents nudIntervalSalvare As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents fbdCale As System.Windows.Forms.FolderBrowserDialog
End Class
