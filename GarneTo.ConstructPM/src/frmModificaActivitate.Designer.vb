Partial Class frmModificaActivitate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tbcModificActivitate = New System.Windows.Forms.TabControl
        Me.tbpInformatiiGeneraleActivitate = New System.Windows.Forms.TabPage
        Me.cbDataFixa = New System.Windows.Forms.CheckBox
        Me.cbMilestone = New System.Windows.Forms.CheckBox
        Me.cmbTipCalcul = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlIII = New System.Windows.Forms.Panel
        Me.pnlII = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.cbI = New System.Windows.Forms.CheckBox
        Me.cbEchipe = New System.Windows.Forms.CheckBox
        Me.cbMunc = New System.Windows.Forms.CheckBox
        Me.pnlI = New System.Windows.Forms.Panel
        Me.cbDS = New System.Windows.Forms.CheckBox
        Me.cbDI = New System.Windows.Forms.CheckBox
        Me.cbProc = New System.Windows.Forms.CheckBox
        Me.cbDurata = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbAleg = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dudProcent = New System.Windows.Forms.NumericUpDown
        Me.dtpDataInceput = New System.Windows.Forms.DateTimePicker
        Me.dudDurata = New System.Windows.Forms.NumericUpDown
        Me.dtpDataSfarsit = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbMan = New System.Windows.Forms.CheckBox
        Me.cbDI1 = New System.Windows.Forms.CheckBox
        Me.cbProc1 = New System.Windows.Forms.CheckBox
        Me.cmbAleg2 = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.tbRezultat = New System.Windows.Forms.TextBox
        Me.bGet = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.dudProcentII = New System.Windows.Forms.NumericUpDown
        Me.dtpDataInceputII = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtIndice = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtTotalManopera = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtEchipe = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtEchipa = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cbI1 = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cbEchipe1 = New System.Windows.Forms.CheckBox
        Me.txtEchipaI = New System.Windows.Forms.TextBox
        Me.txtEchipeI = New System.Windows.Forms.TextBox
        Me.txtTotalManoperaI = New System.Windows.Forms.TextBox
        Me.cmbAleg1 = New System.Windows.Forms.ComboBox
        Me.txtIndiceI = New System.Windows.Forms.TextBox
        Me.tbRezultat1 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.bGet1 = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cbDI2 = New System.Windows.Forms.CheckBox
        Me.cbProc2 = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.dudProcentIII = New System.Windows.Forms.NumericUpDown
        Me.dtpDataInceputIII = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.tbpPrecedenta = New System.Windows.Forms.TabPage
        Me.dtgPrecedenta = New GarneTo.Utilitare.DataGridViewExport
        Me.dtcIDPrecedenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcdenumireActivitate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtctipPrecedenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcIntarziere = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctmPrecedenta = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmAtasezActivitate = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmModificPrecedenta = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmStergActivitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tbpResurse = New System.Windows.Forms.TabPage
        Me.saveButton = New System.Windows.Forms.Button
        Me.valTextBox = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.dtgResurse = New GarneTo.Utilitare.DataGridViewExport
        Me.dtcCod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcDenumireResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcTipResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcCantitateResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcPret = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctmResusa = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaug = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAtasez = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSterg = New System.Windows.Forms.ToolStripMenuItem
        Me.tbpCampuri = New System.Windows.Forms.TabPage
        Me.dgvCampuri = New GarneTo.Utilitare.DataGridViewExport
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbtData = New System.Windows.Forms.RadioButton
        Me.rbtNumeric = New System.Windows.Forms.RadioButton
        Me.rbtText = New System.Windows.Forms.RadioButton
        Me.tbcNote = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbFont = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbLeft = New System.Windows.Forms.ToolStripButton
        Me.tsbCenter = New System.Windows.Forms.ToolStripButton
        Me.tsbRight = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbBullet = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.txtNote = New System.Windows.Forms.RichTextBox
        Me.txtDenumireActivitate = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.tbNrAct = New System.Windows.Forms.TextBox
        Me.cbMultipla = New System.Windows.Forms.CheckBox
        Me.cbOpen = New System.Windows.Forms.CheckBox
        Me.btnInainte = New System.Windows.Forms.Button
        Me.btnInapoi = New System.Windows.Forms.Button
        Me.btnSalveaza = New System.Windows.Forms.Button
        Me.btnRenunta = New System.Windows.Forms.Button
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.bgwSalvare = New System.ComponentModel.BackgroundWorker
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.tbcModificActivitate.SuspendLayout()
        Me.tbpInformatiiGeneraleActivitate.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlIII.SuspendLayout()
        Me.pnlII.SuspendLayout()
        Me.pnlI.SuspendLayout()
        CType(Me.dudProcent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dudDurata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dudProcentII, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.dudProcentIII, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpPrecedenta.SuspendLayout()
        CType(Me.dtgPrecedenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmPrecedenta.SuspendLayout()
        Me.tbpResurse.SuspendLayout()
        CType(Me.dtgResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmResusa.SuspendLayout()
        Me.tbpCampuri.SuspendLayout()
        CType(Me.dgvCampuri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tbcNote.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcModificActivitate
        '
        Me.tbcModificActivitate.Controls.Add(Me.tbpInformatiiGeneraleActivitate)
        Me.tbcModificActivitate.Controls.Add(Me.tbpPrecedenta)
        Me.tbcModificActivitate.Controls.Add(Me.tbpResurse)
        Me.tbcModificActivitate.Controls.Add(Me.tbpCampuri)
        Me.tbcModificActivitate.Controls.Add(Me.tbcNote)
        Me.tbcModificActivitate.Location = New System.Drawing.Point(8, 68)
        Me.tbcModificActivitate.Name = "tbcModificActivitate"
        Me.tbcModificActivitate.SelectedIndex = 0
        Me.tbcModificActivitate.Size = New System.Drawing.Size(563, 263)
        Me.tbcModificActivitate.TabIndex = 1
        '
        'tbpInformatiiGeneraleActivitate
        '
        Me.tbpInformatiiGeneraleActivitate.BackColor = System.Drawing.SystemColors.Control
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDataFixa)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbMilestone)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cmbTipCalcul)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label9)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.GroupBox1)
        Me.tbpInformatiiGeneraleActivitate.Location = New System.Drawing.Point(4, 22)
        Me.tbpInformatiiGeneraleActivitate.Name = "tbpInformatiiGeneraleActivitate"
        Me.tbpInformatiiGeneraleActivitate.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpInformatiiGeneraleActivitate.Size = New System.Drawing.Size(555, 237)
        Me.tbpInformatiiGeneraleActivitate.TabIndex = 0
        Me.tbpInformatiiGeneraleActivitate.Text = "Calcul Durata"
        '
        'cbDataFixa
        '
        Me.cbDataFixa.AutoSize = True
        Me.cbDataFixa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDataFixa.Location = New System.Drawing.Point(340, 23)
        Me.cbDataFixa.Name = "cbDataFixa"
        Me.cbDataFixa.Size = New System.Drawing.Size(77, 17)
        Me.cbDataFixa.TabIndex = 17
        Me.cbDataFixa.Text = "Data fixa"
        Me.cbDataFixa.UseVisualStyleBackColor = True
        '
        'cbMilestone
        '
        Me.cbMilestone.AutoSize = True
        Me.cbMilestone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMilestone.Location = New System.Drawing.Point(340, 4)
        Me.cbMilestone.Name = "cbMilestone"
        Me.cbMilestone.Size = New System.Drawing.Size(209, 17)
        Me.cbMilestone.TabIndex = 16
        Me.cbMilestone.Text = "Marcheaza ca punct intermediar"
        Me.cbMilestone.UseVisualStyleBackColor = True
        '
        'cmbTipCalcul
        '
        Me.cmbTipCalcul.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipCalcul.FormattingEnabled = True
        Me.cmbTipCalcul.Items.AddRange(New Object() {"Manual", "Automat din parametri ", "Automat din resurse"})
        Me.cmbTipCalcul.Location = New System.Drawing.Point(128, 9)
        Me.cmbTipCalcul.Name = "cmbTipCalcul"
        Me.cmbTipCalcul.Size = New System.Drawing.Size(177, 21)
        Me.cmbTipCalcul.TabIndex = 15
        Me.cmbTipCalcul.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Configurare durata:"
        Me.Label9.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.pnlII)
        Me.GroupBox1.Controls.Add(Me.pnlI)
        Me.GroupBox1.Controls.Add(Me.pnlIII)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(541, 195)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Proprietati "
        '
        'pnlIII
        '
        Me.pnlIII.Controls.Add(Me.Panel3)
        Me.pnlIII.Controls.Add(Me.cbDI2)
        Me.pnlIII.Controls.Add(Me.cbProc2)
        Me.pnlIII.Controls.Add(Me.Label18)
        Me.pnlIII.Controls.Add(Me.Label19)
        Me.pnlIII.Controls.Add(Me.dudProcentIII)
        Me.pnlIII.Controls.Add(Me.dtpDataInceputIII)
        Me.pnlIII.Controls.Add(Me.Label20)
        Me.pnlIII.Location = New System.Drawing.Point(0, 14)
        Me.pnlIII.Name = "pnlIII"
        Me.pnlIII.Size = New System.Drawing.Size(535, 172)
        Me.pnlIII.TabIndex = 48
        Me.pnlIII.Visible = False
        '
        'pnlII
        '
        Me.pnlII.Controls.Add(Me.btnRefresh)
        Me.pnlII.Controls.Add(Me.Label31)
        Me.pnlII.Controls.Add(Me.cbI)
        Me.pnlII.Controls.Add(Me.cbEchipe)
        Me.pnlII.Controls.Add(Me.cbMunc)
        Me.pnlII.Controls.Add(Me.cbMan)
        Me.pnlII.Controls.Add(Me.cbDI1)
        Me.pnlII.Controls.Add(Me.cbProc1)
        Me.pnlII.Controls.Add(Me.cmbAleg2)
        Me.pnlII.Controls.Add(Me.Label27)
        Me.pnlII.Controls.Add(Me.tbRezultat)
        Me.pnlII.Controls.Add(Me.bGet)
        Me.pnlII.Controls.Add(Me.Label26)
        Me.pnlII.Controls.Add(Me.Label21)
        Me.pnlII.Controls.Add(Me.Label12)
        Me.pnlII.Controls.Add(Me.Label14)
        Me.pnlII.Controls.Add(Me.dudProcentII)
        Me.pnlII.Controls.Add(Me.dtpDataInceputII)
        Me.pnlII.Controls.Add(Me.Label10)
        Me.pnlII.Controls.Add(Me.Label7)
        Me.pnlII.Controls.Add(Me.txtIndice)
        Me.pnlII.Controls.Add(Me.Label15)
        Me.pnlII.Controls.Add(Me.txtTotalManopera)
        Me.pnlII.Controls.Add(Me.Label17)
        Me.pnlII.Controls.Add(Me.txtEchipe)
        Me.pnlII.Controls.Add(Me.Label16)
        Me.pnlII.Controls.Add(Me.txtEchipa)
        Me.pnlII.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlII.Location = New System.Drawing.Point(3, 16)
        Me.pnlII.Name = "pnlII"
        Me.pnlII.Size = New System.Drawing.Size(535, 176)
        Me.pnlII.TabIndex = 33
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(404, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(0, 13)
        Me.Label31.TabIndex = 70
        '
        'cbI
        '
        Me.cbI.AutoSize = True
        Me.cbI.Location = New System.Drawing.Point(189, 104)
        Me.cbI.Name = "cbI"
        Me.cbI.Size = New System.Drawing.Size(15, 14)
        Me.cbI.TabIndex = 69
        Me.cbI.UseVisualStyleBackColor = True
        Me.cbI.Visible = False
        '
        'cbEchipe
        '
        Me.cbEchipe.AutoSize = True
        Me.cbEchipe.Location = New System.Drawing.Point(99, 104)
        Me.cbEchipe.Name = "cbEchipe"
        Me.cbEchipe.Size = New System.Drawing.Size(15, 14)
        Me.cbEchipe.TabIndex = 68
        Me.cbEchipe.UseVisualStyleBackColor = True
        Me.cbEchipe.Visible = False
        '
        'cbMunc
        '
        Me.cbMunc.AutoSize = True
        Me.cbMunc.Location = New System.Drawing.Point(6, 105)
        Me.cbMunc.Name = "cbMunc"
        Me.cbMunc.Size = New System.Drawing.Size(15, 14)
        Me.cbMunc.TabIndex = 67
        Me.cbMunc.UseVisualStyleBackColor = True
        Me.cbMunc.Visible = False
        '
        'pnlI
        '
        Me.pnlI.Controls.Add(Me.cbDS)
        Me.pnlI.Controls.Add(Me.cbDI)
        Me.pnlI.Controls.Add(Me.cbProc)
        Me.pnlI.Controls.Add(Me.cbDurata)
        Me.pnlI.Controls.Add(Me.Label8)
        Me.pnlI.Controls.Add(Me.cmbAleg)
        Me.pnlI.Controls.Add(Me.Label2)
        Me.pnlI.Controls.Add(Me.Label4)
        Me.pnlI.Controls.Add(Me.Label3)
        Me.pnlI.Controls.Add(Me.Label11)
        Me.pnlI.Controls.Add(Me.Label1)
        Me.pnlI.Controls.Add(Me.dudProcent)
        Me.pnlI.Controls.Add(Me.dtpDataInceput)
        Me.pnlI.Controls.Add(Me.dudDurata)
        Me.pnlI.Controls.Add(Me.dtpDataSfarsit)
        Me.pnlI.Controls.Add(Me.Label5)
        Me.pnlI.Controls.Add(Me.Label6)
        Me.pnlI.Location = New System.Drawing.Point(0, 0)
        Me.pnlI.Name = "pnlI"
        Me.pnlI.Size = New System.Drawing.Size(535, 127)
        Me.pnlI.TabIndex = 34
        Me.pnlI.Visible = False
        '
        'cbDS
        '
        Me.cbDS.AutoSize = True
        Me.cbDS.Location = New System.Drawing.Point(276, 71)
        Me.cbDS.Name = "cbDS"
        Me.cbDS.Size = New System.Drawing.Size(15, 14)
        Me.cbDS.TabIndex = 54
        Me.cbDS.UseVisualStyleBackColor = True
        Me.cbDS.Visible = False
        '
        'cbDI
        '
        Me.cbDI.AutoSize = True
        Me.cbDI.Location = New System.Drawing.Point(9, 71)
        Me.cbDI.Name = "cbDI"
        Me.cbDI.Size = New System.Drawing.Size(15, 14)
        Me.cbDI.TabIndex = 53
        Me.cbDI.UseVisualStyleBackColor = True
        Me.cbDI.Visible = False
        '
        'cbProc
        '
        Me.cbProc.AutoSize = True
        Me.cbProc.Location = New System.Drawing.Point(9, 35)
        Me.cbProc.Name = "cbProc"
        Me.cbProc.Size = New System.Drawing.Size(15, 14)
        Me.cbProc.TabIndex = 52
        Me.cbProc.UseVisualStyleBackColor = True
        Me.cbProc.Visible = False
        '
        'cbDurata
        '
        Me.cbDurata.AutoSize = True
        Me.cbDurata.Location = New System.Drawing.Point(48, 10)
        Me.cbDurata.Name = "cbDurata"
        Me.cbDurata.Size = New System.Drawing.Size(15, 14)
        Me.cbDurata.TabIndex = 51
        Me.cbDurata.UseVisualStyleBackColor = True
        Me.cbDurata.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(266, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 13)
        Me.Label8.TabIndex = 49
        '
        'cmbAleg
        '
        Me.cmbAleg.BackColor = System.Drawing.SystemColors.Control
        Me.cmbAleg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAleg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAleg.FormattingEnabled = True
        Me.cmbAleg.Items.AddRange(New Object() {"zile", "ore"})
        Me.cmbAleg.Location = New System.Drawing.Point(185, 7)
        Me.cmbAleg.Name = "cmbAleg"
        Me.cmbAleg.Size = New System.Drawing.Size(73, 21)
        Me.cmbAleg.TabIndex = 34
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(64, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Durata:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Procent realizat:"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(3, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(529, 2)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Label3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(187, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "%"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(3, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(529, 2)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Label1"
        '
        'dudProcent
        '
        Me.dudProcent.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dudProcent.Location = New System.Drawing.Point(109, 33)
        Me.dudProcent.Name = "dudProcent"
        Me.dudProcent.Size = New System.Drawing.Size(72, 20)
        Me.dudProcent.TabIndex = 19
        Me.dudProcent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.dudProcent.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dtpDataInceput
        '
        Me.dtpDataInceput.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataInceput.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataInceput.Location = New System.Drawing.Point(102, 67)
        Me.dtpDataInceput.Name = "dtpDataInceput"
        Me.dtpDataInceput.Size = New System.Drawing.Size(164, 20)
        Me.dtpDataInceput.TabIndex = 11
        '
        'dudDurata
        '
        Me.dudDurata.Location = New System.Drawing.Point(109, 7)
        Me.dudDurata.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.dudDurata.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dudDurata.Name = "dudDurata"
        Me.dudDurata.Size = New System.Drawing.Size(72, 20)
        Me.dudDurata.TabIndex = 18
        Me.dudDurata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.dudDurata.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dtpDataSfarsit
        '
        Me.dtpDataSfarsit.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataSfarsit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataSfarsit.Location = New System.Drawing.Point(360, 67)
        Me.dtpDataSfarsit.Name = "dtpDataSfarsit"
        Me.dtpDataSfarsit.Size = New System.Drawing.Size(164, 20)
        Me.dtpDataSfarsit.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Data inceput:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(291, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Data sfarsit:"
        '
        'cbMan
        '
        Me.cbMan.AutoSize = True
        Me.cbMan.Location = New System.Drawing.Point(6, 61)
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(15, 14)
        Me.cbMan.TabIndex = 66
        Me.cbMan.UseVisualStyleBackColor = True
        Me.cbMan.Visible = False
        '
        'cbDI1
        '
        Me.cbDI1.AutoSize = True
        Me.cbDI1.Location = New System.Drawing.Point(6, 11)
        Me.cbDI1.Name = "cbDI1"
        Me.cbDI1.Size = New System.Drawing.Size(15, 14)
        Me.cbDI1.TabIndex = 65
        Me.cbDI1.UseVisualStyleBackColor = True
        Me.cbDI1.Visible = False
        '
        'cbProc1
        '
        Me.cbProc1.AutoSize = True
        Me.cbProc1.Location = New System.Drawing.Point(255, 11)
        Me.cbProc1.Name = "cbProc1"
        Me.cbProc1.Size = New System.Drawing.Size(15, 14)
        Me.cbProc1.TabIndex = 64
        Me.cbProc1.UseVisualStyleBackColor = True
        Me.cbProc1.Visible = False
        '
        'cmbAleg2
        '
        Me.cmbAleg2.BackColor = System.Drawing.SystemColors.Control
        Me.cmbAleg2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAleg2.Enabled = False
        Me.cmbAleg2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAleg2.FormattingEnabled = True
        Me.cmbAleg2.Items.AddRange(New Object() {"zile", "ore"})
        Me.cmbAleg2.Location = New System.Drawing.Point(407, 100)
        Me.cmbAleg2.Name = "cmbAleg2"
        Me.cmbAleg2.Size = New System.Drawing.Size(73, 21)
        Me.cmbAleg2.TabIndex = 62
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(26, 78)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(240, 14)
        Me.Label27.TabIndex = 52
        Me.Label27.Text = "---------------------------------------------------"
        '
        'tbRezultat
        '
        Me.tbRezultat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRezultat.Location = New System.Drawing.Point(317, 101)
        Me.tbRezultat.Name = "tbRezultat"
        Me.tbRezultat.ReadOnly = True
        Me.tbRezultat.Size = New System.Drawing.Size(84, 20)
        Me.tbRezultat.TabIndex = 51
        '
        'bGet
        '
        Me.bGet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bGet.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bGet.Location = New System.Drawing.Point(273, 99)
        Me.bGet.Name = "bGet"
        Me.bGet.Size = New System.Drawing.Size(38, 23)
        Me.bGet.TabIndex = 50
        Me.bGet.Text = "="
        Me.bGet.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(167, 101)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 23)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "X"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(73, 100)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 23)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "X"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(270, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Procent realizat:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(434, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 13)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "%"
        '
        'dudProcentII
        '
        Me.dudProcentII.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dudProcentII.Location = New System.Drawing.Point(356, 9)
        Me.dudProcentII.Name = "dudProcentII"
        Me.dudProcentII.Size = New System.Drawing.Size(72, 20)
        Me.dudProcentII.TabIndex = 47
        Me.dudProcentII.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpDataInceputII
        '
        Me.dtpDataInceputII.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataInceputII.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataInceputII.Location = New System.Drawing.Point(101, 8)
        Me.dtpDataInceputII.Name = "dtpDataInceputII"
        Me.dtpDataInceputII.Size = New System.Drawing.Size(93, 20)
        Me.dtpDataInceputII.TabIndex = 44
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(24, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "Data inceput:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(201, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 30)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Indice de randament:"
        '
        'txtIndice
        '
        Me.txtIndice.Location = New System.Drawing.Point(207, 101)
        Me.txtIndice.MaxLength = 6
        Me.txtIndice.Name = "txtIndice"
        Me.txtIndice.Size = New System.Drawing.Size(55, 20)
        Me.txtIndice.TabIndex = 39
        Me.txtIndice.Text = "1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(24, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(149, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Total ore manopera necesare:"
        '
        'txtTotalManopera
        '
        Me.txtTotalManopera.Location = New System.Drawing.Point(27, 58)
        Me.txtTotalManopera.MaxLength = 6
        Me.txtTotalManopera.Name = "txtTotalManopera"
        Me.txtTotalManopera.Size = New System.Drawing.Size(235, 20)
        Me.txtTotalManopera.TabIndex = 35
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(111, 124)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 45)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Numar de echipe utilizate:"
        '
        'txtEchipe
        '
        Me.txtEchipe.Location = New System.Drawing.Point(120, 101)
        Me.txtEchipe.MaxLength = 6
        Me.txtEchipe.Name = "txtEchipe"
        Me.txtEchipe.Size = New System.Drawing.Size(44, 20)
        Me.txtEchipe.TabIndex = 37
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(24, 124)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 45)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Numar de muncitori in echipa:"
        '
        'txtEchipa
        '
        Me.txtEchipa.Location = New System.Drawing.Point(27, 101)
        Me.txtEchipa.MaxLength = 6
        Me.txtEchipa.Name = "txtEchipa"
        Me.txtEchipa.Size = New System.Drawing.Size(45, 20)
        Me.txtEchipa.TabIndex = 33
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.cbI1)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.cbEchipe1)
        Me.Panel3.Controls.Add(Me.txtEchipaI)
        Me.Panel3.Controls.Add(Me.txtEchipeI)
        Me.Panel3.Controls.Add(Me.txtTotalManoperaI)
        Me.Panel3.Controls.Add(Me.cmbAleg1)
        Me.Panel3.Controls.Add(Me.txtIndiceI)
        Me.Panel3.Controls.Add(Me.tbRezultat1)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.bGet1)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Location = New System.Drawing.Point(14, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(516, 132)
        Me.Panel3.TabIndex = 35
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(390, 72)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(0, 13)
        Me.Label33.TabIndex = 72
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(244, 60)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(0, 13)
        Me.Label32.TabIndex = 71
        '
        'cbI1
        '
        Me.cbI1.AutoSize = True
        Me.cbI1.Location = New System.Drawing.Point(175, 66)
        Me.cbI1.Name = "cbI1"
        Me.cbI1.Size = New System.Drawing.Size(15, 14)
        Me.cbI1.TabIndex = 68
        Me.cbI1.UseVisualStyleBackColor = True
        Me.cbI1.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(149, 13)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Total ore manopera necesare:"
        '
        'cbEchipe1
        '
        Me.cbEchipe1.AutoSize = True
        Me.cbEchipe1.Location = New System.Drawing.Point(87, 65)
        Me.cbEchipe1.Name = "cbEchipe1"
        Me.cbEchipe1.Size = New System.Drawing.Size(15, 14)
        Me.cbEchipe1.TabIndex = 67
        Me.cbEchipe1.UseVisualStyleBackColor = True
        Me.cbEchipe1.Visible = False
        '
        'txtEchipaI
        '
        Me.txtEchipaI.Location = New System.Drawing.Point(13, 62)
        Me.txtEchipaI.Name = "txtEchipaI"
        Me.txtEchipaI.ReadOnly = True
        Me.txtEchipaI.Size = New System.Drawing.Size(45, 20)
        Me.txtEchipaI.TabIndex = 33
        '
        'txtEchipeI
        '
        Me.txtEchipeI.Location = New System.Drawing.Point(106, 62)
        Me.txtEchipeI.MaxLength = 6
        Me.txtEchipeI.Name = "txtEchipeI"
        Me.txtEchipeI.Size = New System.Drawing.Size(44, 20)
        Me.txtEchipeI.TabIndex = 37
        '
        'txtTotalManoperaI
        '
        Me.txtTotalManoperaI.Location = New System.Drawing.Point(13, 17)
        Me.txtTotalManoperaI.Name = "txtTotalManoperaI"
        Me.txtTotalManoperaI.ReadOnly = True
        Me.txtTotalManoperaI.Size = New System.Drawing.Size(235, 20)
        Me.txtTotalManoperaI.TabIndex = 35
        '
        'cmbAleg1
        '
        Me.cmbAleg1.BackColor = System.Drawing.SystemColors.Control
        Me.cmbAleg1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAleg1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAleg1.FormattingEnabled = True
        Me.cmbAleg1.Items.AddRange(New Object() {"zile", "ore"})
        Me.cmbAleg1.Location = New System.Drawing.Point(393, 41)
        Me.cmbAleg1.Name = "cmbAleg1"
        Me.cmbAleg1.Size = New System.Drawing.Size(73, 21)
        Me.cmbAleg1.TabIndex = 61
        '
        'txtIndiceI
        '
        Me.txtIndiceI.Location = New System.Drawing.Point(193, 62)
        Me.txtIndiceI.MaxLength = 6
        Me.txtIndiceI.Name = "txtIndiceI"
        Me.txtIndiceI.Size = New System.Drawing.Size(58, 20)
        Me.txtIndiceI.TabIndex = 39
        Me.txtIndiceI.Text = "1"
        '
        'tbRezultat1
        '
        Me.tbRezultat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRezultat1.Location = New System.Drawing.Point(303, 41)
        Me.tbRezultat1.Name = "tbRezultat1"
        Me.tbRezultat1.ReadOnly = True
        Me.tbRezultat1.Size = New System.Drawing.Size(84, 20)
        Me.tbRezultat1.TabIndex = 60
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(16, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(240, 14)
        Me.Label28.TabIndex = 53
        Me.Label28.Text = "---------------------------------------------------"
        '
        'bGet1
        '
        Me.bGet1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bGet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bGet1.Location = New System.Drawing.Point(259, 39)
        Me.bGet1.Name = "bGet1"
        Me.bGet1.Size = New System.Drawing.Size(38, 23)
        Me.bGet1.TabIndex = 59
        Me.bGet1.Text = "="
        Me.bGet1.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(64, 61)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(22, 23)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "X"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(190, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 30)
        Me.Label22.TabIndex = 58
        Me.Label22.Text = "Indice de randament:"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(152, 62)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 23)
        Me.Label30.TabIndex = 55
        Me.Label30.Text = "X"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(103, 84)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 43)
        Me.Label24.TabIndex = 57
        Me.Label24.Text = "Numar de echipe utilizate:"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(11, 84)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 45)
        Me.Label25.TabIndex = 56
        Me.Label25.Text = "Numar de muncitori in echipa:"
        '
        'cbDI2
        '
        Me.cbDI2.AutoSize = True
        Me.cbDI2.Location = New System.Drawing.Point(6, 12)
        Me.cbDI2.Name = "cbDI2"
        Me.cbDI2.Size = New System.Drawing.Size(15, 14)
        Me.cbDI2.TabIndex = 64
        Me.cbDI2.UseVisualStyleBackColor = True
        Me.cbDI2.Visible = False
        '
        'cbProc2
        '
        Me.cbProc2.AutoSize = True
        Me.cbProc2.Location = New System.Drawing.Point(255, 12)
        Me.cbProc2.Name = "cbProc2"
        Me.cbProc2.Size = New System.Drawing.Size(15, 14)
        Me.cbProc2.TabIndex = 63
        Me.cbProc2.UseVisualStyleBackColor = True
        Me.cbProc2.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(272, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(83, 13)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "Procent realizat:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(436, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "%"
        '
        'dudProcentIII
        '
        Me.dudProcentIII.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dudProcentIII.Location = New System.Drawing.Point(358, 9)
        Me.dudProcentIII.Name = "dudProcentIII"
        Me.dudProcentIII.Size = New System.Drawing.Size(72, 20)
        Me.dudProcentIII.TabIndex = 47
        Me.dudProcentIII.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpDataInceputIII
        '
        Me.dtpDataInceputIII.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataInceputIII.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataInceputIII.Location = New System.Drawing.Point(101, 8)
        Me.dtpDataInceputIII.Name = "dtpDataInceputIII"
        Me.dtpDataInceputIII.Size = New System.Drawing.Size(93, 20)
        Me.dtpDataInceputIII.TabIndex = 44
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(24, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 13)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Data inceput:"
        '
        'tbpPrecedenta
        '
        Me.tbpPrecedenta.BackColor = System.Drawing.SystemColors.Control
        Me.tbpPrecedenta.Controls.Add(Me.dtgPrecedenta)
        Me.tbpPrecedenta.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrecedenta.Name = "tbpPrecedenta"
        Me.tbpPrecedenta.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPrecedenta.Size = New System.Drawing.Size(555, 237)
        Me.tbpPrecedenta.TabIndex = 1
        Me.tbpPrecedenta.Text = "Precedenta"
        '
        'dtgPrecedenta
        '
        Me.dtgPrecedenta.AllowUserToAddRows = False
        Me.dtgPrecedenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dtgPrecedenta.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dtgPrecedenta.BackgroundColor = System.Drawing.Color.White
        Me.dtgPrecedenta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dtgPrecedenta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgPrecedenta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtcIDPrecedenta, Me.dtcdenumireActivitate, Me.dtctipPrecedenta, Me.dtcIntarziere})
        Me.dtgPrecedenta.ContextMenuStrip = Me.ctmPrecedenta
        Me.dtgPrecedenta.Location = New System.Drawing.Point(8, 6)
        Me.dtgPrecedenta.Name = "dtgPrecedenta"
        Me.dtgPrecedenta.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgPrecedenta.Size = New System.Drawing.Size(541, 228)
        Me.dtgPrecedenta.TabIndex = 12
        '
        'dtcIDPrecedenta
        '
        Me.dtcIDPrecedenta.HeaderText = "ID"
        Me.dtcIDPrecedenta.Name = "dtcIDPrecedenta"
        '
        'dtcdenumireActivitate
        '
        Me.dtcdenumireActivitate.HeaderText = "Denumire Activitate"
        Me.dtcdenumireActivitate.Name = "dtcdenumireActivitate"
        Me.dtcdenumireActivitate.ReadOnly = True
        '
        'dtctipPrecedenta
        '
        Me.dtctipPrecedenta.HeaderText = "Tip Precedenta"
        Me.dtctipPrecedenta.Name = "dtctipPrecedenta"
        Me.dtctipPrecedenta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dtcIntarziere
        '
        Me.dtcIntarziere.HeaderText = "Intarziere"
        Me.dtcIntarziere.Name = "dtcIntarziere"
        '
        'ctmPrecedenta
        '
        Me.ctmPrecedenta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmAtasezActivitate, Me.ctmModificPrecedenta, Me.ToolStripSeparator5, Me.ctmStergActivitate})
        Me.ctmPrecedenta.Name = "ctmResusa"
        Me.ctmPrecedenta.Size = New System.Drawing.Size(204, 76)
        '
        'ctmAtasezActivitate
        '
        Me.ctmAtasezActivitate.Name = "ctmAtasezActivitate"
        Me.ctmAtasezActivitate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ctmAtasezActivitate.Size = New System.Drawing.Size(203, 22)
        Me.ctmAtasezActivitate.Text = "Atasez Activitate"
        '
        'ctmModificPrecedenta
        '
        Me.ctmModificPrecedenta.Name = "ctmModificPrecedenta"
        Me.ctmModificPrecedenta.Size = New System.Drawing.Size(203, 22)
        Me.ctmModificPrecedenta.Text = "Modific Precedenta"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(200, 6)
        '
        'ctmStergActivitate
        '
        Me.ctmStergActivitate.Name = "ctmStergActivitate"
        Me.ctmStergActivitate.Size = New System.Drawing.Size(203, 22)
        Me.ctmStergActivitate.Text = "Sterg Activitate"
        '
        'tbpResurse
        '
        Me.tbpResurse.BackColor = System.Drawing.SystemColors.Control
        Me.tbpResurse.Controls.Add(Me.saveButton)
        Me.tbpResurse.Controls.Add(Me.valTextBox)
        Me.tbpResurse.Controls.Add(Me.Label13)
        Me.tbpResurse.Controls.Add(Me.dtgResurse)
        Me.tbpResurse.Location = New System.Drawing.Point(4, 22)
        Me.tbpResurse.Name = "tbpResurse"
        Me.tbpResurse.Padding = New System.Windows.Forms.Padding(5)
        Me.tbpResurse.Size = New System.Drawing.Size(555, 237)
        Me.tbpResurse.TabIndex = 2
        Me.tbpResurse.Text = "Resurse"
        '
        'saveButton
        '
        Me.saveButton.BackgroundImage = Global.GarneTo.ConstructPM.My.Resources.Resources.save1
        Me.saveButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.saveButton.Enabled = False
        Me.saveButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.saveButton.Location = New System.Drawing.Point(8, 1)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.Size = New System.Drawing.Size(44, 20)
        Me.saveButton.TabIndex = 22
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'valTextBox
        '
        Me.valTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.valTextBox.Location = New System.Drawing.Point(51, 1)
        Me.valTextBox.Name = "valTextBox"
        Me.valTextBox.ReadOnly = True
        Me.valTextBox.Size = New System.Drawing.Size(496, 20)
        Me.valTextBox.TabIndex = 21
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(563, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "zile"
        '
        'dtgResurse
        '
        Me.dtgResurse.AllowUserToAddRows = False
        Me.dtgResurse.AllowUserToDeleteRows = False
        Me.dtgResurse.AllowUserToResizeRows = False
        Me.dtgResurse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dtgResurse.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dtgResurse.BackgroundColor = System.Drawing.Color.White
        Me.dtgResurse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dtgResurse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgResurse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtcCod, Me.dtcDenumireResursa, Me.dtcTipResursa, Me.dtcCantitateResursa, Me.dtcPret, Me.dtcUM})
        Me.dtgResurse.ContextMenuStrip = Me.ctmResusa
        Me.dtgResurse.Location = New System.Drawing.Point(9, 19)
        Me.dtgResurse.Name = "dtgResurse"
        Me.dtgResurse.ReadOnly = True
        Me.dtgResurse.RowHeadersVisible = False
        Me.dtgResurse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dtgResurse.Size = New System.Drawing.Size(537, 213)
        Me.dtgResurse.TabIndex = 1
        '
        'dtcCod
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcCod.DefaultCellStyle = DataGridViewCellStyle1
        Me.dtcCod.HeaderText = "Cod"
        Me.dtcCod.Name = "dtcCod"
        Me.dtcCod.ReadOnly = True
        '
        'dtcDenumireResursa
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcDenumireResursa.DefaultCellStyle = DataGridViewCellStyle2
        Me.dtcDenumireResursa.HeaderText = "Denumire"
        Me.dtcDenumireResursa.Name = "dtcDenumireResursa"
        Me.dtcDenumireResursa.ReadOnly = True
        '
        'dtcTipResursa
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcTipResursa.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtcTipResursa.HeaderText = "Tip"
        Me.dtcTipResursa.Name = "dtcTipResursa"
        Me.dtcTipResursa.ReadOnly = True
        '
        'dtcCantitateResursa
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcCantitateResursa.DefaultCellStyle = DataGridViewCellStyle4
        Me.dtcCantitateResursa.HeaderText = "Cantitate"
        Me.dtcCantitateResursa.Name = "dtcCantitateResursa"
        Me.dtcCantitateResursa.ReadOnly = True
        '
        'dtcPret
        '
        Me.dtcPret.HeaderText = "Pret"
        Me.dtcPret.Name = "dtcPret"
        Me.dtcPret.ReadOnly = True
        '
        'dtcUM
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcUM.DefaultCellStyle = DataGridViewCellStyle5
        Me.dtcUM.HeaderText = "UM"
        Me.dtcUM.Name = "dtcUM"
        Me.dtcUM.ReadOnly = True
        '
        'ctmResusa
        '
        Me.ctmResusa.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaug, Me.tsmiAtasez, Me.ToolStripSeparator4, Me.tsmiSterg})
        Me.ctmResusa.Name = "ctmResusa"
        Me.ctmResusa.Size = New System.Drawing.Size(228, 76)
        '
        'tsmiAdaug
        '
        Me.tsmiAdaug.Name = "tsmiAdaug"
        Me.tsmiAdaug.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmiAdaug.Size = New System.Drawing.Size(227, 22)
        Me.tsmiAdaug.Text = "Adauga resursa noua"
        Me.tsmiAdaug.Visible = False
        '
        'tsmiAtasez
        '
        Me.tsmiAtasez.Name = "tsmiAtasez"
        Me.tsmiAtasez.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmiAtasez.Size = New System.Drawing.Size(227, 22)
        Me.tsmiAtasez.Text = "Ataseaza resursa"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(224, 6)
        '
        'tsmiSterg
        '
        Me.tsmiSterg.Name = "tsmiSterg"
        Me.tsmiSterg.ShortcutKeyDisplayString = "Del"
        Me.tsmiSterg.Size = New System.Drawing.Size(227, 22)
        Me.tsmiSterg.Text = "Sterg resursa"
        '
        'tbpCampuri
        '
        Me.tbpCampuri.BackColor = System.Drawing.SystemColors.Control
        Me.tbpCampuri.Controls.Add(Me.dgvCampuri)
        Me.tbpCampuri.Controls.Add(Me.Panel2)
        Me.tbpCampuri.Location = New System.Drawing.Point(4, 22)
        Me.tbpCampuri.Name = "tbpCampuri"
        Me.tbpCampuri.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCampuri.Size = New System.Drawing.Size(555, 237)
        Me.tbpCampuri.TabIndex = 3
        Me.tbpCampuri.Text = "Campuri "
        '
        'dgvCampuri
        '
        Me.dgvCampuri.AllowUserToAddRows = False
        Me.dgvCampuri.AllowUserToDeleteRows = False
        Me.dgvCampuri.AllowUserToOrderColumns = True
        Me.dgvCampuri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvCampuri.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvCampuri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvCampuri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCampuri.Location = New System.Drawing.Point(6, 34)
        Me.dgvCampuri.Name = "dgvCampuri"
        Me.dgvCampuri.Size = New System.Drawing.Size(543, 197)
        Me.dgvCampuri.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbtData)
        Me.Panel2.Controls.Add(Me.rbtNumeric)
        Me.Panel2.Controls.Add(Me.rbtText)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(549, 24)
        Me.Panel2.TabIndex = 0
        '
        'rbtData
        '
        Me.rbtData.AutoSize = True
        Me.rbtData.Location = New System.Drawing.Point(210, 4)
        Me.rbtData.Name = "rbtData"
        Me.rbtData.Size = New System.Drawing.Size(116, 17)
        Me.rbtData.TabIndex = 2
        Me.rbtData.TabStop = True
        Me.rbtData.Text = "Campuri de tip data"
        Me.rbtData.UseVisualStyleBackColor = True
        '
        'rbtNumeric
        '
        Me.rbtNumeric.AutoSize = True
        Me.rbtNumeric.Location = New System.Drawing.Point(95, 4)
        Me.rbtNumeric.Name = "rbtNumeric"
        Me.rbtNumeric.Size = New System.Drawing.Size(109, 17)
        Me.rbtNumeric.TabIndex = 1
        Me.rbtNumeric.TabStop = True
        Me.rbtNumeric.Text = "Campuri numerice"
        Me.rbtNumeric.UseVisualStyleBackColor = True
        '
        'rbtText
        '
        Me.rbtText.AutoSize = True
        Me.rbtText.Location = New System.Drawing.Point(6, 4)
        Me.rbtText.Name = "rbtText"
        Me.rbtText.Size = New System.Drawing.Size(83, 17)
        Me.rbtText.TabIndex = 0
        Me.rbtText.TabStop = True
        Me.rbtText.Text = "Campuri text"
        Me.rbtText.UseVisualStyleBackColor = True
        '
        'tbcNote
        '
        Me.tbcNote.BackColor = System.Drawing.SystemColors.Control
        Me.tbcNote.Controls.Add(Me.GroupBox2)
        Me.tbcNote.Location = New System.Drawing.Point(4, 22)
        Me.tbcNote.Name = "tbcNote"
        Me.tbcNote.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcNote.Size = New System.Drawing.Size(555, 237)
        Me.tbcNote.TabIndex = 4
        Me.tbcNote.Text = "Note"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ToolStrip1)
        Me.GroupBox2.Controls.Add(Me.txtNote)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(541, 225)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Note"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFont, Me.ToolStripSeparator1, Me.tsbLeft, Me.tsbCenter, Me.tsbRight, Me.ToolStripSeparator2, Me.tsbBullet, Me.ToolStripSeparator3, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(535, 25)
        Me.ToolStrip1.TabIndex = 19
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbFont
        '
        Me.tsbFont.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFont.Image = Global.GarneTo.ConstructPM.My.Resources.Resources.preferences_desktop_font
        Me.tsbFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFont.Name = "tsbFont"
        Me.tsbFont.Size = New System.Drawing.Size(23, 22)
        Me.tsbFont.ToolTipText = "Font"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbLeft
        '
        Me.tsbLeft.Checked = True
        Me.tsbLeft.CheckOnClick = True
        Me.tsbLeft.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLeft.Image = Global.GarneTo.ConstructPM.My.Resources.Resources.format_justify_left
        Me.tsbLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLeft.Name = "tsbLeft"
        Me.tsbLeft.Size = New System.Drawing.Size(23, 22)
        Me.tsbLeft.Text = "ToolStripButton2"
        Me.tsbLeft.ToolTipText = "Aliniere la stanga"
        '
        'tsbCenter
        '
        Me.tsbCenter.CheckOnClick = True
        Me.tsbCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCenter.Image = Global.GarneTo.ConstructPM.My.Resources.Resources.format_justify_center
        Me.tsbCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCenter.Name = "tsbCenter"
        Me.tsbCenter.Size = New System.Drawing.Size(23, 22)
        Me.tsbCenter.Text = "ToolStripButton3"
        Me.tsbCenter.ToolTipText = "Aliniere la centru"
        '
        'tsbRight
        '
        Me.tsbRight.CheckOnClick = True
        Me.tsbRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRight.Image = Global.GarneTo.ConstructPM.My.Resources.Resources.format_justify_right
        Me.tsbRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRight.Name = "tsbRight"
        Me.tsbRight.Size = New System.Drawing.Size(23, 22)
        Me.tsbRight.Text = "ToolStripButton4"
        Me.tsbRight.ToolTipText = "Aliniere la dreapta"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbBullet
        '
        Me.tsbBullet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBullet.Image = Global.GarneTo.ConstructPM.My.Resources.Resources.format_indent_more
        Me.tsbBullet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBullet.Name = "tsbBullet"
        Me.tsbBullet.Size = New System.Drawing.Size(23, 22)
        Me.tsbBullet.Text = "ToolStripButton5"
        Me.tsbBullet.ToolTipText = "Lista cu puncte"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = Global.GarneTo.ConstructPM.My.Resources.Resources.folder_visiting
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Inserare imagine"
        '
        'txtNote
        '
        Me.txtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNote.Location = New System.Drawing.Point(6, 44)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtNote.Size = New System.Drawing.Size(529, 175)
        Me.txtNote.TabIndex = 18
        Me.txtNote.Text = ""
        '
        'txtDenumireActivitate
        '
        Me.txtDenumireActivitate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumireActivitate.BackColor = System.Drawing.SystemColors.Info
        Me.txtDenumireActivitate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenumireActivitate.Location = New System.Drawing.Point(12, 19)
        Me.txtDenumireActivitate.Name = "txtDenumireActivitate"
        Me.txtDenumireActivitate.Size = New System.Drawing.Size(541, 21)
        Me.txtDenumireActivitate.TabIndex = 0
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.tbNrAct)
        Me.Panel1.Controls.Add(Me.cbMultipla)
        Me.Panel1.Controls.Add(Me.cbOpen)
        Me.Panel1.Controls.Add(Me.btnInainte)
        Me.Panel1.Controls.Add(Me.btnInapoi)
        Me.Panel1.Controls.Add(Me.btnSalveaza)
        Me.Panel1.Controls.Add(Me.btnRenunta)
        Me.Panel1.Location = New System.Drawing.Point(5, 333)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(566, 34)
        Me.Panel1.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(354, 11)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(49, 13)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "activitati."
        Me.Label34.Visible = False
        '
        'tbNrAct
        '
        Me.tbNrAct.Enabled = False
        Me.tbNrAct.Location = New System.Drawing.Point(310, 8)
        Me.tbNrAct.MaxLength = 2
        Me.tbNrAct.Name = "tbNrAct"
        Me.tbNrAct.Size = New System.Drawing.Size(38, 20)
        Me.tbNrAct.TabIndex = 19
        Me.tbNrAct.Visible = False
        '
        'cbMultipla
        '
        Me.cbMultipla.AutoSize = True
        Me.cbMultipla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMultipla.Location = New System.Drawing.Point(202, 10)
        Me.cbMultipla.Name = "cbMultipla"
        Me.cbMultipla.Size = New System.Drawing.Size(113, 17)
        Me.cbMultipla.TabIndex = 18
        Me.cbMultipla.Text = "Adaugare multipla:"
        Me.cbMultipla.UseVisualStyleBackColor = True
        Me.cbMultipla.Visible = False
        '
        'cbOpen
        '
        Me.cbOpen.AutoSize = True
        Me.cbOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOpen.Location = New System.Drawing.Point(88, 10)
        Me.cbOpen.Name = "cbOpen"
        Me.cbOpen.Size = New System.Drawing.Size(114, 17)
        Me.cbOpen.TabIndex = 17
        Me.cbOpen.Text = "Adaugare repetata"
        Me.cbOpen.UseVisualStyleBackColor = True
        '
        'btnInainte
        '
        Me.btnInainte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInainte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInainte.Location = New System.Drawing.Point(47, 6)
        Me.btnInainte.Name = "btnInainte"
        Me.btnInainte.Size = New System.Drawing.Size(36, 23)
        Me.btnInainte.TabIndex = 16
        Me.btnInainte.Text = " >>"
        Me.btnInainte.UseVisualStyleBackColor = True
        '
        'btnInapoi
        '
        Me.btnInapoi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInapoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInapoi.Location = New System.Drawing.Point(9, 6)
        Me.btnInapoi.Name = "btnInapoi"
        Me.btnInapoi.Size = New System.Drawing.Size(36, 23)
        Me.btnInapoi.TabIndex = 15
        Me.btnInapoi.Text = "<<"
        Me.btnInapoi.UseVisualStyleBackColor = True
        '
        'btnSalveaza
        '
        Me.btnSalveaza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalveaza.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSalveaza.Location = New System.Drawing.Point(361, 6)
        Me.btnSalveaza.Name = "btnSalveaza"
        Me.btnSalveaza.Size = New System.Drawing.Size(97, 23)
        Me.btnSalveaza.TabIndex = 13
        Me.btnSalveaza.Text = "OK"
        Me.btnSalveaza.UseVisualStyleBackColor = True
        '
        'btnRenunta
        '
        Me.btnRenunta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(464, 6)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(98, 23)
        Me.btnRenunta.TabIndex = 14
        Me.btnRenunta.Text = "Cancel"
        Me.btnRenunta.UseVisualStyleBackColor = True
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.RestoreDirectory = True
        Me.OpenFileDialog.Title = "Alegeti poza"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtDenumireActivitate)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(563, 48)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Denumire activitate"
        '
        'bgwSalvare
        '
        Me.bgwSalvare.WorkerReportsProgress = True
        Me.bgwSalvare.WorkerSupportsCancellation = True
        '
        'btnRefresh
        '
        Me.btnRefresh.BackgroundImage = Global.GarneTo.ConstructPM.My.Resources.Resources.view_refresh
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh.Location = New System.Drawing.Point(273, 52)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(32, 31)
        Me.btnRefresh.TabIndex = 71
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmModificaActivitate
        '
        Me.AcceptButton = Me.btnSalveaza
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(575, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.tbcModificActivitate)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(581, 403)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(581, 396)
        Me.Name = "frmModificaActivitate"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proprietati Activitate"
        Me.tbcModificActivitate.ResumeLayout(False)
        Me.tbpInformatiiGeneraleActivitate.ResumeLayout(False)
        Me.tbpInformatiiGeneraleActivitate.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlIII.ResumeLayout(False)
        Me.pnlIII.PerformLayout()
        Me.pnlII.ResumeLayout(False)
        Me.pnlII.PerformLayout()
        Me.pnlI.ResumeLayout(False)
        Me.pnlI.PerformLayout()
        CType(Me.dudProcent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dudDurata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dudProcentII, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dudProcentIII, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpPrecedenta.ResumeLayout(False)
        CType(Me.dtgPrecedenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmPrecedenta.ResumeLayout(False)
        Me.tbpResurse.ResumeLayout(False)
        Me.tbpResurse.PerformLayout()
        CType(Me.dtgResurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmResusa.ResumeLayout(False)
        Me.tbpCampuri.ResumeLayout(False)
        CType(Me.dgvCampuri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tbcNote.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
