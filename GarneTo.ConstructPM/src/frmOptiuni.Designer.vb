<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuni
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
        Me.tcOptiuni = New System.Windows.Forms.TabControl
        Me.tpGrafic = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.nudSalvare = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.nudZec = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkLandscape = New System.Windows.Forms.CheckBox
        Me.grbDimeniuni = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbGrosimeProcent = New System.Windows.Forms.ComboBox
        Me.cmbGrosimeA = New System.Windows.Forms.ComboBox
        Me.cmbGrosimeAB = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.grbCulori = New System.Windows.Forms.GroupBox
        Me.btnCulPH = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnCulFillGI = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnCulMargineSel = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnCulDC = New System.Windows.Forms.Button
        Me.btnCulAR = New System.Windows.Forms.Button
        Me.btnCulABR = New System.Windows.Forms.Button
        Me.btnCulProcent = New System.Windows.Forms.Button
        Me.btnCulA = New System.Windows.Forms.Button
        Me.btnCulAB = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpResurse = New System.Windows.Forms.TabPage
        Me.gbCalcul = New System.Windows.Forms.GroupBox
        Me.rbPretMin = New System.Windows.Forms.RadioButton
        Me.rbPretMax = New System.Windows.Forms.RadioButton
        Me.rbPretMediu = New System.Windows.Forms.RadioButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.cdCulori = New System.Windows.Forms.ColorDialog
        Me.btnCulAB1 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.btnCulAB2 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnCulAB3 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.tcOptiuni.SuspendLayout()
        Me.tpGrafic.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudSalvare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudZec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grbDimeniuni.SuspendLayout()
        Me.grbCulori.SuspendLayout()
        Me.tpResurse.SuspendLayout()
        Me.gbCalcul.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcOptiuni
        '
        Me.tcOptiuni.Controls.Add(Me.tpGrafic)
        Me.tcOptiuni.Controls.Add(Me.tpResurse)
        Me.tcOptiuni.Dock = System.Windows.Forms.DockStyle.Top
        Me.tcOptiuni.Location = New System.Drawing.Point(0, 0)
        Me.tcOptiuni.Name = "tcOptiuni"
        Me.tcOptiuni.SelectedIndex = 0
        Me.tcOptiuni.Size = New System.Drawing.Size(541, 323)
        Me.tcOptiuni.TabIndex = 0
        '
        'tpGrafic
        '
        Me.tpGrafic.BackColor = System.Drawing.SystemColors.Control
        Me.tpGrafic.Controls.Add(Me.GroupBox2)
        Me.tpGrafic.Controls.Add(Me.GroupBox1)
        Me.tpGrafic.Controls.Add(Me.grbDimeniuni)
        Me.tpGrafic.Controls.Add(Me.grbCulori)
        Me.tpGrafic.Location = New System.Drawing.Point(4, 22)
        Me.tpGrafic.Name = "tpGrafic"
        Me.tpGrafic.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGrafic.Size = New System.Drawing.Size(533, 297)
        Me.tpGrafic.TabIndex = 0
        Me.tpGrafic.Text = "Setari aplicatie"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudSalvare)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.nudZec)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(284, 174)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(242, 112)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Optiuni aplicatie"
        '
        'nudSalvare
        '
        Me.nudSalvare.Location = New System.Drawing.Point(139, 48)
        Me.nudSalvare.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudSalvare.Name = "nudSalvare"
        Me.nudSalvare.Size = New System.Drawing.Size(51, 20)
        Me.nudSalvare.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(193, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "minute."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(127, 13)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Salvare proiect la fiecare:"
        '
        'nudZec
        '
        Me.nudZec.Location = New System.Drawing.Point(139, 23)
        Me.nudZec.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudZec.Name = "nudZec"
        Me.nudZec.Size = New System.Drawing.Size(51, 20)
        Me.nudZec.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Numar zecimale preturi:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkLandscape)
        Me.GroupBox1.Location = New System.Drawing.Point(284, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 60)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Optiuni printare"
        '
        'chkLandscape
        '
        Me.chkLandscape.Location = New System.Drawing.Point(6, 19)
        Me.chkLandscape.Name = "chkLandscape"
        Me.chkLandscape.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkLandscape.Size = New System.Drawing.Size(230, 24)
        Me.chkLandscape.TabIndex = 0
        Me.chkLandscape.Text = "Printare in format landscape"
        Me.chkLandscape.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLandscape.UseVisualStyleBackColor = True
        '
        'grbDimeniuni
        '
        Me.grbDimeniuni.Controls.Add(Me.Label12)
        Me.grbDimeniuni.Controls.Add(Me.Label11)
        Me.grbDimeniuni.Controls.Add(Me.Label10)
        Me.grbDimeniuni.Controls.Add(Me.cmbGrosimeProcent)
        Me.grbDimeniuni.Controls.Add(Me.cmbGrosimeA)
        Me.grbDimeniuni.Controls.Add(Me.cmbGrosimeAB)
        Me.grbDimeniuni.Controls.Add(Me.Label9)
        Me.grbDimeniuni.Controls.Add(Me.Label8)
        Me.grbDimeniuni.Controls.Add(Me.Label7)
        Me.grbDimeniuni.Location = New System.Drawing.Point(284, 6)
        Me.grbDimeniuni.Name = "grbDimeniuni"
        Me.grbDimeniuni.Size = New System.Drawing.Size(242, 97)
        Me.grbDimeniuni.TabIndex = 1
        Me.grbDimeniuni.TabStop = False
        Me.grbDimeniuni.Text = "Alegere dimensiuni"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(221, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(221, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(221, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "%"
        '
        'cmbGrosimeProcent
        '
        Me.cmbGrosimeProcent.FormattingEnabled = True
        Me.cmbGrosimeProcent.Items.AddRange(New Object() {"25", "50"})
        Me.cmbGrosimeProcent.Location = New System.Drawing.Point(167, 69)
        Me.cmbGrosimeProcent.Name = "cmbGrosimeProcent"
        Me.cmbGrosimeProcent.Size = New System.Drawing.Size(51, 21)
        Me.cmbGrosimeProcent.TabIndex = 6
        '
        'cmbGrosimeA
        '
        Me.cmbGrosimeA.FormattingEnabled = True
        Me.cmbGrosimeA.Items.AddRange(New Object() {"25", "50", "75", "100"})
        Me.cmbGrosimeA.Location = New System.Drawing.Point(167, 43)
        Me.cmbGrosimeA.Name = "cmbGrosimeA"
        Me.cmbGrosimeA.Size = New System.Drawing.Size(51, 21)
        Me.cmbGrosimeA.TabIndex = 5
        '
        'cmbGrosimeAB
        '
        Me.cmbGrosimeAB.FormattingEnabled = True
        Me.cmbGrosimeAB.Items.AddRange(New Object() {"25", "50", "75", "100"})
        Me.cmbGrosimeAB.Location = New System.Drawing.Point(167, 17)
        Me.cmbGrosimeAB.Name = "cmbGrosimeAB"
        Me.cmbGrosimeAB.Size = New System.Drawing.Size(51, 21)
        Me.cmbGrosimeAB.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Grosime bara procent incheiat"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Grosime activitati"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Grosime activitati de baza"
        '
        'grbCulori
        '
        Me.grbCulori.Controls.Add(Me.btnCulAB3)
        Me.grbCulori.Controls.Add(Me.Label22)
        Me.grbCulori.Controls.Add(Me.btnCulAB2)
        Me.grbCulori.Controls.Add(Me.Label21)
        Me.grbCulori.Controls.Add(Me.btnCulAB1)
        Me.grbCulori.Controls.Add(Me.Label20)
        Me.grbCulori.Controls.Add(Me.btnCulPH)
        Me.grbCulori.Controls.Add(Me.Label17)
        Me.grbCulori.Controls.Add(Me.btnCulFillGI)
        Me.grbCulori.Controls.Add(Me.Label14)
        Me.grbCulori.Controls.Add(Me.btnCulMargineSel)
        Me.grbCulori.Controls.Add(Me.Label13)
        Me.grbCulori.Controls.Add(Me.btnCulDC)
        Me.grbCulori.Controls.Add(Me.btnCulAR)
        Me.grbCulori.Controls.Add(Me.btnCulABR)
        Me.grbCulori.Controls.Add(Me.btnCulProcent)
        Me.grbCulori.Controls.Add(Me.btnCulA)
        Me.grbCulori.Controls.Add(Me.btnCulAB)
        Me.grbCulori.Controls.Add(Me.Label6)
        Me.grbCulori.Controls.Add(Me.Label5)
        Me.grbCulori.Controls.Add(Me.Label4)
        Me.grbCulori.Controls.Add(Me.Label3)
        Me.grbCulori.Controls.Add(Me.Label2)
        Me.grbCulori.Controls.Add(Me.Label1)
        Me.grbCulori.Location = New System.Drawing.Point(8, 6)
        Me.grbCulori.Name = "grbCulori"
        Me.grbCulori.Size = New System.Drawing.Size(270, 280)
        Me.grbCulori.TabIndex = 0
        Me.grbCulori.TabStop = False
        Me.grbCulori.Text = "Alegere culori"
        '
        'btnCulPH
        '
        Me.btnCulPH.BackColor = System.Drawing.Color.Blue
        Me.btnCulPH.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulPH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulPH.Location = New System.Drawing.Point(188, 251)
        Me.btnCulPH.Name = "btnCulPH"
        Me.btnCulPH.Size = New System.Drawing.Size(75, 13)
        Me.btnCulPH.TabIndex = 17
        Me.btnCulPH.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(62, 251)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Culoare pietre de hotar:"
        '
        'btnCulFillGI
        '
        Me.btnCulFillGI.BackColor = System.Drawing.Color.Blue
        Me.btnCulFillGI.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulFillGI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulFillGI.Location = New System.Drawing.Point(188, 230)
        Me.btnCulFillGI.Name = "btnCulFillGI"
        Me.btnCulFillGI.Size = New System.Drawing.Size(75, 13)
        Me.btnCulFillGI.TabIndex = 15
        Me.btnCulFillGI.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(162, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Culoare umplere grafic incarcare:"
        '
        'btnCulMargineSel
        '
        Me.btnCulMargineSel.BackColor = System.Drawing.Color.Blue
        Me.btnCulMargineSel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulMargineSel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulMargineSel.Location = New System.Drawing.Point(189, 209)
        Me.btnCulMargineSel.Name = "btnCulMargineSel"
        Me.btnCulMargineSel.Size = New System.Drawing.Size(75, 13)
        Me.btnCulMargineSel.TabIndex = 13
        Me.btnCulMargineSel.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 209)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(174, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Culoare margine activitati selectate:"
        '
        'btnCulDC
        '
        Me.btnCulDC.BackColor = System.Drawing.Color.Blue
        Me.btnCulDC.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulDC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulDC.Location = New System.Drawing.Point(189, 188)
        Me.btnCulDC.Name = "btnCulDC"
        Me.btnCulDC.Size = New System.Drawing.Size(75, 13)
        Me.btnCulDC.TabIndex = 11
        Me.btnCulDC.UseVisualStyleBackColor = False
        '
        'btnCulAR
        '
        Me.btnCulAR.BackColor = System.Drawing.Color.Blue
        Me.btnCulAR.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulAR.Location = New System.Drawing.Point(189, 167)
        Me.btnCulAR.Name = "btnCulAR"
        Me.btnCulAR.Size = New System.Drawing.Size(75, 13)
        Me.btnCulAR.TabIndex = 10
        Me.btnCulAR.UseVisualStyleBackColor = False
        '
        'btnCulABR
        '
        Me.btnCulABR.BackColor = System.Drawing.Color.Blue
        Me.btnCulABR.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulABR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulABR.Location = New System.Drawing.Point(189, 146)
        Me.btnCulABR.Name = "btnCulABR"
        Me.btnCulABR.Size = New System.Drawing.Size(75, 13)
        Me.btnCulABR.TabIndex = 9
        Me.btnCulABR.UseVisualStyleBackColor = False
        '
        'btnCulProcent
        '
        Me.btnCulProcent.BackColor = System.Drawing.Color.Blue
        Me.btnCulProcent.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulProcent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulProcent.Location = New System.Drawing.Point(189, 125)
        Me.btnCulProcent.Name = "btnCulProcent"
        Me.btnCulProcent.Size = New System.Drawing.Size(75, 13)
        Me.btnCulProcent.TabIndex = 8
        Me.btnCulProcent.UseVisualStyleBackColor = False
        '
        'btnCulA
        '
        Me.btnCulA.BackColor = System.Drawing.Color.Blue
        Me.btnCulA.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulA.Location = New System.Drawing.Point(189, 104)
        Me.btnCulA.Name = "btnCulA"
        Me.btnCulA.Size = New System.Drawing.Size(75, 13)
        Me.btnCulA.TabIndex = 7
        Me.btnCulA.UseVisualStyleBackColor = False
        '
        'btnCulAB
        '
        Me.btnCulAB.BackColor = System.Drawing.Color.Blue
        Me.btnCulAB.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulAB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulAB.Location = New System.Drawing.Point(189, 20)
        Me.btnCulAB.Name = "btnCulAB"
        Me.btnCulAB.Size = New System.Drawing.Size(75, 13)
        Me.btnCulAB.TabIndex = 6
        Me.btnCulAB.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(82, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Culoare drum critic:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(50, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Culoare activitati referinta:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Culoare activitati de baza referinta:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Culoare bara procent incheiat:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(91, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Culoare activitati:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Culoare activitati de baza nivelul 1:"
        '
        'tpResurse
        '
        Me.tpResurse.BackColor = System.Drawing.SystemColors.Control
        Me.tpResurse.Controls.Add(Me.gbCalcul)
        Me.tpResurse.Location = New System.Drawing.Point(4, 22)
        Me.tpResurse.Name = "tpResurse"
        Me.tpResurse.Padding = New System.Windows.Forms.Padding(3)
        Me.tpResurse.Size = New System.Drawing.Size(533, 260)
        Me.tpResurse.TabIndex = 1
        Me.tpResurse.Text = "Resurse"
        '
        'gbCalcul
        '
        Me.gbCalcul.Controls.Add(Me.rbPretMin)
        Me.gbCalcul.Controls.Add(Me.rbPretMax)
        Me.gbCalcul.Controls.Add(Me.rbPretMediu)
        Me.gbCalcul.Controls.Add(Me.Label16)
        Me.gbCalcul.Location = New System.Drawing.Point(8, 6)
        Me.gbCalcul.Name = "gbCalcul"
        Me.gbCalcul.Size = New System.Drawing.Size(517, 232)
        Me.gbCalcul.TabIndex = 0
        Me.gbCalcul.TabStop = False
        Me.gbCalcul.Text = "Calcul pret"
        '
        'rbPretMin
        '
        Me.rbPretMin.AutoSize = True
        Me.rbPretMin.Location = New System.Drawing.Point(26, 107)
        Me.rbPretMin.Name = "rbPretMin"
        Me.rbPretMin.Size = New System.Drawing.Size(73, 17)
        Me.rbPretMin.TabIndex = 3
        Me.rbPretMin.TabStop = True
        Me.rbPretMin.Text = "Pret minim"
        Me.rbPretMin.UseVisualStyleBackColor = True
        '
        'rbPretMax
        '
        Me.rbPretMax.AutoSize = True
        Me.rbPretMax.Location = New System.Drawing.Point(26, 84)
        Me.rbPretMax.Name = "rbPretMax"
        Me.rbPretMax.Size = New System.Drawing.Size(76, 17)
        Me.rbPretMax.TabIndex = 2
        Me.rbPretMax.TabStop = True
        Me.rbPretMax.Text = "Pret maxim"
        Me.rbPretMax.UseVisualStyleBackColor = True
        '
        'rbPretMediu
        '
        Me.rbPretMediu.AutoSize = True
        Me.rbPretMediu.Location = New System.Drawing.Point(26, 61)
        Me.rbPretMediu.Name = "rbPretMediu"
        Me.rbPretMediu.Size = New System.Drawing.Size(75, 17)
        Me.rbPretMediu.TabIndex = 1
        Me.rbPretMediu.TabStop = True
        Me.rbPretMediu.Text = "Pret mediu"
        Me.rbPretMediu.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(23, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(351, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Alegeti modul de calcul al pretului resurselor dupa comasare:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(460, 328)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(379, 328)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCulAB1
        '
        Me.btnCulAB1.BackColor = System.Drawing.Color.Blue
        Me.btnCulAB1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulAB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulAB1.Location = New System.Drawing.Point(189, 41)
        Me.btnCulAB1.Name = "btnCulAB1"
        Me.btnCulAB1.Size = New System.Drawing.Size(75, 13)
        Me.btnCulAB1.TabIndex = 19
        Me.btnCulAB1.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(171, 13)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "Culoare activitati de baza nivelul 2:"
        '
        'btnCulAB2
        '
        Me.btnCulAB2.BackColor = System.Drawing.Color.Blue
        Me.btnCulAB2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulAB2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulAB2.Location = New System.Drawing.Point(189, 62)
        Me.btnCulAB2.Name = "btnCulAB2"
        Me.btnCulAB2.Size = New System.Drawing.Size(75, 13)
        Me.btnCulAB2.TabIndex = 21
        Me.btnCulAB2.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(171, 13)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "Culoare activitati de baza nivelul 3:"
        '
        'btnCulAB3
        '
        Me.btnCulAB3.BackColor = System.Drawing.Color.Blue
        Me.btnCulAB3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCulAB3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCulAB3.Location = New System.Drawing.Point(189, 83)
        Me.btnCulAB3.Name = "btnCulAB3"
        Me.btnCulAB3.Size = New System.Drawing.Size(75, 13)
        Me.btnCulAB3.TabIndex = 23
        Me.btnCulAB3.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 83)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(171, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Culoare activitati de baza nivelul 4:"
        '
        'frmOptiuni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(541, 359)
        Me.Controls.Add(Me.tcOptiuni)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptiuni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Optiuni"
        Me.tcOptiuni.ResumeLayout(False)
        Me.tpGrafic.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudSalvare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudZec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.grbDimeniuni.ResumeLayout(False)
        Me.grbDimeniuni.PerformLayout()
        Me.grbCulori.ResumeLayout(False)
        Me.grbCulori.PerformLayout()
        Me.tpResurse.ResumeLayout(False)
        Me.gbCalcul.ResumeLayout(False)
        Me.gbCalcul.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcOptiuni As System.Windows.Forms.TabControl
    Friend WithEvents tpGrafic As System.Windows.Forms.TabPage
    Friend WithEvents grbDimeniuni As System.Windows.Forms.GroupBox
    Friend WithEvents grbCulori As System.Windows.Forms.GroupBox
    Friend WithEvents cdCulori As System.Windows.Forms.ColorDialog
    Friend WithEvents btnCulAB As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCulDC As System.Windows.Forms.Button
    Friend WithEvents btnCulAR As System.Windows.Forms.Button
    Friend WithEvents btnCulABR As System.Windows.Forms.Button
    Friend WithEvents btnCulProcent As System.Windows.Forms.Button
    Friend WithEvents btnCulA As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cmbGrosimeProcent As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGrosimeA As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGrosimeAB As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnCulMargineSel As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkLandscape As System.Windows.Forms.CheckBox
    Friend WithEvents btnCulFillGI As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents nudZec As System.Windows.Forms.NumericUpDown
    Friend WithEvents tpResurse As System.Windows.Forms.TabPage
    Friend WithEvents gbCalcul As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents rbPretMin As System.Windows.Forms.RadioButton
    Friend WithEvents rbPretMax As System.Windows.Forms.RadioButton
    Friend WithEvents rbPretMediu As System.Windows.Forms.RadioButton
    Friend WithEvents btnCulPH As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents nudSalvare As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCulAB1 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnCulAB3 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnCulAB2 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
