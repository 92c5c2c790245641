Partial Class frmOptiuniAplicatie
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tvCateg = New System.Windows.Forms.TreeView()
        Me.tcOptiuni = New System.Windows.Forms.TabControl()
        Me.tpDescriere = New System.Windows.Forms.TabPage()
        Me.tpGenerale = New System.Windows.Forms.TabPage()
        Me.panPermiteSimboluriAlfanumerice = New System.Windows.Forms.Panel()
        Me.cbPermiteSimboluriAlfanumerice = New System.Windows.Forms.CheckBox()
        Me.panEliberareLicentaServer = New System.Windows.Forms.Panel()
        Me.chkEliberareProgramDePeHasp_NET50 = New System.Windows.Forms.CheckBox()
        Me.btnCheckCoerenta = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnTmpUpdateCoduri = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkCereConfirmareInchidereAplicatie = New System.Windows.Forms.CheckBox()
        Me.cmbTipMesajeAvertizare = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnReactivareMesaje = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbFereastraInitiala = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkCodResurse = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.cmbZecCurs = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbZecTotal = New System.Windows.Forms.ComboBox()
        Me.cmbZecPU = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.label15 = New System.Windows.Forms.Label()
        Me.cmbZecCant = New System.Windows.Forms.ComboBox()
        Me.tpProiecte = New System.Windows.Forms.TabPage()
        Me.cmbTipStergereAG = New System.Windows.Forms.ComboBox()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.chkWBS = New System.Windows.Forms.CheckBox()
        Me.btnTmpConfigurareDiagnoza = New System.Windows.Forms.Button()
        Me.cmbUndo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.chkAddArt_BufferPermanent = New System.Windows.Forms.CheckBox()
        Me.txtDelayAdaugareExpert = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkSaveAutomatDeviz = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkTimpAdaugareExpert = New System.Windows.Forms.CheckBox()
        Me.txtIntervalSaveDev = New System.Windows.Forms.NumericUpDown()
        Me.tpFormatareBP = New System.Windows.Forms.TabPage()
        Me.grpResurse = New System.Windows.Forms.GroupBox()
        Me.cmbTipDataResurse = New System.Windows.Forms.ComboBox()
        Me.cmbFurnizorResurse = New System.Windows.Forms.ComboBox()
        Me.dtpDataResurse = New System.Windows.Forms.DateTimePicker()
        Me.chkBifaParteneriResurse = New System.Windows.Forms.CheckBox()
        Me.chkBifaDataResurse = New System.Windows.Forms.CheckBox()
        Me.grpEchipamente = New System.Windows.Forms.GroupBox()
        Me.cmbTipDataEchipamente = New System.Windows.Forms.ComboBox()
        Me.cmbFurnizorEchipamente = New System.Windows.Forms.ComboBox()
        Me.dtpDataEchipamente = New System.Windows.Forms.DateTimePicker()
        Me.chkBifaParteneriEchipamente = New System.Windows.Forms.CheckBox()
        Me.chkBifaDataEchipamente = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.pretImportPanel = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pretNouPanel = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.pretOfertaPanel = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.resetCuloriBtn = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.pretReferintaPanel = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.pretManualPanel = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.pretBazaPretPanel = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tpCalculAutomat = New System.Windows.Forms.TabPage()
        Me.dgvSelectieCalculAutomat = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolCalculAutomat_Actiune = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCalculAutomat_CalculAutomat = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tpFormatari = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbInaltimeButoane = New System.Windows.Forms.ComboBox()
        Me.chkAfiseazaTextButoane = New System.Windows.Forms.CheckBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.txtExempluFormatariGrid = New System.Windows.Forms.TextBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.btnModificaFormatariGrid = New System.Windows.Forms.Button()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.lblAntetFormatariGrid = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dgvSetariCuloare = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgSetariCuloare_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgSetariCuloare_Aplicatie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgSetariCuloare_Needitabil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgSetariCuloare_Editabil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.pnlFundalAplicatieGeneral = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.pnlFundalAplicatieEditabil = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.pnlFundalAplicatieReadOnly = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tpAcad = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbTipTextACAD = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbZecimaleAcad = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ckbInsertUltimOperator = New System.Windows.Forms.CheckBox()
        Me.ckbSelectEntitateLaClick = New System.Windows.Forms.CheckBox()
        Me.tpNeutilizate = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chkSimbolAlfaInvObDev = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkSimbolInvObDev = New System.Windows.Forms.CheckBox()
        Me.pnlAscundeSus = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.culoareDialog = New System.Windows.Forms.ColorDialog()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.fdSetartAplicatie = New System.Windows.Forms.FontDialog()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.DsOptiuniAplicatie1 = New DevizD.dsOptiuniAplicatie()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.chkAddArt_Provenienta_Art_NC = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tcOptiuni.SuspendLayout()
        Me.tpGenerale.SuspendLayout()
        Me.panPermiteSimboluriAlfanumerice.SuspendLayout()
        Me.panEliberareLicentaServer.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.tpProiecte.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.txtDelayAdaugareExpert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.txtIntervalSaveDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFormatareBP.SuspendLayout()
        Me.grpResurse.SuspendLayout()
        Me.grpEchipamente.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.tpCalculAutomat.SuspendLayout()
        CType(Me.dgvSelectieCalculAutomat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFormatari.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.dgvSetariCuloare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.tpAcad.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpNeutilizate.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        CType(Me.DsOptiuniAplicatie1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 12)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvCateg)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tcOptiuni)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlAscundeSus)
        Me.SplitContainer1.Size = New System.Drawing.Size(866, 564)
        Me.SplitContainer1.SplitterDistance = 247
        Me.SplitContainer1.TabIndex = 0
        '
        'tvCateg
        '
        Me.tvCateg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvCateg.HideSelection = False
        Me.tvCateg.Location = New System.Drawing.Point(0, 0)
        Me.tvCateg.Name = "tvCateg"
        Me.tvCateg.Size = New System.Drawing.Size(243, 560)
        Me.tvCateg.TabIndex = 0
        '
        'tcOptiuni
        '
        Me.tcOptiuni.Controls.Add(Me.tpDescriere)
        Me.tcOptiuni.Controls.Add(Me.tpGenerale)
        Me.tcOptiuni.Controls.Add(Me.tpProiecte)
        Me.tcOptiuni.Controls.Add(Me.tpFormatareBP)
        Me.tcOptiuni.Controls.Add(Me.tpCalculAutomat)
        Me.tcOptiuni.Controls.Add(Me.tpFormatari)
        Me.tcOptiuni.Controls.Add(Me.tpAcad)
        Me.tcOptiuni.Controls.Add(Me.tpNeutilizate)
        Me.tcOptiuni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcOptiuni.Location = New System.Drawing.Point(0, 22)
        Me.tcOptiuni.Name = "tcOptiuni"
        Me.tcOptiuni.SelectedIndex = 0
        Me.tcOptiuni.Size = New System.Drawing.Size(611, 538)
        Me.tcOptiuni.TabIndex = 0
        '
        'tpDescriere
        '
        Me.tpDescriere.BackColor = System.Drawing.Color.Transparent
        Me.tpDescriere.Location = New System.Drawing.Point(4, 22)
        Me.tpDescriere.Name = "tpDescriere"
        Me.tpDescriere.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDescriere.Size = New System.Drawing.Size(603, 512)
        Me.tpDescriere.TabIndex = 5
        Me.tpDescriere.Text = "Descriere"
        Me.tpDescriere.UseVisualStyleBackColor = True
        '
        'tpGenerale
        '
        Me.tpGenerale.BackColor = System.Drawing.Color.Transparent
        Me.tpGenerale.Controls.Add(Me.panPermiteSimboluriAlfanumerice)
        Me.tpGenerale.Controls.Add(Me.panEliberareLicentaServer)
        Me.tpGenerale.Controls.Add(Me.btnCheckCoerenta)
        Me.tpGenerale.Controls.Add(Me.Button2)
        Me.tpGenerale.Controls.Add(Me.btnTmpUpdateCoduri)
        Me.tpGenerale.Controls.Add(Me.GroupBox5)
        Me.tpGenerale.Controls.Add(Me.GroupBox1)
        Me.tpGenerale.Controls.Add(Me.Panel1)
        Me.tpGenerale.Controls.Add(Me.Label27)
        Me.tpGenerale.Controls.Add(Me.Panel23)
        Me.tpGenerale.Location = New System.Drawing.Point(4, 22)
        Me.tpGenerale.Name = "tpGenerale"
        Me.tpGenerale.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGenerale.Size = New System.Drawing.Size(603, 512)
        Me.tpGenerale.TabIndex = 0
        Me.tpGenerale.Text = "Generale"
        Me.tpGenerale.UseVisualStyleBackColor = True
        '
        'panPermiteSimboluriAlfanumerice
        '
        Me.panPermiteSimboluriAlfanumerice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.panPermiteSimboluriAlfanumerice.BackColor = System.Drawing.Color.Transparent
        Me.panPermiteSimboluriAlfanumerice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPermiteSimboluriAlfanumerice.Controls.Add(Me.cbPermiteSimboluriAlfanumerice)
        Me.panPermiteSimboluriAlfanumerice.Location = New System.Drawing.Point(9, 325)
        Me.panPermiteSimboluriAlfanumerice.Name = "panPermiteSimboluriAlfanumerice"
        Me.panPermiteSimboluriAlfanumerice.Size = New System.Drawing.Size(358, 20)
        Me.panPermiteSimboluriAlfanumerice.TabIndex = 168
        '
        'cbPermiteSimboluriAlfanumerice
        '
        Me.cbPermiteSimboluriAlfanumerice.Location = New System.Drawing.Point(4, 1)
        Me.cbPermiteSimboluriAlfanumerice.Name = "cbPermiteSimboluriAlfanumerice"
        Me.cbPermiteSimboluriAlfanumerice.Size = New System.Drawing.Size(273, 16)
        Me.cbPermiteSimboluriAlfanumerice.TabIndex = 143
        Me.cbPermiteSimboluriAlfanumerice.Text = "Permite simboluri alfanumerice la adaugare resurse"
        '
        'panEliberareLicentaServer
        '
        Me.panEliberareLicentaServer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.panEliberareLicentaServer.BackColor = System.Drawing.Color.Transparent
        Me.panEliberareLicentaServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEliberareLicentaServer.Controls.Add(Me.chkEliberareProgramDePeHasp_NET50)
        Me.panEliberareLicentaServer.Enabled = False
        Me.panEliberareLicentaServer.Location = New System.Drawing.Point(9, 351)
        Me.panEliberareLicentaServer.Name = "panEliberareLicentaServer"
        Me.panEliberareLicentaServer.Size = New System.Drawing.Size(358, 20)
        Me.panEliberareLicentaServer.TabIndex = 167
        Me.panEliberareLicentaServer.Visible = False
        '
        'chkEliberareProgramDePeHasp_NET50
        '
        Me.chkEliberareProgramDePeHasp_NET50.Location = New System.Drawing.Point(4, 1)
        Me.chkEliberareProgramDePeHasp_NET50.Name = "chkEliberareProgramDePeHasp_NET50"
        Me.chkEliberareProgramDePeHasp_NET50.Size = New System.Drawing.Size(326, 16)
        Me.chkEliberareProgramDePeHasp_NET50.TabIndex = 143
        Me.chkEliberareProgramDePeHasp_NET50.Text = "Eliberare program la inchiderea aplicatiei de pe Licenta Server"
        '
        'btnCheckCoerenta
        '
        Me.btnCheckCoerenta.Location = New System.Drawing.Point(403, 12)
        Me.btnCheckCoerenta.Name = "btnCheckCoerenta"
        Me.btnCheckCoerenta.Size = New System.Drawing.Size(173, 23)
        Me.btnCheckCoerenta.TabIndex = 165
        Me.btnCheckCoerenta.Text = "Verificare coerenta"
        Me.btnCheckCoerenta.UseVisualStyleBackColor = True
        Me.btnCheckCoerenta.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(209, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(173, 23)
        Me.Button2.TabIndex = 164
        Me.Button2.Text = "50-100"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'btnTmpUpdateCoduri
        '
        Me.btnTmpUpdateCoduri.Location = New System.Drawing.Point(33, 12)
        Me.btnTmpUpdateCoduri.Name = "btnTmpUpdateCoduri"
        Me.btnTmpUpdateCoduri.Size = New System.Drawing.Size(150, 23)
        Me.btnTmpUpdateCoduri.TabIndex = 163
        Me.btnTmpUpdateCoduri.Text = "Update coduri"
        Me.btnTmpUpdateCoduri.UseVisualStyleBackColor = True
        Me.btnTmpUpdateCoduri.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox5.Controls.Add(Me.chkCereConfirmareInchidereAplicatie)
        Me.GroupBox5.Controls.Add(Me.cmbTipMesajeAvertizare)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.btnReactivareMesaje)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 181)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(585, 89)
        Me.GroupBox5.TabIndex = 162
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Mesaje de avertizare"
        '
        'chkCereConfirmareInchidereAplicatie
        '
        Me.chkCereConfirmareInchidereAplicatie.AutoSize = True
        Me.chkCereConfirmareInchidereAplicatie.Location = New System.Drawing.Point(24, 61)
        Me.chkCereConfirmareInchidereAplicatie.Name = "chkCereConfirmareInchidereAplicatie"
        Me.chkCereConfirmareInchidereAplicatie.Size = New System.Drawing.Size(188, 17)
        Me.chkCereConfirmareInchidereAplicatie.TabIndex = 164
        Me.chkCereConfirmareInchidereAplicatie.Text = "Cere confirmare inchidere aplicatie"
        '
        'cmbTipMesajeAvertizare
        '
        Me.cmbTipMesajeAvertizare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipMesajeAvertizare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipMesajeAvertizare.FormattingEnabled = True
        Me.cmbTipMesajeAvertizare.Items.AddRange(New Object() {"Active", "Inactive"})
        Me.cmbTipMesajeAvertizare.Location = New System.Drawing.Point(176, 19)
        Me.cmbTipMesajeAvertizare.Name = "cmbTipMesajeAvertizare"
        Me.cmbTipMesajeAvertizare.Size = New System.Drawing.Size(131, 21)
        Me.cmbTipMesajeAvertizare.TabIndex = 163
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 13)
        Me.Label6.TabIndex = 162
        Me.Label6.Text = "Mesajele de avertizare sunt:"
        '
        'btnReactivareMesaje
        '
        Me.btnReactivareMesaje.Location = New System.Drawing.Point(318, 19)
        Me.btnReactivareMesaje.Name = "btnReactivareMesaje"
        Me.btnReactivareMesaje.Size = New System.Drawing.Size(261, 23)
        Me.btnReactivareMesaje.TabIndex = 161
        Me.btnReactivareMesaje.Text = ">>> Propaga setare la toate mesajele de avertizare"
        Me.btnReactivareMesaje.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.cmbFereastraInitiala)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(585, 56)
        Me.GroupBox1.TabIndex = 159
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fereastra initiala pornire aplicatie"
        '
        'cmbFereastraInitiala
        '
        Me.cmbFereastraInitiala.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFereastraInitiala.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFereastraInitiala.FormattingEnabled = True
        Me.cmbFereastraInitiala.Location = New System.Drawing.Point(6, 19)
        Me.cmbFereastraInitiala.Name = "cmbFereastraInitiala"
        Me.cmbFereastraInitiala.Size = New System.Drawing.Size(573, 21)
        Me.cmbFereastraInitiala.TabIndex = 152
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkCodResurse)
        Me.Panel1.Location = New System.Drawing.Point(9, 299)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(358, 20)
        Me.Panel1.TabIndex = 160
        '
        'chkCodResurse
        '
        Me.chkCodResurse.Location = New System.Drawing.Point(4, 1)
        Me.chkCodResurse.Name = "chkCodResurse"
        Me.chkCodResurse.Size = New System.Drawing.Size(169, 16)
        Me.chkCodResurse.TabIndex = 143
        Me.chkCodResurse.Text = "Afiseaza codurile resurselor"
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(9, 392)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(174, 24)
        Me.Label27.TabIndex = 159
        Me.Label27.Text = "Numar zecimale afisate aplicatie"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel23
        '
        Me.Panel23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.cmbZecCurs)
        Me.Panel23.Controls.Add(Me.Label24)
        Me.Panel23.Controls.Add(Me.cmbZecTotal)
        Me.Panel23.Controls.Add(Me.cmbZecPU)
        Me.Panel23.Controls.Add(Me.Label29)
        Me.Panel23.Controls.Add(Me.Label28)
        Me.Panel23.Controls.Add(Me.label15)
        Me.Panel23.Controls.Add(Me.cmbZecCant)
        Me.Panel23.Location = New System.Drawing.Point(183, 392)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(402, 24)
        Me.Panel23.TabIndex = 158
        '
        'cmbZecCurs
        '
        Me.cmbZecCurs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZecCurs.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbZecCurs.Location = New System.Drawing.Point(357, 0)
        Me.cmbZecCurs.Name = "cmbZecCurs"
        Me.cmbZecCurs.Size = New System.Drawing.Size(40, 21)
        Me.cmbZecCurs.TabIndex = 168
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(303, 4)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 168
        Me.Label24.Text = "Curs euro:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbZecTotal
        '
        Me.cmbZecTotal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZecTotal.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbZecTotal.Location = New System.Drawing.Point(260, 0)
        Me.cmbZecTotal.Name = "cmbZecTotal"
        Me.cmbZecTotal.Size = New System.Drawing.Size(40, 21)
        Me.cmbZecTotal.TabIndex = 149
        '
        'cmbZecPU
        '
        Me.cmbZecPU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZecPU.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbZecPU.Location = New System.Drawing.Point(157, 0)
        Me.cmbZecPU.Name = "cmbZecPU"
        Me.cmbZecPU.Size = New System.Drawing.Size(40, 21)
        Me.cmbZecPU.TabIndex = 148
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(95, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 13)
        Me.Label29.TabIndex = 142
        Me.Label29.Text = "Pret Unitar:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(-1, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(52, 13)
        Me.Label28.TabIndex = 141
        Me.Label28.Text = "Cantitate:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Location = New System.Drawing.Point(198, 4)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(56, 13)
        Me.label15.TabIndex = 143
        Me.label15.Text = "Pret Total:"
        Me.label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbZecCant
        '
        Me.cmbZecCant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZecCant.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbZecCant.Location = New System.Drawing.Point(51, 0)
        Me.cmbZecCant.Name = "cmbZecCant"
        Me.cmbZecCant.Size = New System.Drawing.Size(40, 21)
        Me.cmbZecCant.TabIndex = 147
        '
        'tpProiecte
        '
        Me.tpProiecte.BackColor = System.Drawing.Color.Transparent
        Me.tpProiecte.Controls.Add(Me.Panel35)
        Me.tpProiecte.Controls.Add(Me.cmbTipStergereAG)
        Me.tpProiecte.Controls.Add(Me.Panel31)
        Me.tpProiecte.Controls.Add(Me.Panel29)
        Me.tpProiecte.Controls.Add(Me.btnTmpConfigurareDiagnoza)
        Me.tpProiecte.Controls.Add(Me.cmbUndo)
        Me.tpProiecte.Controls.Add(Me.Label1)
        Me.tpProiecte.Controls.Add(Me.Panel2)
        Me.tpProiecte.Controls.Add(Me.Panel8)
        Me.tpProiecte.Controls.Add(Me.txtDelayAdaugareExpert)
        Me.tpProiecte.Controls.Add(Me.Label17)
        Me.tpProiecte.Controls.Add(Me.Panel5)
        Me.tpProiecte.Controls.Add(Me.Label3)
        Me.tpProiecte.Controls.Add(Me.Panel4)
        Me.tpProiecte.Controls.Add(Me.txtIntervalSaveDev)
        Me.tpProiecte.Location = New System.Drawing.Point(4, 22)
        Me.tpProiecte.Name = "tpProiecte"
        Me.tpProiecte.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProiecte.Size = New System.Drawing.Size(603, 512)
        Me.tpProiecte.TabIndex = 3
        Me.tpProiecte.Text = "Proiecte"
        Me.tpProiecte.UseVisualStyleBackColor = True
        '
        'cmbTipStergereAG
        '
        Me.cmbTipStergereAG.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTipStergereAG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipStergereAG.FormattingEnabled = True
        Me.cmbTipStergereAG.Items.AddRange(New Object() {"Fara stergere (articolele generice raman)", "Cu intrebare (stergere cu confirmare)", "Automat (articolele generice se sterg)"})
        Me.cmbTipStergereAG.Location = New System.Drawing.Point(287, 436)
        Me.cmbTipStergereAG.Name = "cmbTipStergereAG"
        Me.cmbTipStergereAG.Size = New System.Drawing.Size(295, 21)
        Me.cmbTipStergereAG.TabIndex = 184
        Me.ToolTip1.SetToolTip(Me.cmbTipStergereAG, "Valorile mari pot avea impact negativ asupra functionarii " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calculatorului in cazul sist" & _
                "emelor cu memorie insificienta.")
        '
        'Panel31
        '
        Me.Panel31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel31.BackColor = System.Drawing.Color.Transparent
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label25)
        Me.Panel31.Location = New System.Drawing.Point(21, 436)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(266, 20)
        Me.Panel31.TabIndex = 182
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Stergere articole generice"
        '
        'Panel29
        '
        Me.Panel29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel29.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.chkWBS)
        Me.Panel29.Location = New System.Drawing.Point(21, 405)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(266, 20)
        Me.Panel29.TabIndex = 181
        '
        'chkWBS
        '
        Me.chkWBS.AutoSize = True
        Me.chkWBS.Location = New System.Drawing.Point(4, 2)
        Me.chkWBS.Name = "chkWBS"
        Me.chkWBS.Size = New System.Drawing.Size(98, 17)
        Me.chkWBS.TabIndex = 8
        Me.chkWBS.Text = "Afiseaza simbol"
        Me.chkWBS.UseVisualStyleBackColor = True
        '
        'btnTmpConfigurareDiagnoza
        '
        Me.btnTmpConfigurareDiagnoza.AutoSize = True
        Me.btnTmpConfigurareDiagnoza.Location = New System.Drawing.Point(218, 55)
        Me.btnTmpConfigurareDiagnoza.Name = "btnTmpConfigurareDiagnoza"
        Me.btnTmpConfigurareDiagnoza.Size = New System.Drawing.Size(151, 23)
        Me.btnTmpConfigurareDiagnoza.TabIndex = 166
        Me.btnTmpConfigurareDiagnoza.Text = "Verificare integritate proiecte"
        Me.btnTmpConfigurareDiagnoza.UseVisualStyleBackColor = True
        '
        'cmbUndo
        '
        Me.cmbUndo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbUndo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUndo.FormattingEnabled = True
        Me.cmbUndo.Items.AddRange(New Object() {"Nelimitat", "500", "250", "100", "50", "25", "10", "5", "Fara undo"})
        Me.cmbUndo.Location = New System.Drawing.Point(287, 314)
        Me.cmbUndo.Name = "cmbUndo"
        Me.cmbUndo.Size = New System.Drawing.Size(106, 21)
        Me.cmbUndo.TabIndex = 180
        Me.ToolTip1.SetToolTip(Me.cmbUndo, "Valorile mari pot avea impact negativ asupra functionarii " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calculatorului in cazul sist" & _
                "emelor cu memorie insificienta.")
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(394, 314)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 20)
        Me.Label1.TabIndex = 179
        Me.Label1.Text = "buc."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Location = New System.Drawing.Point(21, 314)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(266, 20)
        Me.Panel2.TabIndex = 178
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(228, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Numar puncte de undo memorate (editor deviz)"
        '
        'Panel8
        '
        Me.Panel8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.chkAddArt_BufferPermanent)
        Me.Panel8.Location = New System.Drawing.Point(21, 345)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(266, 20)
        Me.Panel8.TabIndex = 173
        '
        'chkAddArt_BufferPermanent
        '
        Me.chkAddArt_BufferPermanent.Location = New System.Drawing.Point(4, 1)
        Me.chkAddArt_BufferPermanent.Name = "chkAddArt_BufferPermanent"
        Me.chkAddArt_BufferPermanent.Size = New System.Drawing.Size(218, 16)
        Me.chkAddArt_BufferPermanent.TabIndex = 143
        Me.chkAddArt_BufferPermanent.Text = "Adaugare resurse - utilizare buffer"
        '
        'txtDelayAdaugareExpert
        '
        Me.txtDelayAdaugareExpert.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDelayAdaugareExpert.DecimalPlaces = 1
        Me.txtDelayAdaugareExpert.Enabled = False
        Me.txtDelayAdaugareExpert.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.txtDelayAdaugareExpert.Location = New System.Drawing.Point(287, 283)
        Me.txtDelayAdaugareExpert.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDelayAdaugareExpert.Name = "txtDelayAdaugareExpert"
        Me.txtDelayAdaugareExpert.Size = New System.Drawing.Size(106, 20)
        Me.txtDelayAdaugareExpert.TabIndex = 171
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(394, 283)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 20)
        Me.Label17.TabIndex = 170
        Me.Label17.Text = "sec."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.chkSaveAutomatDeviz)
        Me.Panel5.Location = New System.Drawing.Point(21, 252)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(266, 20)
        Me.Panel5.TabIndex = 161
        '
        'chkSaveAutomatDeviz
        '
        Me.chkSaveAutomatDeviz.Location = New System.Drawing.Point(4, 1)
        Me.chkSaveAutomatDeviz.Name = "chkSaveAutomatDeviz"
        Me.chkSaveAutomatDeviz.Size = New System.Drawing.Size(179, 16)
        Me.chkSaveAutomatDeviz.TabIndex = 143
        Me.chkSaveAutomatDeviz.Text = "Salvare automata deviz (editor)"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(394, 252)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 20)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "min."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.chkTimpAdaugareExpert)
        Me.Panel4.Location = New System.Drawing.Point(21, 283)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(266, 20)
        Me.Panel4.TabIndex = 169
        '
        'chkTimpAdaugareExpert
        '
        Me.chkTimpAdaugareExpert.Location = New System.Drawing.Point(4, 1)
        Me.chkTimpAdaugareExpert.Name = "chkTimpAdaugareExpert"
        Me.chkTimpAdaugareExpert.Size = New System.Drawing.Size(257, 16)
        Me.chkTimpAdaugareExpert.TabIndex = 143
        Me.chkTimpAdaugareExpert.Text = "Intarziere afisare adaugare expert (editor deviz)"
        '
        'txtIntervalSaveDev
        '
        Me.txtIntervalSaveDev.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtIntervalSaveDev.Enabled = False
        Me.txtIntervalSaveDev.Location = New System.Drawing.Point(287, 252)
        Me.txtIntervalSaveDev.Name = "txtIntervalSaveDev"
        Me.txtIntervalSaveDev.Size = New System.Drawing.Size(106, 20)
        Me.txtIntervalSaveDev.TabIndex = 168
        '
        'tpFormatareBP
        '
        Me.tpFormatareBP.Controls.Add(Me.grpResurse)
        Me.tpFormatareBP.Controls.Add(Me.grpEchipamente)
        Me.tpFormatareBP.Controls.Add(Me.GroupBox6)
        Me.tpFormatareBP.Location = New System.Drawing.Point(4, 22)
        Me.tpFormatareBP.Name = "tpFormatareBP"
        Me.tpFormatareBP.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFormatareBP.Size = New System.Drawing.Size(603, 512)
        Me.tpFormatareBP.TabIndex = 9
        Me.tpFormatareBP.Text = "Formatare BP"
        Me.tpFormatareBP.UseVisualStyleBackColor = True
        '
        'grpResurse
        '
        Me.grpResurse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.grpResurse.Controls.Add(Me.cmbTipDataResurse)
        Me.grpResurse.Controls.Add(Me.cmbFurnizorResurse)
        Me.grpResurse.Controls.Add(Me.dtpDataResurse)
        Me.grpResurse.Controls.Add(Me.chkBifaParteneriResurse)
        Me.grpResurse.Controls.Add(Me.chkBifaDataResurse)
        Me.grpResurse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.grpResurse.Location = New System.Drawing.Point(21, 40)
        Me.grpResurse.Name = "grpResurse"
        Me.grpResurse.Size = New System.Drawing.Size(561, 88)
        Me.grpResurse.TabIndex = 112
        Me.grpResurse.TabStop = False
        Me.grpResurse.Text = "Valori predefinite la aplicarea functiei „Pretul meu"" - Resurse"
        '
        'cmbTipDataResurse
        '
        Me.cmbTipDataResurse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTipDataResurse.DisplayMember = "denumire"
        Me.cmbTipDataResurse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipDataResurse.Enabled = False
        Me.cmbTipDataResurse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbTipDataResurse.FormattingEnabled = True
        Me.cmbTipDataResurse.Location = New System.Drawing.Point(145, 27)
        Me.cmbTipDataResurse.Name = "cmbTipDataResurse"
        Me.cmbTipDataResurse.Size = New System.Drawing.Size(161, 21)
        Me.cmbTipDataResurse.TabIndex = 28
        Me.cmbTipDataResurse.ValueMember = "Denumire"
        '
        'cmbFurnizorResurse
        '
        Me.cmbFurnizorResurse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFurnizorResurse.DisplayMember = "denumire"
        Me.cmbFurnizorResurse.Enabled = False
        Me.cmbFurnizorResurse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbFurnizorResurse.FormattingEnabled = True
        Me.cmbFurnizorResurse.Location = New System.Drawing.Point(145, 52)
        Me.cmbFurnizorResurse.Name = "cmbFurnizorResurse"
        Me.cmbFurnizorResurse.Size = New System.Drawing.Size(303, 21)
        Me.cmbFurnizorResurse.TabIndex = 27
        Me.cmbFurnizorResurse.ValueMember = "Denumire"
        '
        'dtpDataResurse
        '
        Me.dtpDataResurse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dtpDataResurse.Enabled = False
        Me.dtpDataResurse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpDataResurse.Location = New System.Drawing.Point(312, 27)
        Me.dtpDataResurse.Name = "dtpDataResurse"
        Me.dtpDataResurse.Size = New System.Drawing.Size(136, 20)
        Me.dtpDataResurse.TabIndex = 26
        '
        'chkBifaParteneriResurse
        '
        Me.chkBifaParteneriResurse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBifaParteneriResurse.AutoSize = True
        Me.chkBifaParteneriResurse.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBifaParteneriResurse.Location = New System.Drawing.Point(26, 55)
        Me.chkBifaParteneriResurse.Name = "chkBifaParteneriResurse"
        Me.chkBifaParteneriResurse.Size = New System.Drawing.Size(109, 17)
        Me.chkBifaParteneriResurse.TabIndex = 25
        Me.chkBifaParteneriResurse.Text = "Furnizor predefinit"
        Me.chkBifaParteneriResurse.UseVisualStyleBackColor = True
        '
        'chkBifaDataResurse
        '
        Me.chkBifaDataResurse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBifaDataResurse.AutoSize = True
        Me.chkBifaDataResurse.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBifaDataResurse.Location = New System.Drawing.Point(86, 30)
        Me.chkBifaDataResurse.Name = "chkBifaDataResurse"
        Me.chkBifaDataResurse.Size = New System.Drawing.Size(49, 17)
        Me.chkBifaDataResurse.TabIndex = 24
        Me.chkBifaDataResurse.Text = "Data"
        Me.chkBifaDataResurse.UseVisualStyleBackColor = True
        '
        'grpEchipamente
        '
        Me.grpEchipamente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.grpEchipamente.Controls.Add(Me.cmbTipDataEchipamente)
        Me.grpEchipamente.Controls.Add(Me.cmbFurnizorEchipamente)
        Me.grpEchipamente.Controls.Add(Me.dtpDataEchipamente)
        Me.grpEchipamente.Controls.Add(Me.chkBifaParteneriEchipamente)
        Me.grpEchipamente.Controls.Add(Me.chkBifaDataEchipamente)
        Me.grpEchipamente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.grpEchipamente.Location = New System.Drawing.Point(21, 134)
        Me.grpEchipamente.Name = "grpEchipamente"
        Me.grpEchipamente.Size = New System.Drawing.Size(561, 88)
        Me.grpEchipamente.TabIndex = 113
        Me.grpEchipamente.TabStop = False
        Me.grpEchipamente.Text = "Valori predefinite la aplicarea functiei „Pretul meu"" - Echipamente"
        '
        'cmbTipDataEchipamente
        '
        Me.cmbTipDataEchipamente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTipDataEchipamente.DisplayMember = "denumire"
        Me.cmbTipDataEchipamente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipDataEchipamente.Enabled = False
        Me.cmbTipDataEchipamente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbTipDataEchipamente.FormattingEnabled = True
        Me.cmbTipDataEchipamente.Location = New System.Drawing.Point(145, 27)
        Me.cmbTipDataEchipamente.Name = "cmbTipDataEchipamente"
        Me.cmbTipDataEchipamente.Size = New System.Drawing.Size(161, 21)
        Me.cmbTipDataEchipamente.TabIndex = 28
        Me.cmbTipDataEchipamente.ValueMember = "Denumire"
        '
        'cmbFurnizorEchipamente
        '
        Me.cmbFurnizorEchipamente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFurnizorEchipamente.DisplayMember = "denumire"
        Me.cmbFurnizorEchipamente.Enabled = False
        Me.cmbFurnizorEchipamente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbFurnizorEchipamente.FormattingEnabled = True
        Me.cmbFurnizorEchipamente.Location = New System.Drawing.Point(145, 52)
        Me.cmbFurnizorEchipamente.Name = "cmbFurnizorEchipamente"
        Me.cmbFurnizorEchipamente.Size = New System.Drawing.Size(303, 21)
        Me.cmbFurnizorEchipamente.TabIndex = 27
        Me.cmbFurnizorEchipamente.ValueMember = "Denumire"
        '
        'dtpDataEchipamente
        '
        Me.dtpDataEchipamente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dtpDataEchipamente.Enabled = False
        Me.dtpDataEchipamente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpDataEchipamente.Location = New System.Drawing.Point(312, 27)
        Me.dtpDataEchipamente.Name = "dtpDataEchipamente"
        Me.dtpDataEchipamente.Size = New System.Drawing.Size(136, 20)
        Me.dtpDataEchipamente.TabIndex = 26
        '
        'chkBifaParteneriEchipamente
        '
        Me.chkBifaParteneriEchipamente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBifaParteneriEchipamente.AutoSize = True
        Me.chkBifaParteneriEchipamente.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBifaParteneriEchipamente.Location = New System.Drawing.Point(26, 55)
        Me.chkBifaParteneriEchipamente.Name = "chkBifaParteneriEchipamente"
        Me.chkBifaParteneriEchipamente.Size = New System.Drawing.Size(109, 17)
        Me.chkBifaParteneriEchipamente.TabIndex = 25
        Me.chkBifaParteneriEchipamente.Text = "Furnizor predefinit"
        Me.chkBifaParteneriEchipamente.UseVisualStyleBackColor = True
        '
        'chkBifaDataEchipamente
        '
        Me.chkBifaDataEchipamente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBifaDataEchipamente.AutoSize = True
        Me.chkBifaDataEchipamente.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBifaDataEchipamente.Location = New System.Drawing.Point(86, 30)
        Me.chkBifaDataEchipamente.Name = "chkBifaDataEchipamente"
        Me.chkBifaDataEchipamente.Size = New System.Drawing.Size(49, 17)
        Me.chkBifaDataEchipamente.TabIndex = 24
        Me.chkBifaDataEchipamente.Text = "Data"
        Me.chkBifaDataEchipamente.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox6.Controls.Add(Me.Panel32)
        Me.GroupBox6.Controls.Add(Me.Panel7)
        Me.GroupBox6.Controls.Add(Me.Panel16)
        Me.GroupBox6.Controls.Add(Me.resetCuloriBtn)
        Me.GroupBox6.Controls.Add(Me.Panel13)
        Me.GroupBox6.Controls.Add(Me.Panel9)
        Me.GroupBox6.Controls.Add(Me.Panel11)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(9, 227)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(584, 279)
        Me.GroupBox6.TabIndex = 111
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Culori pe tip de setare pret"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.pretImportPanel)
        Me.Panel32.Controls.Add(Me.Label26)
        Me.Panel32.Location = New System.Drawing.Point(11, 216)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(567, 35)
        Me.Panel32.TabIndex = 111
        '
        'pretImportPanel
        '
        Me.pretImportPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pretImportPanel.BackColor = System.Drawing.Color.Magenta
        Me.pretImportPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pretImportPanel.ForeColor = System.Drawing.Color.Magenta
        Me.pretImportPanel.Location = New System.Drawing.Point(517, 3)
        Me.pretImportPanel.Name = "pretImportPanel"
        Me.pretImportPanel.Size = New System.Drawing.Size(45, 27)
        Me.pretImportPanel.TabIndex = 98
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(153, 13)
        Me.Label26.TabIndex = 97
        Me.Label26.Text = "Pret import (Excel, DocLib, etc)"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.pretNouPanel)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Location = New System.Drawing.Point(11, 16)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(567, 35)
        Me.Panel7.TabIndex = 110
        '
        'pretNouPanel
        '
        Me.pretNouPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pretNouPanel.BackColor = System.Drawing.Color.Black
        Me.pretNouPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pretNouPanel.ForeColor = System.Drawing.Color.Black
        Me.pretNouPanel.Location = New System.Drawing.Point(517, 3)
        Me.pretNouPanel.Name = "pretNouPanel"
        Me.pretNouPanel.Size = New System.Drawing.Size(45, 27)
        Me.pretNouPanel.TabIndex = 98
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Resursa noua, pret resetat"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.pretOfertaPanel)
        Me.Panel16.Controls.Add(Me.Label10)
        Me.Panel16.Location = New System.Drawing.Point(11, 175)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(567, 35)
        Me.Panel16.TabIndex = 104
        '
        'pretOfertaPanel
        '
        Me.pretOfertaPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pretOfertaPanel.BackColor = System.Drawing.Color.Green
        Me.pretOfertaPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pretOfertaPanel.ForeColor = System.Drawing.Color.Green
        Me.pretOfertaPanel.Location = New System.Drawing.Point(517, 3)
        Me.pretOfertaPanel.Name = "pretOfertaPanel"
        Me.pretOfertaPanel.Size = New System.Drawing.Size(45, 27)
        Me.pretOfertaPanel.TabIndex = 98
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(164, 13)
        Me.Label10.TabIndex = 97
        Me.Label10.Text = "Pret din oferta de pret/pret favorit"
        '
        'resetCuloriBtn
        '
        Me.resetCuloriBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.resetCuloriBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.resetCuloriBtn.Location = New System.Drawing.Point(453, 250)
        Me.resetCuloriBtn.Name = "resetCuloriBtn"
        Me.resetCuloriBtn.Size = New System.Drawing.Size(97, 23)
        Me.resetCuloriBtn.TabIndex = 109
        Me.resetCuloriBtn.TabStop = False
        Me.resetCuloriBtn.Text = "Resetare culori"
        Me.resetCuloriBtn.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.pretReferintaPanel)
        Me.Panel13.Controls.Add(Me.Label9)
        Me.Panel13.Location = New System.Drawing.Point(11, 135)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(567, 35)
        Me.Panel13.TabIndex = 104
        '
        'pretReferintaPanel
        '
        Me.pretReferintaPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pretReferintaPanel.BackColor = System.Drawing.Color.Blue
        Me.pretReferintaPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pretReferintaPanel.ForeColor = System.Drawing.Color.Blue
        Me.pretReferintaPanel.Location = New System.Drawing.Point(517, 3)
        Me.pretReferintaPanel.Name = "pretReferintaPanel"
        Me.pretReferintaPanel.Size = New System.Drawing.Size(45, 27)
        Me.pretReferintaPanel.TabIndex = 98
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 97
        Me.Label9.Text = "Pret referinta"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.pretManualPanel)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Location = New System.Drawing.Point(11, 55)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(567, 35)
        Me.Panel9.TabIndex = 104
        '
        'pretManualPanel
        '
        Me.pretManualPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pretManualPanel.BackColor = System.Drawing.Color.Maroon
        Me.pretManualPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pretManualPanel.ForeColor = System.Drawing.Color.Maroon
        Me.pretManualPanel.Location = New System.Drawing.Point(517, 3)
        Me.pretManualPanel.Name = "pretManualPanel"
        Me.pretManualPanel.Size = New System.Drawing.Size(45, 27)
        Me.pretManualPanel.TabIndex = 98
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 97
        Me.Label7.Text = "Pret setat manual"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.pretBazaPretPanel)
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Location = New System.Drawing.Point(11, 95)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(567, 35)
        Me.Panel11.TabIndex = 104
        '
        'pretBazaPretPanel
        '
        Me.pretBazaPretPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pretBazaPretPanel.BackColor = System.Drawing.Color.Red
        Me.pretBazaPretPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pretBazaPretPanel.ForeColor = System.Drawing.Color.Red
        Me.pretBazaPretPanel.Location = New System.Drawing.Point(517, 3)
        Me.pretBazaPretPanel.Name = "pretBazaPretPanel"
        Me.pretBazaPretPanel.Size = New System.Drawing.Size(45, 27)
        Me.pretBazaPretPanel.TabIndex = 98
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(189, 13)
        Me.Label8.TabIndex = 97
        Me.Label8.Text = "Pret din baza de pret sau alta investitie"
        '
        'tpCalculAutomat
        '
        Me.tpCalculAutomat.Controls.Add(Me.dgvSelectieCalculAutomat)
        Me.tpCalculAutomat.Location = New System.Drawing.Point(4, 22)
        Me.tpCalculAutomat.Name = "tpCalculAutomat"
        Me.tpCalculAutomat.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCalculAutomat.Size = New System.Drawing.Size(603, 512)
        Me.tpCalculAutomat.TabIndex = 8
        Me.tpCalculAutomat.Text = "Calcul automat"
        Me.tpCalculAutomat.UseVisualStyleBackColor = True
        '
        'dgvSelectieCalculAutomat
        '
        Me.dgvSelectieCalculAutomat.AfiseazaButonExport = False
        Me.dgvSelectieCalculAutomat.AfiseazaButonExportPermanent = False
        Me.dgvSelectieCalculAutomat.AllowUserToAddRows = False
        Me.dgvSelectieCalculAutomat.AllowUserToDeleteRows = False
        Me.dgvSelectieCalculAutomat.AutoGerenareColoane = False
        Me.dgvSelectieCalculAutomat.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvSelectieCalculAutomat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSelectieCalculAutomat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolCalculAutomat_Actiune, Me.dgcolCalculAutomat_CalculAutomat})
        Me.dgvSelectieCalculAutomat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelectieCalculAutomat.Location = New System.Drawing.Point(3, 3)
        Me.dgvSelectieCalculAutomat.Name = "dgvSelectieCalculAutomat"
        Me.dgvSelectieCalculAutomat.PermiteEditareaMultipla = False
        Me.dgvSelectieCalculAutomat.ReadOnly = True
        Me.dgvSelectieCalculAutomat.Size = New System.Drawing.Size(597, 506)
        Me.dgvSelectieCalculAutomat.TabIndex = 1
        '
        'dgcolCalculAutomat_Actiune
        '
        Me.dgcolCalculAutomat_Actiune.DataPropertyName = "Actiune"
        Me.dgcolCalculAutomat_Actiune.HeaderText = "Actiune"
        Me.dgcolCalculAutomat_Actiune.Name = "dgcolCalculAutomat_Actiune"
        Me.dgcolCalculAutomat_Actiune.ReadOnly = True
        Me.dgcolCalculAutomat_Actiune.Width = 400
        '
        'dgcolCalculAutomat_CalculAutomat
        '
        Me.dgcolCalculAutomat_CalculAutomat.DataPropertyName = "CalculAutomat"
        Me.dgcolCalculAutomat_CalculAutomat.HeaderText = "Calcul automat"
        Me.dgcolCalculAutomat_CalculAutomat.Name = "dgcolCalculAutomat_CalculAutomat"
        Me.dgcolCalculAutomat_CalculAutomat.ReadOnly = True
        Me.dgcolCalculAutomat_CalculAutomat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolCalculAutomat_CalculAutomat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcolCalculAutomat_CalculAutomat.Width = 50
        '
        'tpFormatari
        '
        Me.tpFormatari.BackColor = System.Drawing.Color.Transparent
        Me.tpFormatari.Controls.Add(Me.GroupBox9)
        Me.tpFormatari.Controls.Add(Me.Panel25)
        Me.tpFormatari.Controls.Add(Me.GroupBox8)
        Me.tpFormatari.Location = New System.Drawing.Point(4, 22)
        Me.tpFormatari.Name = "tpFormatari"
        Me.tpFormatari.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFormatari.Size = New System.Drawing.Size(603, 512)
        Me.tpFormatari.TabIndex = 4
        Me.tpFormatari.Text = "Formatari"
        Me.tpFormatari.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.cmbInaltimeButoane)
        Me.GroupBox9.Controls.Add(Me.chkAfiseazaTextButoane)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(9, 335)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(583, 46)
        Me.GroupBox9.TabIndex = 118
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Bara de butoane"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(386, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(109, 13)
        Me.Label19.TabIndex = 97
        Me.Label19.Text = "Inaltime bara butoane"
        '
        'cmbInaltimeButoane
        '
        Me.cmbInaltimeButoane.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInaltimeButoane.FormattingEnabled = True
        Me.cmbInaltimeButoane.Items.AddRange(New Object() {"64", "56", "48", "40", "32", "24", "16"})
        Me.cmbInaltimeButoane.Location = New System.Drawing.Point(529, 19)
        Me.cmbInaltimeButoane.Name = "cmbInaltimeButoane"
        Me.cmbInaltimeButoane.Size = New System.Drawing.Size(45, 21)
        Me.cmbInaltimeButoane.TabIndex = 146
        '
        'chkAfiseazaTextButoane
        '
        Me.chkAfiseazaTextButoane.AutoSize = True
        Me.chkAfiseazaTextButoane.Location = New System.Drawing.Point(11, 23)
        Me.chkAfiseazaTextButoane.Name = "chkAfiseazaTextButoane"
        Me.chkAfiseazaTextButoane.Size = New System.Drawing.Size(128, 17)
        Me.chkAfiseazaTextButoane.TabIndex = 144
        Me.chkAfiseazaTextButoane.Text = "Afiseaza text butoane"
        '
        'Panel25
        '
        Me.Panel25.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Panel27)
        Me.Panel25.Controls.Add(Me.Panel28)
        Me.Panel25.Controls.Add(Me.Panel26)
        Me.Panel25.Location = New System.Drawing.Point(9, 131)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(584, 35)
        Me.Panel25.TabIndex = 111
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.txtExempluFormatariGrid)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(94, 0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(409, 33)
        Me.Panel27.TabIndex = 113
        '
        'txtExempluFormatariGrid
        '
        Me.txtExempluFormatariGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExempluFormatariGrid.Location = New System.Drawing.Point(0, 0)
        Me.txtExempluFormatariGrid.Multiline = True
        Me.txtExempluFormatariGrid.Name = "txtExempluFormatariGrid"
        Me.txtExempluFormatariGrid.Size = New System.Drawing.Size(407, 31)
        Me.txtExempluFormatariGrid.TabIndex = 0
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.btnModificaFormatariGrid)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel28.Location = New System.Drawing.Point(503, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(79, 33)
        Me.Panel28.TabIndex = 114
        '
        'btnModificaFormatariGrid
        '
        Me.btnModificaFormatariGrid.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnModificaFormatariGrid.Location = New System.Drawing.Point(1, 4)
        Me.btnModificaFormatariGrid.Name = "btnModificaFormatariGrid"
        Me.btnModificaFormatariGrid.Size = New System.Drawing.Size(75, 23)
        Me.btnModificaFormatariGrid.TabIndex = 99
        Me.btnModificaFormatariGrid.Text = "Modifica"
        Me.btnModificaFormatariGrid.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.lblAntetFormatariGrid)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel26.Location = New System.Drawing.Point(0, 0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(94, 33)
        Me.Panel26.TabIndex = 112
        '
        'lblAntetFormatariGrid
        '
        Me.lblAntetFormatariGrid.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAntetFormatariGrid.AutoSize = True
        Me.lblAntetFormatariGrid.Location = New System.Drawing.Point(11, 2)
        Me.lblAntetFormatariGrid.Name = "lblAntetFormatariGrid"
        Me.lblAntetFormatariGrid.Size = New System.Drawing.Size(70, 26)
        Me.lblAntetFormatariGrid.TabIndex = 97
        Me.lblAntetFormatariGrid.Text = "Font aplicatie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(in lucru)"
        Me.lblAntetFormatariGrid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox8.Controls.Add(Me.dgvSetariCuloare)
        Me.GroupBox8.Controls.Add(Me.Panel30)
        Me.GroupBox8.Controls.Add(Me.Panel34)
        Me.GroupBox8.Controls.Add(Me.Panel14)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(9, 172)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(584, 157)
        Me.GroupBox8.TabIndex = 118
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Culori"
        '
        'dgvSetariCuloare
        '
        Me.dgvSetariCuloare.AfiseazaButonExport = False
        Me.dgvSetariCuloare.AfiseazaButonExportPermanent = False
        Me.dgvSetariCuloare.AllowUserToAddRows = False
        Me.dgvSetariCuloare.AllowUserToDeleteRows = False
        Me.dgvSetariCuloare.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSetariCuloare.AutoGerenareColoane = False
        Me.dgvSetariCuloare.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvSetariCuloare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSetariCuloare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgSetariCuloare_Denumire, Me.dgSetariCuloare_Aplicatie, Me.dgSetariCuloare_Needitabil, Me.dgSetariCuloare_Editabil})
        Me.dgvSetariCuloare.Location = New System.Drawing.Point(11, 13)
        Me.dgvSetariCuloare.Name = "dgvSetariCuloare"
        Me.dgvSetariCuloare.PermiteEditareaMultipla = False
        Me.dgvSetariCuloare.ReadOnly = True
        Me.dgvSetariCuloare.RowHeadersVisible = False
        Me.dgvSetariCuloare.Size = New System.Drawing.Size(359, 132)
        Me.dgvSetariCuloare.TabIndex = 118
        '
        'dgSetariCuloare_Denumire
        '
        Me.dgSetariCuloare_Denumire.DataPropertyName = "Denumire"
        Me.dgSetariCuloare_Denumire.HeaderText = "Denumire"
        Me.dgSetariCuloare_Denumire.Name = "dgSetariCuloare_Denumire"
        Me.dgSetariCuloare_Denumire.ReadOnly = True
        '
        'dgSetariCuloare_Aplicatie
        '
        Me.dgSetariCuloare_Aplicatie.HeaderText = "Aplicatie"
        Me.dgSetariCuloare_Aplicatie.Name = "dgSetariCuloare_Aplicatie"
        Me.dgSetariCuloare_Aplicatie.ReadOnly = True
        Me.dgSetariCuloare_Aplicatie.Width = 75
        '
        'dgSetariCuloare_Needitabil
        '
        Me.dgSetariCuloare_Needitabil.HeaderText = "Needitabil"
        Me.dgSetariCuloare_Needitabil.Name = "dgSetariCuloare_Needitabil"
        Me.dgSetariCuloare_Needitabil.ReadOnly = True
        Me.dgSetariCuloare_Needitabil.Width = 75
        '
        'dgSetariCuloare_Editabil
        '
        Me.dgSetariCuloare_Editabil.HeaderText = "Editabil"
        Me.dgSetariCuloare_Editabil.Name = "dgSetariCuloare_Editabil"
        Me.dgSetariCuloare_Editabil.ReadOnly = True
        Me.dgSetariCuloare_Editabil.Width = 75
        '
        'Panel30
        '
        Me.Panel30.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.pnlFundalAplicatieGeneral)
        Me.Panel30.Controls.Add(Me.Label21)
        Me.Panel30.Location = New System.Drawing.Point(378, 13)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(200, 35)
        Me.Panel30.TabIndex = 117
        '
        'pnlFundalAplicatieGeneral
        '
        Me.pnlFundalAplicatieGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFundalAplicatieGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.pnlFundalAplicatieGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFundalAplicatieGeneral.ForeColor = System.Drawing.Color.Black
        Me.pnlFundalAplicatieGeneral.Location = New System.Drawing.Point(150, 3)
        Me.pnlFundalAplicatieGeneral.Name = "pnlFundalAplicatieGeneral"
        Me.pnlFundalAplicatieGeneral.Size = New System.Drawing.Size(45, 27)
        Me.pnlFundalAplicatieGeneral.TabIndex = 98
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 13)
        Me.Label21.TabIndex = 97
        Me.Label21.Text = "Fundal aplicatie"
        '
        'Panel34
        '
        Me.Panel34.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.pnlFundalAplicatieEditabil)
        Me.Panel34.Controls.Add(Me.Label22)
        Me.Panel34.Location = New System.Drawing.Point(378, 110)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(200, 35)
        Me.Panel34.TabIndex = 113
        '
        'pnlFundalAplicatieEditabil
        '
        Me.pnlFundalAplicatieEditabil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFundalAplicatieEditabil.BackColor = System.Drawing.Color.White
        Me.pnlFundalAplicatieEditabil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFundalAplicatieEditabil.ForeColor = System.Drawing.Color.Maroon
        Me.pnlFundalAplicatieEditabil.Location = New System.Drawing.Point(150, 3)
        Me.pnlFundalAplicatieEditabil.Name = "pnlFundalAplicatieEditabil"
        Me.pnlFundalAplicatieEditabil.Size = New System.Drawing.Size(45, 27)
        Me.pnlFundalAplicatieEditabil.TabIndex = 98
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 13)
        Me.Label22.TabIndex = 97
        Me.Label22.Text = "Camp editabil"
        '
        'Panel14
        '
        Me.Panel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.pnlFundalAplicatieReadOnly)
        Me.Panel14.Controls.Add(Me.Label18)
        Me.Panel14.Location = New System.Drawing.Point(378, 61)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(200, 35)
        Me.Panel14.TabIndex = 116
        '
        'pnlFundalAplicatieReadOnly
        '
        Me.pnlFundalAplicatieReadOnly.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFundalAplicatieReadOnly.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlFundalAplicatieReadOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFundalAplicatieReadOnly.ForeColor = System.Drawing.Color.Black
        Me.pnlFundalAplicatieReadOnly.Location = New System.Drawing.Point(150, 3)
        Me.pnlFundalAplicatieReadOnly.Name = "pnlFundalAplicatieReadOnly"
        Me.pnlFundalAplicatieReadOnly.Size = New System.Drawing.Size(45, 27)
        Me.pnlFundalAplicatieReadOnly.TabIndex = 98
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 13)
        Me.Label18.TabIndex = 97
        Me.Label18.Text = "Camp needitabil"
        '
        'tpAcad
        '
        Me.tpAcad.Controls.Add(Me.GroupBox3)
        Me.tpAcad.Controls.Add(Me.GroupBox2)
        Me.tpAcad.Controls.Add(Me.ckbInsertUltimOperator)
        Me.tpAcad.Controls.Add(Me.ckbSelectEntitateLaClick)
        Me.tpAcad.Location = New System.Drawing.Point(4, 22)
        Me.tpAcad.Name = "tpAcad"
        Me.tpAcad.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAcad.Size = New System.Drawing.Size(603, 512)
        Me.tpAcad.TabIndex = 7
        Me.tpAcad.Text = "ACAD"
        Me.tpAcad.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox3.Controls.Add(Me.cmbTipTextACAD)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(60, 303)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(482, 58)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        '
        'cmbTipTextACAD
        '
        Me.cmbTipTextACAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipTextACAD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTipTextACAD.FormattingEnabled = True
        Me.cmbTipTextACAD.Items.AddRange(New Object() {"Normal", "Majuscule", "Minuscule"})
        Me.cmbTipTextACAD.Location = New System.Drawing.Point(255, 19)
        Me.cmbTipTextACAD.Name = "cmbTipTextACAD"
        Me.cmbTipTextACAD.Size = New System.Drawing.Size(157, 21)
        Me.cmbTipTextACAD.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Tip formatare litere preluate"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox2.Controls.Add(Me.cmbZecimaleAcad)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(60, 239)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(482, 58)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'cmbZecimaleAcad
        '
        Me.cmbZecimaleAcad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZecimaleAcad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbZecimaleAcad.FormattingEnabled = True
        Me.cmbZecimaleAcad.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbZecimaleAcad.Location = New System.Drawing.Point(255, 19)
        Me.cmbZecimaleAcad.Name = "cmbZecimaleAcad"
        Me.cmbZecimaleAcad.Size = New System.Drawing.Size(64, 21)
        Me.cmbZecimaleAcad.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(217, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Numar zecimale a valorilor numerice preluate"
        '
        'ckbInsertUltimOperator
        '
        Me.ckbInsertUltimOperator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ckbInsertUltimOperator.AutoSize = True
        Me.ckbInsertUltimOperator.Checked = True
        Me.ckbInsertUltimOperator.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbInsertUltimOperator.Location = New System.Drawing.Point(60, 182)
        Me.ckbInsertUltimOperator.Name = "ckbInsertUltimOperator"
        Me.ckbInsertUltimOperator.Size = New System.Drawing.Size(187, 17)
        Me.ckbInsertUltimOperator.TabIndex = 1
        Me.ckbInsertUltimOperator.Text = "Insereaza automat ultimul operator"
        Me.ckbInsertUltimOperator.UseVisualStyleBackColor = True
        '
        'ckbSelectEntitateLaClick
        '
        Me.ckbSelectEntitateLaClick.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ckbSelectEntitateLaClick.AutoSize = True
        Me.ckbSelectEntitateLaClick.Location = New System.Drawing.Point(60, 151)
        Me.ckbSelectEntitateLaClick.Name = "ckbSelectEntitateLaClick"
        Me.ckbSelectEntitateLaClick.Size = New System.Drawing.Size(221, 17)
        Me.ckbSelectEntitateLaClick.TabIndex = 0
        Me.ckbSelectEntitateLaClick.Text = "Adauga valoare entitate la un singur click"
        Me.ckbSelectEntitateLaClick.UseVisualStyleBackColor = True
        '
        'tpNeutilizate
        '
        Me.tpNeutilizate.Controls.Add(Me.Panel6)
        Me.tpNeutilizate.Controls.Add(Me.Panel3)
        Me.tpNeutilizate.Location = New System.Drawing.Point(4, 22)
        Me.tpNeutilizate.Name = "tpNeutilizate"
        Me.tpNeutilizate.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNeutilizate.Size = New System.Drawing.Size(603, 512)
        Me.tpNeutilizate.TabIndex = 6
        Me.tpNeutilizate.Text = "Neutilizate"
        Me.tpNeutilizate.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.chkSimbolAlfaInvObDev)
        Me.Panel6.Location = New System.Drawing.Point(14, 214)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(266, 20)
        Me.Panel6.TabIndex = 167
        '
        'chkSimbolAlfaInvObDev
        '
        Me.chkSimbolAlfaInvObDev.Location = New System.Drawing.Point(4, 1)
        Me.chkSimbolAlfaInvObDev.Name = "chkSimbolAlfaInvObDev"
        Me.chkSimbolAlfaInvObDev.Size = New System.Drawing.Size(218, 16)
        Me.chkSimbolAlfaInvObDev.TabIndex = 143
        Me.chkSimbolAlfaInvObDev.Text = "Afiseaza Simbol Investie - Obiect - Deviz"
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.chkSimbolInvObDev)
        Me.Panel3.Location = New System.Drawing.Point(14, 240)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(266, 20)
        Me.Panel3.TabIndex = 163
        '
        'chkSimbolInvObDev
        '
        Me.chkSimbolInvObDev.Location = New System.Drawing.Point(4, 1)
        Me.chkSimbolInvObDev.Name = "chkSimbolInvObDev"
        Me.chkSimbolInvObDev.Size = New System.Drawing.Size(218, 16)
        Me.chkSimbolInvObDev.TabIndex = 143
        Me.chkSimbolInvObDev.Text = "Afiseaza Poziţii Investie - Obiect - Deviz"
        '
        'pnlAscundeSus
        '
        Me.pnlAscundeSus.BackColor = System.Drawing.Color.Transparent
        Me.pnlAscundeSus.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAscundeSus.Location = New System.Drawing.Point(0, 0)
        Me.pnlAscundeSus.Name = "pnlAscundeSus"
        Me.pnlAscundeSus.Size = New System.Drawing.Size(611, 22)
        Me.pnlAscundeSus.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(17, 591)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(363, 13)
        Me.Label20.TabIndex = 112
        Me.Label20.Text = "Nota: Aceste setari au efect numai dupa repornirea modulelor deja deschise"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(637, 589)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(717, 589)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Location = New System.Drawing.Point(123, 232)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(344, 34)
        Me.Panel10.TabIndex = 104
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Green
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.ForeColor = System.Drawing.Color.Green
        Me.Panel12.Location = New System.Drawing.Point(294, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(45, 26)
        Me.Panel12.TabIndex = 98
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 13)
        Me.Label11.TabIndex = 97
        Me.Label11.Text = "Pret din oferta de pret"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Panel17)
        Me.Panel15.Controls.Add(Me.Label12)
        Me.Panel15.Location = New System.Drawing.Point(123, 184)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(344, 34)
        Me.Panel15.TabIndex = 104
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Blue
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.ForeColor = System.Drawing.Color.Blue
        Me.Panel17.Location = New System.Drawing.Point(294, 3)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(45, 26)
        Me.Panel17.TabIndex = 98
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 13)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "Pret referinta"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Panel19)
        Me.Panel18.Controls.Add(Me.Label13)
        Me.Panel18.Location = New System.Drawing.Point(123, 136)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(344, 34)
        Me.Panel18.TabIndex = 104
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Red
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.ForeColor = System.Drawing.Color.Red
        Me.Panel19.Location = New System.Drawing.Point(294, 3)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(45, 26)
        Me.Panel19.TabIndex = 98
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(189, 13)
        Me.Label13.TabIndex = 97
        Me.Label13.Text = "Pret din baza de pret sau alta investitie"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Panel21)
        Me.Panel20.Controls.Add(Me.Label14)
        Me.Panel20.Location = New System.Drawing.Point(123, 88)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(344, 34)
        Me.Panel20.TabIndex = 104
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Maroon
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.ForeColor = System.Drawing.Color.Maroon
        Me.Panel21.Location = New System.Drawing.Point(294, 3)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(45, 26)
        Me.Panel21.TabIndex = 98
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 97
        Me.Label14.Text = "Pret setat manual"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Panel24)
        Me.Panel22.Controls.Add(Me.Label16)
        Me.Panel22.Location = New System.Drawing.Point(123, 40)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(344, 34)
        Me.Panel22.TabIndex = 110
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Black
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.ForeColor = System.Drawing.Color.Black
        Me.Panel24.Location = New System.Drawing.Point(294, 3)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(45, 26)
        Me.Panel24.TabIndex = 98
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(132, 13)
        Me.Label16.TabIndex = 97
        Me.Label16.Text = "Resursa noua, pret resetat"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(123, 296)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 23)
        Me.Button1.TabIndex = 109
        Me.Button1.TabStop = False
        Me.Button1.Text = "Resetare culori"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'fdSetartAplicatie
        '
        Me.fdSetartAplicatie.AllowVerticalFonts = False
        Me.fdSetartAplicatie.FontMustExist = True
        Me.fdSetartAplicatie.ShowEffects = False
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(797, 589)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 7
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'DsOptiuniAplicatie1
        '
        Me.DsOptiuniAplicatie1.DataSetName = "dsOptiuniAplicatie"
        Me.DsOptiuniAplicatie1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 400
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Aplicatie"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 75
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Needitabil"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 75
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Editabil"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 75
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Editabil"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'Panel35
        '
        Me.Panel35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel35.BackColor = System.Drawing.Color.Transparent
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.chkAddArt_Provenienta_Art_NC)
        Me.Panel35.Location = New System.Drawing.Point(21, 375)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(422, 20)
        Me.Panel35.TabIndex = 186
        '
        'chkAddArt_Provenienta_Art_NC
        '
        Me.chkAddArt_Provenienta_Art_NC.Location = New System.Drawing.Point(4, -2)
        Me.chkAddArt_Provenienta_Art_NC.Name = "chkAddArt_Provenienta_Art_NC"
        Me.chkAddArt_Provenienta_Art_NC.Size = New System.Drawing.Size(403, 22)
        Me.chkAddArt_Provenienta_Art_NC.TabIndex = 143
        Me.chkAddArt_Provenienta_Art_NC.Text = "Adaugare articole si norme compuse - afiseaza provenienta (indicator si capitol)"
        '
        'frmOptiuniAplicatie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 624)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Label20)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptiuniAplicatie"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optiuni aplicatie"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tcOptiuni.ResumeLayout(False)
        Me.tpGenerale.ResumeLayout(False)
        Me.panPermiteSimboluriAlfanumerice.ResumeLayout(False)
        Me.panEliberareLicentaServer.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.tpProiecte.ResumeLayout(False)
        Me.tpProiecte.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        CType(Me.txtDelayAdaugareExpert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.txtIntervalSaveDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFormatareBP.ResumeLayout(False)
        Me.grpResurse.ResumeLayout(False)
        Me.grpResurse.PerformLayout()
        Me.grpEchipamente.ResumeLayout(False)
        Me.grpEchipamente.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.tpCalculAutomat.ResumeLayout(False)
        CType(Me.dgvSelectieCalculAutomat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFormatari.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.dgvSetariCuloare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.tpAcad.ResumeLayout(False)
        Me.tpAcad.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpNeutilizate.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        CType(Me.DsOptiuniAplicatie1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel35.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
