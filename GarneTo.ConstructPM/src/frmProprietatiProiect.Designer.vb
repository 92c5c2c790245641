<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProprietatiProiect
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
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.scheduleComboBox = New System.Windows.Forms.ComboBox
        Me.txtProiectant = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtExec = New System.Windows.Forms.TextBox
        Me.Contractant = New System.Windows.Forms.Label
        Me.txtBen = New System.Windows.Forms.TextBox
        Me.Beneficiar = New System.Windows.Forms.Label
        Me.dtpDataSfarsit = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpDataInceput = New System.Windows.Forms.DateTimePicker
        Me.txtDenumire = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtResurse = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSalvari = New System.Windows.Forms.TextBox
        Me.txtActivitati = New System.Windows.Forms.TextBox
        Me.dtpDIActuala = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpDSActuala = New System.Windows.Forms.DateTimePicker
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.grpDetalii = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.rbtLucratoare = New System.Windows.Forms.RadioButton
        Me.rbtNelucratoare = New System.Windows.Forms.RadioButton
        Me.txbXore = New System.Windows.Forms.TextBox
        Me.rbtxore = New System.Windows.Forms.RadioButton
        Me.MonthCalendar1 = New Pabo.Calendar.MonthCalendar
        Me.grpLegenda = New System.Windows.Forms.GroupBox
        Me.btnOptiuni = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.bgwProgres = New System.ComponentModel.BackgroundWorker
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpDetalii.SuspendLayout()
        Me.grpLegenda.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnOK)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(5, 324)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(447, 40)
        Me.Panel3.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(287, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(5, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(434, 2)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Label13"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(366, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(441, 313)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(433, 287)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Proprietati"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Location = New System.Drawing.Point(-1, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(436, 276)
        Me.Panel2.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.scheduleComboBox)
        Me.GroupBox3.Controls.Add(Me.txtProiectant)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtExec)
        Me.GroupBox3.Controls.Add(Me.Contractant)
        Me.GroupBox3.Controls.Add(Me.txtBen)
        Me.GroupBox3.Controls.Add(Me.Beneficiar)
        Me.GroupBox3.Controls.Add(Me.dtpDataSfarsit)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.dtpDataInceput)
        Me.GroupBox3.Controls.Add(Me.txtDenumire)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(422, 179)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Setari"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(77, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Calcul Proiect:"
        '
        'scheduleComboBox
        '
        Me.scheduleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.scheduleComboBox.FormattingEnabled = True
        Me.scheduleComboBox.Items.AddRange(New Object() {"Direct", "Invers"})
        Me.scheduleComboBox.Location = New System.Drawing.Point(80, 65)
        Me.scheduleComboBox.Name = "scheduleComboBox"
        Me.scheduleComboBox.Size = New System.Drawing.Size(135, 21)
        Me.scheduleComboBox.TabIndex = 34
        '
        'txtProiectant
        '
        Me.txtProiectant.Location = New System.Drawing.Point(80, 144)
        Me.txtProiectant.Name = "txtProiectant"
        Me.txtProiectant.Size = New System.Drawing.Size(334, 20)
        Me.txtProiectant.TabIndex = 33
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 147)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Proiectant:"
        '
        'txtExec
        '
        Me.txtExec.Location = New System.Drawing.Point(80, 118)
        Me.txtExec.Name = "txtExec"
        Me.txtExec.Size = New System.Drawing.Size(334, 20)
        Me.txtExec.TabIndex = 31
        '
        'Contractant
        '
        Me.Contractant.AutoSize = True
        Me.Contractant.Location = New System.Drawing.Point(20, 121)
        Me.Contractant.Name = "Contractant"
        Me.Contractant.Size = New System.Drawing.Size(58, 13)
        Me.Contractant.TabIndex = 30
        Me.Contractant.Text = "Executant:"
        '
        'txtBen
        '
        Me.txtBen.Location = New System.Drawing.Point(80, 92)
        Me.txtBen.Name = "txtBen"
        Me.txtBen.Size = New System.Drawing.Size(334, 20)
        Me.txtBen.TabIndex = 29
        '
        'Beneficiar
        '
        Me.Beneficiar.AutoSize = True
        Me.Beneficiar.Location = New System.Drawing.Point(21, 95)
        Me.Beneficiar.Name = "Beneficiar"
        Me.Beneficiar.Size = New System.Drawing.Size(57, 13)
        Me.Beneficiar.TabIndex = 28
        Me.Beneficiar.Text = "Beneficiar:"
        '
        'dtpDataSfarsit
        '
        Me.dtpDataSfarsit.Enabled = False
        Me.dtpDataSfarsit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataSfarsit.Location = New System.Drawing.Point(314, 67)
        Me.dtpDataSfarsit.Name = "dtpDataSfarsit"
        Me.dtpDataSfarsit.Size = New System.Drawing.Size(100, 20)
        Me.dtpDataSfarsit.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(247, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Data sfarsit:"
        '
        'dtpDataInceput
        '
        Me.dtpDataInceput.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInceput.Location = New System.Drawing.Point(314, 41)
        Me.dtpDataInceput.Name = "dtpDataInceput"
        Me.dtpDataInceput.Size = New System.Drawing.Size(100, 20)
        Me.dtpDataInceput.TabIndex = 25
        '
        'txtDenumire
        '
        Me.txtDenumire.Location = New System.Drawing.Point(82, 15)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(332, 20)
        Me.txtDenumire.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(239, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Data inceput:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Denumire:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtResurse)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtSalvari)
        Me.GroupBox2.Controls.Add(Me.txtActivitati)
        Me.GroupBox2.Controls.Add(Me.dtpDIActuala)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.dtpDSActuala)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 188)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(422, 76)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Situatia actuala"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Salvari"
        '
        'txtResurse
        '
        Me.txtResurse.Location = New System.Drawing.Point(356, 20)
        Me.txtResurse.Name = "txtResurse"
        Me.txtResurse.ReadOnly = True
        Me.txtResurse.Size = New System.Drawing.Size(61, 20)
        Me.txtResurse.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Data inceput"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(304, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Resurse"
        '
        'txtSalvari
        '
        Me.txtSalvari.Location = New System.Drawing.Point(83, 20)
        Me.txtSalvari.Name = "txtSalvari"
        Me.txtSalvari.ReadOnly = True
        Me.txtSalvari.Size = New System.Drawing.Size(35, 20)
        Me.txtSalvari.TabIndex = 8
        '
        'txtActivitati
        '
        Me.txtActivitati.Location = New System.Drawing.Point(212, 20)
        Me.txtActivitati.Name = "txtActivitati"
        Me.txtActivitati.ReadOnly = True
        Me.txtActivitati.Size = New System.Drawing.Size(57, 20)
        Me.txtActivitati.TabIndex = 14
        '
        'dtpDIActuala
        '
        Me.dtpDIActuala.Enabled = False
        Me.dtpDIActuala.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDIActuala.Location = New System.Drawing.Point(83, 47)
        Me.dtpDIActuala.Name = "dtpDIActuala"
        Me.dtpDIActuala.Size = New System.Drawing.Size(100, 20)
        Me.dtpDIActuala.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(154, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Activitati"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(241, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Data sfarsit"
        '
        'dtpDSActuala
        '
        Me.dtpDSActuala.Enabled = False
        Me.dtpDSActuala.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDSActuala.Location = New System.Drawing.Point(317, 47)
        Me.dtpDSActuala.Name = "dtpDSActuala"
        Me.dtpDSActuala.Size = New System.Drawing.Size(100, 20)
        Me.dtpDSActuala.TabIndex = 11
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.grpDetalii)
        Me.TabPage2.Controls.Add(Me.MonthCalendar1)
        Me.TabPage2.Controls.Add(Me.grpLegenda)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(433, 287)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Calendar proiect"
        '
        'grpDetalii
        '
        Me.grpDetalii.Controls.Add(Me.Label18)
        Me.grpDetalii.Controls.Add(Me.rbtLucratoare)
        Me.grpDetalii.Controls.Add(Me.rbtNelucratoare)
        Me.grpDetalii.Controls.Add(Me.txbXore)
        Me.grpDetalii.Controls.Add(Me.rbtxore)
        Me.grpDetalii.Location = New System.Drawing.Point(6, 196)
        Me.grpDetalii.Name = "grpDetalii"
        Me.grpDetalii.Size = New System.Drawing.Size(421, 46)
        Me.grpDetalii.TabIndex = 9
        Me.grpDetalii.TabStop = False
        Me.grpDetalii.Text = "Seteaza data selectata ca si:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(389, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(25, 13)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "ore."
        '
        'rbtLucratoare
        '
        Me.rbtLucratoare.AutoSize = True
        Me.rbtLucratoare.Location = New System.Drawing.Point(6, 19)
        Me.rbtLucratoare.Name = "rbtLucratoare"
        Me.rbtLucratoare.Size = New System.Drawing.Size(84, 17)
        Me.rbtLucratoare.TabIndex = 0
        Me.rbtLucratoare.TabStop = True
        Me.rbtLucratoare.Text = "Zi lucratoare"
        Me.rbtLucratoare.UseVisualStyleBackColor = True
        '
        'rbtNelucratoare
        '
        Me.rbtNelucratoare.AutoSize = True
        Me.rbtNelucratoare.Location = New System.Drawing.Point(127, 19)
        Me.rbtNelucratoare.Name = "rbtNelucratoare"
        Me.rbtNelucratoare.Size = New System.Drawing.Size(96, 17)
        Me.rbtNelucratoare.TabIndex = 1
        Me.rbtNelucratoare.TabStop = True
        Me.rbtNelucratoare.Text = "Zi nelucratoare"
        Me.rbtNelucratoare.UseVisualStyleBackColor = True
        '
        'txbXore
        '
        Me.txbXore.Enabled = False
        Me.txbXore.Location = New System.Drawing.Point(314, 18)
        Me.txbXore.MaxLength = 2
        Me.txbXore.Name = "txbXore"
        Me.txbXore.Size = New System.Drawing.Size(69, 20)
        Me.txbXore.TabIndex = 10
        Me.txbXore.Text = "8"
        '
        'rbtxore
        '
        Me.rbtxore.AutoSize = True
        Me.rbtxore.Location = New System.Drawing.Point(259, 19)
        Me.rbtxore.Name = "rbtxore"
        Me.rbtxore.Size = New System.Drawing.Size(49, 17)
        Me.rbtxore.TabIndex = 9
        Me.rbtxore.TabStop = True
        Me.rbtxore.Text = "Zi de"
        Me.rbtxore.UseVisualStyleBackColor = True
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.ActiveMonth.Month = 2
        Me.MonthCalendar1.ActiveMonth.Year = 2007
        Me.MonthCalendar1.Culture = New System.Globalization.CultureInfo("ro-RO")
        Me.MonthCalendar1.Footer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MonthCalendar1.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MonthCalendar1.Header.TextColor = System.Drawing.Color.White
        Me.MonthCalendar1.ImageList = Nothing
        Me.MonthCalendar1.Location = New System.Drawing.Point(6, 6)
        Me.MonthCalendar1.MaxDate = New Date(2017, 2, 12, 11, 56, 56, 328)
        Me.MonthCalendar1.MinDate = New Date(1997, 2, 12, 11, 56, 56, 328)
        Me.MonthCalendar1.Month.BackgroundImage = Nothing
        Me.MonthCalendar1.Month.DateFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MonthCalendar1.Month.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.SelectTrailingDates = False
        Me.MonthCalendar1.Size = New System.Drawing.Size(224, 184)
        Me.MonthCalendar1.TabIndex = 8
        Me.MonthCalendar1.Weekdays.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MonthCalendar1.Weeknumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        '
        'grpLegenda
        '
        Me.grpLegenda.Controls.Add(Me.btnOptiuni)
        Me.grpLegenda.Controls.Add(Me.Label7)
        Me.grpLegenda.Controls.Add(Me.Label10)
        Me.grpLegenda.Controls.Add(Me.Label14)
        Me.grpLegenda.Controls.Add(Me.Label15)
        Me.grpLegenda.Controls.Add(Me.Label16)
        Me.grpLegenda.Controls.Add(Me.Label17)
        Me.grpLegenda.Location = New System.Drawing.Point(236, 3)
        Me.grpLegenda.Name = "grpLegenda"
        Me.grpLegenda.Size = New System.Drawing.Size(191, 187)
        Me.grpLegenda.TabIndex = 3
        Me.grpLegenda.TabStop = False
        Me.grpLegenda.Text = "Legenda"
        '
        'btnOptiuni
        '
        Me.btnOptiuni.Location = New System.Drawing.Point(110, 158)
        Me.btnOptiuni.Name = "btnOptiuni"
        Me.btnOptiuni.Size = New System.Drawing.Size(75, 23)
        Me.btnOptiuni.TabIndex = 12
        Me.btnOptiuni.Text = "Optiuni..."
        Me.btnOptiuni.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(33, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Zi cu numar de ore specificat"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.RosyBrown
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(7, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 20)
        Me.Label10.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(7, 63)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 20)
        Me.Label14.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(33, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Zi nelucratoare"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightGray
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(7, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 20)
        Me.Label16.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(33, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Zi lucratoare"
        '
        'bgwProgres
        '
        Me.bgwProgres.WorkerReportsProgress = True
        Me.bgwProgres.WorkerSupportsCancellation = True
        '
        'frmProprietatiProiect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(457, 369)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(463, 401)
        Me.Name = "frmProprietatiProiect"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Proprietati proiect"
        Me.Panel3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.grpDetalii.ResumeLayout(False)
        Me.grpDetalii.PerformLayout()
        Me.grpLegenda.ResumeLayout(False)
        Me.grpLegenda.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents scheduleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents txtProiectant As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtExec As System.Windows.Forms.TextBox
    Friend WithEvents Contractant As System.Windows.Forms.Label
    Friend WithEvents txtBen As System.Windows.Forms.TextBox
    Friend WithEvents Beneficiar As System.Windows.Forms.Label
    Friend WithEvents dtpDataSfarsit As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpDataInceput As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtResurse As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSalvari As System.Windows.Forms.TextBox
    Friend WithEvents txtActivitati As System.Windows.Forms.TextBox
    Friend WithEvents dtpDIActuala As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDSActuala As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents grpLegenda As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MonthCalendar1 As Pabo.Calendar.MonthCalendar
    Friend WithEvents grpDetalii As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txbXore As System.Windows.Forms.TextBox
    Friend WithEvents rbtxore As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNelucratoare As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLucratoare As System.Windows.Forms.RadioButton
    Friend WithEvents btnOptiuni As System.Windows.Forms.Button
    Friend WithEvents bgwProgres As System.ComponentModel.BackgroundWorker
End Class
