Partial Class frmModificaActivitate_2011
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        Me.tbcModificActivitate = New System.Windows.Forms.TabControl
        Me.tbpInformatiiGeneraleActivitate = New System.Windows.Forms.TabPage
        Me.lblUM = New System.Windows.Forms.Label
        Me.cbUM = New System.Windows.Forms.CheckBox
        Me.txtUM = New System.Windows.Forms.TextBox
        Me.lblCantitate = New System.Windows.Forms.Label
        Me.cbCantitate = New System.Windows.Forms.CheckBox
        Me.txtCantitate = New System.Windows.Forms.TextBox
        Me.cbMunc = New System.Windows.Forms.CheckBox
        Me.cbMan = New System.Windows.Forms.CheckBox
        Me.cbDS = New System.Windows.Forms.CheckBox
        Me.dtpDataSfarsit = New System.Windows.Forms.DateTimePicker
        Me.lblDataSfarsit = New System.Windows.Forms.Label
        Me.lblDurata = New System.Windows.Forms.Label
        Me.btnGetNumarMuncitoriNecesar = New System.Windows.Forms.Button
        Me.cbDurata = New System.Windows.Forms.CheckBox
        Me.btnGetNecesarManopera = New System.Windows.Forms.Button
        Me.lblOreLucru = New System.Windows.Forms.Label
        Me.cbDI = New System.Windows.Forms.CheckBox
        Me.cbProc = New System.Windows.Forms.CheckBox
        Me.cmbAleg = New System.Windows.Forms.ComboBox
        Me.txtDurata = New System.Windows.Forms.TextBox
        Me.btnGetDurata = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.dudProcent = New System.Windows.Forms.NumericUpDown
        Me.dtpDataInceput = New System.Windows.Forms.DateTimePicker
        Me.lblDataInceput = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtTotalOreManoperaNecesare = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtNumarMuncitoriNecesar = New System.Windows.Forms.TextBox
        Me.cbDataFixa = New System.Windows.Forms.CheckBox
        Me.cbMilestone = New System.Windows.Forms.CheckBox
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
        Me.grpDenumireActivitate = New System.Windows.Forms.GroupBox
        Me.bgwSalvare = New System.ComponentModel.BackgroundWorker
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tbcModificActivitate.SuspendLayout()
        Me.tbpInformatiiGeneraleActivitate.SuspendLayout()
        CType(Me.dudProcent, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grpDenumireActivitate.SuspendLayout()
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
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblUM)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbUM)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtUM)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblCantitate)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbCantitate)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtCantitate)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbMunc)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbMan)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDS)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.dtpDataSfarsit)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblDataSfarsit)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblDurata)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.btnGetNumarMuncitoriNecesar)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDurata)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.btnGetNecesarManopera)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblOreLucru)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDI)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbProc)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cmbAleg)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtDurata)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.btnGetDurata)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label12)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label14)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.dudProcent)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.dtpDataInceput)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblDataInceput)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label15)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtTotalOreManoperaNecesare)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label16)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtNumarMuncitoriNecesar)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDataFixa)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbMilestone)
        Me.tbpInformatiiGeneraleActivitate.Location = New System.Drawing.Point(4, 22)
        Me.tbpInformatiiGeneraleActivitate.Name = "tbpInformatiiGeneraleActivitate"
        Me.tbpInformatiiGeneraleActivitate.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpInformatiiGeneraleActivitate.Size = New System.Drawing.Size(555, 237)
        Me.tbpInformatiiGeneraleActivitate.TabIndex = 0
        Me.tbpInformatiiGeneraleActivitate.Text = "Calcul Durata"
        '
        'lblUM
        '
        Me.lblUM.AutoSize = True
        Me.lblUM.Location = New System.Drawing.Point(36, 189)
        Me.lblUM.Name = "lblUM"
        Me.lblUM.Size = New System.Drawing.Size(24, 13)
        Me.lblUM.TabIndex = 115
        Me.lblUM.Text = "UM"
        '
        'cbUM
        '
        Me.cbUM.AutoSize = True
        Me.cbUM.Location = New System.Drawing.Point(15, 189)
        Me.cbUM.Name = "cbUM"
        Me.cbUM.Size = New System.Drawing.Size(15, 14)
        Me.cbUM.TabIndex = 114
        Me.cbUM.UseVisualStyleBackColor = True
        Me.cbUM.Visible = False
        '
        'txtUM
        '
        Me.txtUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUM.Location = New System.Drawing.Point(100, 186)
        Me.txtUM.Name = "txtUM"
        Me.txtUM.Size = New System.Drawing.Size(84, 20)
        Me.txtUM.TabIndex = 113
        '
        'lblCantitate
        '
        Me.lblCantitate.AutoSize = True
        Me.lblCantitate.Location = New System.Drawing.Point(36, 163)
        Me.lblCantitate.Name = "lblCantitate"
        Me.lblCantitate.Size = New System.Drawing.Size(49, 13)
        Me.lblCantitate.TabIndex = 112
        Me.lblCantitate.Text = "Cantitate"
        '
        'cbCantitate
        '
        Me.cbCantitate.AutoSize = True
        Me.cbCantitate.Location = New System.Drawing.Point(15, 163)
        Me.cbCantitate.Name = "cbCantitate"
        Me.cbCantitate.Size = New System.Drawing.Size(15, 14)
        Me.cbCantitate.TabIndex = 111
        Me.cbCantitate.UseVisualStyleBackColor = True
        Me.cbCantitate.Visible = False
        '
        'txtCantitate
        '
        Me.txtCantitate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantitate.Location = New System.Drawing.Point(100, 160)
        Me.txtCantitate.Name = "txtCantitate"
        Me.txtCantitate.Size = New System.Drawing.Size(84, 20)
        Me.txtCantitate.TabIndex = 110
        '
        'cbMunc
        '
        Me.cbMunc.AutoSize = True
        Me.cbMunc.Location = New System.Drawing.Point(333, 146)
        Me.cbMunc.Name = "cbMunc"
        Me.cbMunc.Size = New System.Drawing.Size(15, 14)
        Me.cbMunc.TabIndex = 109
        Me.cbMunc.UseVisualStyleBackColor = True
        Me.cbMunc.Visible = False
        '
        'cbMan
        '
        Me.cbMan.AutoSize = True
        Me.cbMan.Location = New System.Drawing.Point(333, 43)
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(15, 14)
        Me.cbMan.TabIndex = 108
        Me.cbMan.UseVisualStyleBackColor = True
        Me.cbMan.Visible = False
        '
        'cbDS
        '
        Me.cbDS.AutoSize = True
        Me.cbDS.Location = New System.Drawing.Point(15, 68)
        Me.cbDS.Name = "cbDS"
        Me.cbDS.Size = New System.Drawing.Size(15, 14)
        Me.cbDS.TabIndex = 107
        Me.cbDS.UseVisualStyleBackColor = True
        Me.cbDS.Visible = False
        '
        'dtpDataSfarsit
        '
        Me.dtpDataSfarsit.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataSfarsit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataSfarsit.Location = New System.Drawing.Point(113, 65)
        Me.dtpDataSfarsit.Name = "dtpDataSfarsit"
        Me.dtpDataSfarsit.Size = New System.Drawing.Size(93, 20)
        Me.dtpDataSfarsit.TabIndex = 106
        '
        'lblDataSfarsit
        '
        Me.lblDataSfarsit.AutoSize = True
        Me.lblDataSfarsit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDataSfarsit.Location = New System.Drawing.Point(36, 68)
        Me.lblDataSfarsit.Name = "lblDataSfarsit"
        Me.lblDataSfarsit.Size = New System.Drawing.Size(63, 13)
        Me.lblDataSfarsit.TabIndex = 105
        Me.lblDataSfarsit.Text = "Data sfarsit:"
        '
        'lblDurata
        '
        Me.lblDurata.AutoSize = True
        Me.lblDurata.Location = New System.Drawing.Point(351, 63)
        Me.lblDurata.Name = "lblDurata"
        Me.lblDurata.Size = New System.Drawing.Size(39, 13)
        Me.lblDurata.TabIndex = 104
        Me.lblDurata.Text = "Durata"
        '
        'btnGetNumarMuncitoriNecesar
        '
        Me.btnGetNumarMuncitoriNecesar.BackgroundImage = My.Resources.Resources.view_refresh
        Me.btnGetNumarMuncitoriNecesar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGetNumarMuncitoriNecesar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetNumarMuncitoriNecesar.Location = New System.Drawing.Point(289, 136)
        Me.btnGetNumarMuncitoriNecesar.Name = "btnGetNumarMuncitoriNecesar"
        Me.btnGetNumarMuncitoriNecesar.Size = New System.Drawing.Size(32, 31)
        Me.btnGetNumarMuncitoriNecesar.TabIndex = 103
        Me.btnGetNumarMuncitoriNecesar.UseVisualStyleBackColor = True
        '
        'cbDurata
        '
        Me.cbDurata.AutoSize = True
        Me.cbDurata.Location = New System.Drawing.Point(333, 82)
        Me.cbDurata.Name = "cbDurata"
        Me.cbDurata.Size = New System.Drawing.Size(15, 14)
        Me.cbDurata.TabIndex = 102
        Me.cbDurata.UseVisualStyleBackColor = True
        Me.cbDurata.Visible = False
        '
        'btnGetNecesarManopera
        '
        Me.btnGetNecesarManopera.BackgroundImage = My.Resources.Resources.view_refresh
        Me.btnGetNecesarManopera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGetNecesarManopera.Location = New System.Drawing.Point(289, 34)
        Me.btnGetNecesarManopera.Name = "btnGetNecesarManopera"
        Me.btnGetNecesarManopera.Size = New System.Drawing.Size(32, 31)
        Me.btnGetNecesarManopera.TabIndex = 98
        Me.btnGetNecesarManopera.UseVisualStyleBackColor = True
        '
        'lblOreLucru
        '
        Me.lblOreLucru.AutoSize = True
        Me.lblOreLucru.Location = New System.Drawing.Point(351, 102)
        Me.lblOreLucru.Name = "lblOreLucru"
        Me.lblOreLucru.Size = New System.Drawing.Size(0, 13)
        Me.lblOreLucru.TabIndex = 97
        '
        'cbDI
        '
        Me.cbDI.AutoSize = True
        Me.cbDI.Location = New System.Drawing.Point(15, 43)
        Me.cbDI.Name = "cbDI"
        Me.cbDI.Size = New System.Drawing.Size(15, 14)
        Me.cbDI.TabIndex = 92
        Me.cbDI.UseVisualStyleBackColor = True
        Me.cbDI.Visible = False
        '
        'cbProc
        '
        Me.cbProc.AutoSize = True
        Me.cbProc.Location = New System.Drawing.Point(15, 93)
        Me.cbProc.Name = "cbProc"
        Me.cbProc.Size = New System.Drawing.Size(15, 14)
        Me.cbProc.TabIndex = 91
        Me.cbProc.UseVisualStyleBackColor = True
        Me.cbProc.Visible = False
        '
        'cmbAleg
        '
        Me.cmbAleg.BackColor = System.Drawing.SystemColors.Control
        Me.cmbAleg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAleg.Enabled = False
        Me.cmbAleg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAleg.FormattingEnabled = True
        Me.cmbAleg.Items.AddRange(New Object() {"zile", "ore"})
        Me.cmbAleg.Location = New System.Drawing.Point(444, 79)
        Me.cmbAleg.Name = "cmbAleg"
        Me.cmbAleg.Size = New System.Drawing.Size(73, 21)
        Me.cmbAleg.TabIndex = 90
        '
        'txtDurata
        '
        Me.txtDurata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurata.Location = New System.Drawing.Point(354, 79)
        Me.txtDurata.Name = "txtDurata"
        Me.txtDurata.Size = New System.Drawing.Size(84, 20)
        Me.txtDurata.TabIndex = 88
        '
        'btnGetDurata
        '
        Me.btnGetDurata.BackgroundImage = My.Resources.Resources.view_refresh
        Me.btnGetDurata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGetDurata.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetDurata.Location = New System.Drawing.Point(289, 72)
        Me.btnGetDurata.Name = "btnGetDurata"
        Me.btnGetDurata.Size = New System.Drawing.Size(32, 31)
        Me.btnGetDurata.TabIndex = 87
        Me.btnGetDurata.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(36, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 82
        Me.Label12.Text = "Procent realizat:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(203, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 13)
        Me.Label14.TabIndex = 83
        Me.Label14.Text = "%"
        '
        'dudProcent
        '
        Me.dudProcent.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dudProcent.Location = New System.Drawing.Point(125, 91)
        Me.dudProcent.Name = "dudProcent"
        Me.dudProcent.Size = New System.Drawing.Size(72, 20)
        Me.dudProcent.TabIndex = 84
        Me.dudProcent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpDataInceput
        '
        Me.dtpDataInceput.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataInceput.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataInceput.Location = New System.Drawing.Point(113, 39)
        Me.dtpDataInceput.Name = "dtpDataInceput"
        Me.dtpDataInceput.Size = New System.Drawing.Size(93, 20)
        Me.dtpDataInceput.TabIndex = 81
        '
        'lblDataInceput
        '
        Me.lblDataInceput.AutoSize = True
        Me.lblDataInceput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDataInceput.Location = New System.Drawing.Point(36, 43)
        Me.lblDataInceput.Name = "lblDataInceput"
        Me.lblDataInceput.Size = New System.Drawing.Size(71, 13)
        Me.lblDataInceput.TabIndex = 80
        Me.lblDataInceput.Text = "Data inceput:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(351, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(149, 13)
        Me.Label15.TabIndex = 75
        Me.Label15.Text = "Total ore manopera necesare:"
        '
        'txtTotalOreManoperaNecesare
        '
        Me.txtTotalOreManoperaNecesare.Location = New System.Drawing.Point(354, 40)
        Me.txtTotalOreManoperaNecesare.MaxLength = 6
        Me.txtTotalOreManoperaNecesare.Name = "txtTotalOreManoperaNecesare"
        Me.txtTotalOreManoperaNecesare.Size = New System.Drawing.Size(163, 20)
        Me.txtTotalOreManoperaNecesare.TabIndex = 74
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(351, 118)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(166, 22)
        Me.Label16.TabIndex = 73
        Me.Label16.Text = "Numar de muncitori in echipa:"
        '
        'txtNumarMuncitoriNecesar
        '
        Me.txtNumarMuncitoriNecesar.Location = New System.Drawing.Point(354, 143)
        Me.txtNumarMuncitoriNecesar.MaxLength = 6
        Me.txtNumarMuncitoriNecesar.Name = "txtNumarMuncitoriNecesar"
        Me.txtNumarMuncitoriNecesar.Size = New System.Drawing.Size(45, 20)
        Me.txtNumarMuncitoriNecesar.TabIndex = 72
        '
        'cbDataFixa
        '
        Me.cbDataFixa.AutoSize = True
        Me.cbDataFixa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDataFixa.Location = New System.Drawing.Point(15, 140)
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
        Me.cbMilestone.Location = New System.Drawing.Point(15, 117)
        Me.cbMilestone.Name = "cbMilestone"
        Me.cbMilestone.Size = New System.Drawing.Size(209, 17)
        Me.cbMilestone.TabIndex = 16
        Me.cbMilestone.Text = "Marcheaza ca punct intermediar"
        Me.cbMilestone.UseVisualStyleBackColor = True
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
        Me.saveButton.BackgroundImage = My.Resources.Resources.save1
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
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcDenumireResursa.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtcDenumireResursa.HeaderText = "Denumire"
        Me.dtcDenumireResursa.Name = "dtcDenumireResursa"
        Me.dtcDenumireResursa.ReadOnly = True
        '
        'dtcTipResursa
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcTipResursa.DefaultCellStyle = DataGridViewCellStyle4
        Me.dtcTipResursa.HeaderText = "Tip"
        Me.dtcTipResursa.Name = "dtcTipResursa"
        Me.dtcTipResursa.ReadOnly = True
        '
        'dtcCantitateResursa
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcCantitateResursa.DefaultCellStyle = DataGridViewCellStyle5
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
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcUM.DefaultCellStyle = DataGridViewCellStyle6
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
        Me.tsbFont.Image = My.Resources.Resources.preferences_desktop_font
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
        Me.tsbLeft.Image = My.Resources.Resources.format_justify_left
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
        Me.tsbCenter.Image = My.Resources.Resources.format_justify_center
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
        Me.tsbRight.Image = My.Resources.Resources.format_justify_right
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
        Me.tsbBullet.Image = My.Resources.Resources.format_indent_more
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
        Me.ToolStripButton1.Image = My.Resources.Resources.folder_visiting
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
        'grpDenumireActivitate
        '
        Me.grpDenumireActivitate.Controls.Add(Me.txtDenumireActivitate)
        Me.grpDenumireActivitate.Location = New System.Drawing.Point(8, 8)
        Me.grpDenumireActivitate.Name = "grpDenumireActivitate"
        Me.grpDenumireActivitate.Size = New System.Drawing.Size(563, 48)
        Me.grpDenumireActivitate.TabIndex = 0
        Me.grpDenumireActivitate.TabStop = False
        Me.grpDenumireActivitate.Text = "Denumire activitate"
        '
        'bgwSalvare
        '
        Me.bgwSalvare.WorkerReportsProgress = True
        Me.bgwSalvare.WorkerSupportsCancellation = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Denumire Activitate"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 124
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tip Precedenta"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Intarziere"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 124
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cod"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 89
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 89
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 89
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 89
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 89
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn10.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 89
        '
        'frmModificaActivitate_2011
        '
        Me.AcceptButton = Me.btnSalveaza
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(575, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpDenumireActivitate)
        Me.Controls.Add(Me.tbcModificActivitate)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(581, 403)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(581, 396)
        Me.Name = "frmModificaActivitate_2011"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proprietati Activitate"
        Me.tbcModificActivitate.ResumeLayout(False)
        Me.tbpInformatiiGeneraleActivitate.ResumeLayout(False)
        Me.tbpInformatiiGeneraleActivitate.PerformLayout()
        CType(Me.dudProcent, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.grpDenumireActivitate.ResumeLayout(False)
        Me.grpDenumireActivitate.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
