<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddActRec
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dudDurata = New System.Windows.Forms.NumericUpDown
        Me.txtDenumireActivitate = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlSapt = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbSambata = New System.Windows.Forms.CheckBox
        Me.cbVineri = New System.Windows.Forms.CheckBox
        Me.cbJoi = New System.Windows.Forms.CheckBox
        Me.cbMiercuri = New System.Windows.Forms.CheckBox
        Me.cbMarti = New System.Windows.Forms.CheckBox
        Me.cbLuni = New System.Windows.Forms.CheckBox
        Me.cbDuminica = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbRepet = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbAnual = New System.Windows.Forms.RadioButton
        Me.pnlLunar = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbLun = New System.Windows.Forms.ComboBox
        Me.nudLun = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.rbLunar = New System.Windows.Forms.RadioButton
        Me.pnlZilnic = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbRepetZi = New System.Windows.Forms.ComboBox
        Me.pnlAnual = New System.Windows.Forms.Panel
        Me.dtpAnual = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.rbSapt = New System.Windows.Forms.RadioButton
        Me.rbZi = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dtpDS = New System.Windows.Forms.DateTimePicker
        Me.nudAp = New System.Windows.Forms.NumericUpDown
        Me.rbStop = New System.Windows.Forms.RadioButton
        Me.rbOprire = New System.Windows.Forms.RadioButton
        Me.dtpDI = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox3.SuspendLayout()
        CType(Me.dudDurata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlSapt.SuspendLayout()
        Me.pnlLunar.SuspendLayout()
        CType(Me.nudLun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlZilnic.SuspendLayout()
        Me.pnlAnual.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudAp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.dudDurata)
        Me.GroupBox3.Controls.Add(Me.txtDenumireActivitate)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(474, 48)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Denumire activitate"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(321, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Durata:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(440, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "zile"
        '
        'dudDurata
        '
        Me.dudDurata.Location = New System.Drawing.Point(369, 20)
        Me.dudDurata.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.dudDurata.Name = "dudDurata"
        Me.dudDurata.Size = New System.Drawing.Size(65, 20)
        Me.dudDurata.TabIndex = 19
        Me.dudDurata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.dudDurata.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtDenumireActivitate
        '
        Me.txtDenumireActivitate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumireActivitate.BackColor = System.Drawing.SystemColors.Info
        Me.txtDenumireActivitate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenumireActivitate.Location = New System.Drawing.Point(12, 19)
        Me.txtDenumireActivitate.Name = "txtDenumireActivitate"
        Me.txtDenumireActivitate.Size = New System.Drawing.Size(303, 21)
        Me.txtDenumireActivitate.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlSapt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.rbAnual)
        Me.GroupBox1.Controls.Add(Me.pnlLunar)
        Me.GroupBox1.Controls.Add(Me.rbLunar)
        Me.GroupBox1.Controls.Add(Me.pnlZilnic)
        Me.GroupBox1.Controls.Add(Me.pnlAnual)
        Me.GroupBox1.Controls.Add(Me.rbSapt)
        Me.GroupBox1.Controls.Add(Me.rbZi)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 180)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(474, 136)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipar recurenta"
        '
        'pnlSapt
        '
        Me.pnlSapt.Controls.Add(Me.Label12)
        Me.pnlSapt.Controls.Add(Me.cbSambata)
        Me.pnlSapt.Controls.Add(Me.cbVineri)
        Me.pnlSapt.Controls.Add(Me.cbJoi)
        Me.pnlSapt.Controls.Add(Me.cbMiercuri)
        Me.pnlSapt.Controls.Add(Me.cbMarti)
        Me.pnlSapt.Controls.Add(Me.cbLuni)
        Me.pnlSapt.Controls.Add(Me.cbDuminica)
        Me.pnlSapt.Controls.Add(Me.Label2)
        Me.pnlSapt.Controls.Add(Me.cbRepet)
        Me.pnlSapt.Location = New System.Drawing.Point(99, 11)
        Me.pnlSapt.Name = "pnlSapt"
        Me.pnlSapt.Size = New System.Drawing.Size(369, 119)
        Me.pnlSapt.TabIndex = 4
        Me.pnlSapt.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Activitatile vor incepe in:"
        '
        'cbSambata
        '
        Me.cbSambata.AutoSize = True
        Me.cbSambata.Location = New System.Drawing.Point(143, 72)
        Me.cbSambata.Name = "cbSambata"
        Me.cbSambata.Size = New System.Drawing.Size(68, 17)
        Me.cbSambata.TabIndex = 10
        Me.cbSambata.Text = "Sambata"
        Me.cbSambata.UseVisualStyleBackColor = True
        '
        'cbVineri
        '
        Me.cbVineri.AutoSize = True
        Me.cbVineri.Location = New System.Drawing.Point(82, 72)
        Me.cbVineri.Name = "cbVineri"
        Me.cbVineri.Size = New System.Drawing.Size(52, 17)
        Me.cbVineri.TabIndex = 9
        Me.cbVineri.Text = "Vineri"
        Me.cbVineri.UseVisualStyleBackColor = True
        '
        'cbJoi
        '
        Me.cbJoi.AutoSize = True
        Me.cbJoi.Location = New System.Drawing.Point(6, 73)
        Me.cbJoi.Name = "cbJoi"
        Me.cbJoi.Size = New System.Drawing.Size(39, 17)
        Me.cbJoi.TabIndex = 8
        Me.cbJoi.Text = "Joi"
        Me.cbJoi.UseVisualStyleBackColor = True
        '
        'cbMiercuri
        '
        Me.cbMiercuri.AutoSize = True
        Me.cbMiercuri.Location = New System.Drawing.Point(207, 49)
        Me.cbMiercuri.Name = "cbMiercuri"
        Me.cbMiercuri.Size = New System.Drawing.Size(63, 17)
        Me.cbMiercuri.TabIndex = 7
        Me.cbMiercuri.Text = "Miercuri"
        Me.cbMiercuri.UseVisualStyleBackColor = True
        '
        'cbMarti
        '
        Me.cbMarti.AutoSize = True
        Me.cbMarti.Location = New System.Drawing.Point(143, 49)
        Me.cbMarti.Name = "cbMarti"
        Me.cbMarti.Size = New System.Drawing.Size(49, 17)
        Me.cbMarti.TabIndex = 6
        Me.cbMarti.Text = "Marti"
        Me.cbMarti.UseVisualStyleBackColor = True
        '
        'cbLuni
        '
        Me.cbLuni.AutoSize = True
        Me.cbLuni.Location = New System.Drawing.Point(82, 49)
        Me.cbLuni.Name = "cbLuni"
        Me.cbLuni.Size = New System.Drawing.Size(46, 17)
        Me.cbLuni.TabIndex = 5
        Me.cbLuni.Text = "Luni"
        Me.cbLuni.UseVisualStyleBackColor = True
        '
        'cbDuminica
        '
        Me.cbDuminica.AutoSize = True
        Me.cbDuminica.Location = New System.Drawing.Point(6, 50)
        Me.cbDuminica.Name = "cbDuminica"
        Me.cbDuminica.Size = New System.Drawing.Size(70, 17)
        Me.cbDuminica.TabIndex = 4
        Me.cbDuminica.Text = "Duminica"
        Me.cbDuminica.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(253, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "saptamana in ziua de:"
        '
        'cbRepet
        '
        Me.cbRepet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepet.FormattingEnabled = True
        Me.cbRepet.Items.AddRange(New Object() {"fiecare", "fiecare a -2a", "fiecare a -3a", "fiecare a -4a", "fiecare a -5a", "fiecare a -6a", "fiecare a -7a", "fiecare a -8a", "fiecare a -9a", "fiecare a -10a", "fiecare a -11a", "fiecare a -12a"})
        Me.cbRepet.Location = New System.Drawing.Point(130, 7)
        Me.cbRepet.Name = "cbRepet"
        Me.cbRepet.Size = New System.Drawing.Size(117, 21)
        Me.cbRepet.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(94, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 114)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Label5"
        '
        'rbAnual
        '
        Me.rbAnual.AutoSize = True
        Me.rbAnual.Location = New System.Drawing.Point(12, 102)
        Me.rbAnual.Name = "rbAnual"
        Me.rbAnual.Size = New System.Drawing.Size(52, 17)
        Me.rbAnual.TabIndex = 3
        Me.rbAnual.Text = "Anual"
        Me.rbAnual.UseVisualStyleBackColor = True
        '
        'pnlLunar
        '
        Me.pnlLunar.Controls.Add(Me.Label13)
        Me.pnlLunar.Controls.Add(Me.Label9)
        Me.pnlLunar.Controls.Add(Me.cbLun)
        Me.pnlLunar.Controls.Add(Me.nudLun)
        Me.pnlLunar.Controls.Add(Me.Label8)
        Me.pnlLunar.Location = New System.Drawing.Point(99, 11)
        Me.pnlLunar.Name = "pnlLunar"
        Me.pnlLunar.Size = New System.Drawing.Size(369, 119)
        Me.pnlLunar.TabIndex = 12
        Me.pnlLunar.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Activitatile vor incepe in a:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(277, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "luna."
        '
        'cbLun
        '
        Me.cbLun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLun.FormattingEnabled = True
        Me.cbLun.Items.AddRange(New Object() {"fiecare", "fiecare a -2a", "fiecare a -3a", "fiecare a -4a", "fiecare a -5a", "fiecare a -6a", "fiecare a -7a", "fiecare a -8a", "fiecare a -9a", "fiecare a -10a", "fecare a -11a", "fiecare a -12a"})
        Me.cbLun.Location = New System.Drawing.Point(154, 35)
        Me.cbLun.Name = "cbLun"
        Me.cbLun.Size = New System.Drawing.Size(117, 21)
        Me.cbLun.TabIndex = 21
        '
        'nudLun
        '
        Me.nudLun.Location = New System.Drawing.Point(154, 9)
        Me.nudLun.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudLun.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLun.Name = "nudLun"
        Me.nudLun.Size = New System.Drawing.Size(61, 20)
        Me.nudLun.TabIndex = 20
        Me.nudLun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudLun.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(221, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "-a zi din"
        '
        'rbLunar
        '
        Me.rbLunar.AutoSize = True
        Me.rbLunar.Location = New System.Drawing.Point(12, 79)
        Me.rbLunar.Name = "rbLunar"
        Me.rbLunar.Size = New System.Drawing.Size(52, 17)
        Me.rbLunar.TabIndex = 2
        Me.rbLunar.Text = "Lunar"
        Me.rbLunar.UseVisualStyleBackColor = True
        '
        'pnlZilnic
        '
        Me.pnlZilnic.Controls.Add(Me.Label11)
        Me.pnlZilnic.Controls.Add(Me.Label6)
        Me.pnlZilnic.Controls.Add(Me.cbRepetZi)
        Me.pnlZilnic.Location = New System.Drawing.Point(99, 11)
        Me.pnlZilnic.Name = "pnlZilnic"
        Me.pnlZilnic.Size = New System.Drawing.Size(369, 119)
        Me.pnlZilnic.TabIndex = 11
        Me.pnlZilnic.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Activitatile vor incepe in:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(262, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "zi."
        '
        'cbRepetZi
        '
        Me.cbRepetZi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepetZi.FormattingEnabled = True
        Me.cbRepetZi.Items.AddRange(New Object() {"fiecare", "fiecare a -2a", "fiecare a -3a", "fiecare a -4a", "fiecare a -5a", "fiecare a -6a", "fiecare a -7a", "fiecare a -8a", "fiecare a -9a", "fiecare a -10a", "fiecare a -11a", "fiecare a -12a"})
        Me.cbRepetZi.Location = New System.Drawing.Point(139, 11)
        Me.cbRepetZi.Name = "cbRepetZi"
        Me.cbRepetZi.Size = New System.Drawing.Size(117, 21)
        Me.cbRepetZi.TabIndex = 1
        '
        'pnlAnual
        '
        Me.pnlAnual.Controls.Add(Me.dtpAnual)
        Me.pnlAnual.Controls.Add(Me.Label10)
        Me.pnlAnual.Location = New System.Drawing.Point(99, 11)
        Me.pnlAnual.Name = "pnlAnual"
        Me.pnlAnual.Size = New System.Drawing.Size(369, 119)
        Me.pnlAnual.TabIndex = 13
        Me.pnlAnual.Visible = False
        '
        'dtpAnual
        '
        Me.dtpAnual.CustomFormat = "MM/dd"
        Me.dtpAnual.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAnual.Location = New System.Drawing.Point(44, 6)
        Me.dtpAnual.Name = "dtpAnual"
        Me.dtpAnual.Size = New System.Drawing.Size(106, 20)
        Me.dtpAnual.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Pe "
        '
        'rbSapt
        '
        Me.rbSapt.AutoSize = True
        Me.rbSapt.Location = New System.Drawing.Point(12, 56)
        Me.rbSapt.Name = "rbSapt"
        Me.rbSapt.Size = New System.Drawing.Size(81, 17)
        Me.rbSapt.TabIndex = 1
        Me.rbSapt.Text = "Saptamanal"
        Me.rbSapt.UseVisualStyleBackColor = True
        '
        'rbZi
        '
        Me.rbZi.AutoSize = True
        Me.rbZi.Location = New System.Drawing.Point(12, 33)
        Me.rbZi.Name = "rbZi"
        Me.rbZi.Size = New System.Drawing.Size(50, 17)
        Me.rbZi.TabIndex = 0
        Me.rbZi.Text = "Zilnic"
        Me.rbZi.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dtpDS)
        Me.GroupBox2.Controls.Add(Me.nudAp)
        Me.GroupBox2.Controls.Add(Me.rbStop)
        Me.GroupBox2.Controls.Add(Me.rbOprire)
        Me.GroupBox2.Controls.Add(Me.dtpDI)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(474, 110)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Interval de repetare"
        '
        'dtpDS
        '
        Me.dtpDS.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDS.Location = New System.Drawing.Point(243, 76)
        Me.dtpDS.Name = "dtpDS"
        Me.dtpDS.Size = New System.Drawing.Size(100, 20)
        Me.dtpDS.TabIndex = 15
        '
        'nudAp
        '
        Me.nudAp.Enabled = False
        Me.nudAp.Location = New System.Drawing.Point(243, 50)
        Me.nudAp.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudAp.Name = "nudAp"
        Me.nudAp.Size = New System.Drawing.Size(56, 20)
        Me.nudAp.TabIndex = 13
        Me.nudAp.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'rbStop
        '
        Me.rbStop.AutoSize = True
        Me.rbStop.Checked = True
        Me.rbStop.Location = New System.Drawing.Point(12, 78)
        Me.rbStop.Name = "rbStop"
        Me.rbStop.Size = New System.Drawing.Size(225, 17)
        Me.rbStop.TabIndex = 12
        Me.rbStop.TabStop = True
        Me.rbStop.Text = "Data maxima de inceput a ultimei activitati:"
        Me.rbStop.UseVisualStyleBackColor = True
        '
        'rbOprire
        '
        Me.rbOprire.AutoSize = True
        Me.rbOprire.Location = New System.Drawing.Point(12, 50)
        Me.rbOprire.Name = "rbOprire"
        Me.rbOprire.Size = New System.Drawing.Size(116, 17)
        Me.rbOprire.TabIndex = 11
        Me.rbOprire.Text = "Numar de activitati:"
        Me.rbOprire.UseVisualStyleBackColor = True
        '
        'dtpDI
        '
        Me.dtpDI.CustomFormat = ""
        Me.dtpDI.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDI.Location = New System.Drawing.Point(243, 24)
        Me.dtpDI.Name = "dtpDI"
        Me.dtpDI.Size = New System.Drawing.Size(100, 20)
        Me.dtpDI.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Data inceput a primei activitati:"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(332, 322)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(411, 322)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'AddActRec
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(494, 352)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddActRec"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activitate recurenta"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dudDurata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlSapt.ResumeLayout(False)
        Me.pnlSapt.PerformLayout()
        Me.pnlLunar.ResumeLayout(False)
        Me.pnlLunar.PerformLayout()
        CType(Me.nudLun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlZilnic.ResumeLayout(False)
        Me.pnlZilnic.PerformLayout()
        Me.pnlAnual.ResumeLayout(False)
        Me.pnlAnual.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudAp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDenumireActivitate As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dudDurata As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAnual As System.Windows.Forms.RadioButton
    Friend WithEvents rbLunar As System.Windows.Forms.RadioButton
    Friend WithEvents rbSapt As System.Windows.Forms.RadioButton
    Friend WithEvents rbZi As System.Windows.Forms.RadioButton
    Friend WithEvents pnlSapt As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbRepet As System.Windows.Forms.ComboBox
    Friend WithEvents cbMiercuri As System.Windows.Forms.CheckBox
    Friend WithEvents cbMarti As System.Windows.Forms.CheckBox
    Friend WithEvents cbLuni As System.Windows.Forms.CheckBox
    Friend WithEvents cbDuminica As System.Windows.Forms.CheckBox
    Friend WithEvents cbSambata As System.Windows.Forms.CheckBox
    Friend WithEvents cbVineri As System.Windows.Forms.CheckBox
    Friend WithEvents cbJoi As System.Windows.Forms.CheckBox
    Friend WithEvents pnlZilnic As System.Windows.Forms.Panel
    Friend WithEvents pnlLunar As System.Windows.Forms.Panel
    Friend WithEvents pnlAnual As System.Windows.Forms.Panel
    Friend WithEvents cbRepetZi As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudAp As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbStop As System.Windows.Forms.RadioButton
    Friend WithEvents rbOprire As System.Windows.Forms.RadioButton
    Friend WithEvents dtpDI As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDS As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbLun As System.Windows.Forms.ComboBox
    Friend WithEvents nudLun As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpAnual As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
