Partial Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tcCaracteristici = New System.Windows.Forms.TabControl()
        Me.tbpagProprietati = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.dgv_Proprietati = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcol_Proprietati_NumeColoana = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Proprietati_Bifat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Proprietati_DenumireProprietate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Proprietati_Valoare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbpagAlias = New System.Windows.Forms.TabPage()
        Me.dgv_Alias = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolAlias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsAlias = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Alias_Adauga = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Alias_Modifica = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Alias_Sterge = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbpagPreturiFurnizori = New System.Windows.Forms.TabPage()
        Me.dgv_Pret_Furnizor = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgvtbc_Consultare_CodEx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_DataExpirare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_Pret = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_Furnizor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_Judet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Consultare_codMaterialOferta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_consultare_codPretMaterialOferta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsConsultarePreturiTot = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSeteazaPretLaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugaOferta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergeOferta = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAdaugaOfertaLaFavorite = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergeOfertaDinFavorite = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificareOferta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificarePretOferta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificaPretReferinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificareFraht = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFisaTehnicaOferta = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEliminaFiltruColConsult = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chk_Furnizor_OferteInValabilitate = New System.Windows.Forms.CheckBox()
        Me.cmb_Furnizor_Furnizor = New System.Windows.Forms.ComboBox()
        Me.cmb_Furnizor_Criteriu = New System.Windows.Forms.ComboBox()
        Me.cmb_Furnizor_TipCriteriu = New System.Windows.Forms.ComboBox()
        Me.tbpagPreturiFavorite = New System.Windows.Forms.TabPage()
        Me.dgv_Pret_Favorit = New GarneTo.Utilitare.DataGridViewExport()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbOferteInValabilitate_Favorit = New System.Windows.Forms.CheckBox()
        Me.tbpagPreturiReferinta = New System.Windows.Forms.TabPage()
        Me.dgv_Pret_Referinta = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgvtbc_CautareRef_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_CautareRef_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_CautareRef_UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_CautareRef_Pret = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_CautareRef_Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_CautareRef_Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbpagFraht = New System.Windows.Forms.TabPage()
        Me.dgv_Fraht = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgvtbc_Fraht_Capacitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_TipAuto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_Proprietate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_VitezaMedie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_PretAlteCheltuieli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_MonedaAlteCheltuieli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_PretManopera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_MonedaManopera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_ConsumCarburant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_Pret = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbc_Fraht_Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmb_Fraht_Criteriu = New System.Windows.Forms.ComboBox()
        Me.cmb_Fraht_TipCriteriu = New System.Windows.Forms.ComboBox()
        Me.tbpagUtilizare = New System.Windows.Forms.TabPage()
        Me.pnlMatBenef = New System.Windows.Forms.Panel()
        Me.tbpagPretCalculatUtilaj = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtCantitate = New GarneTo.Utilitare.NumericTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCursEuro = New GarneTo.Utilitare.NumericTextBox()
        Me.txtPretCarburant = New GarneTo.Utilitare.NumericTextBox()
        Me.txtConsumCarburant = New GarneTo.Utilitare.NumericTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtFormulaCalculUti = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbMonedaPretCarburant = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPretManopera = New GarneTo.Utilitare.NumericTextBox()
        Me.cmbMonedaAlteCheltuieli = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbMonedaPretManopera = New System.Windows.Forms.ComboBox()
        Me.txtAlteCheltuieli = New GarneTo.Utilitare.NumericTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbpagPretCalculatTRA = New System.Windows.Forms.TabPage()
        Me.txtCheltuieliTransport = New GarneTo.Utilitare.NumericTextBox()
        Me.txtPretManoperaTRA = New GarneTo.Utilitare.NumericTextBox()
        Me.txtOreFunctionare = New GarneTo.Utilitare.NumericTextBox()
        Me.txtCapacitateAuto = New GarneTo.Utilitare.NumericTextBox()
        Me.txtKmParcursi = New GarneTo.Utilitare.NumericTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtToneTransportate = New GarneTo.Utilitare.NumericTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFormulaCalculTRA = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmsTab = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiListaNoua = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmsCapTabelCautare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NrZecimaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tscmbNrZecimale = New System.Windows.Forms.ToolStripComboBox()
        Me.separatorInitial = New System.Windows.Forms.ToolStripSeparator()
        Me.separatorInserare = New System.Windows.Forms.ToolStripSeparator()
        Me.SalveazaSetariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.cmsFiltru = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiFiltru = New System.Windows.Forms.ToolStripMenuItem()
        Me.ltb__CampMaiMicCaValoare = New GarneTo.Utilitare.LabelTextBox()
        Me.ltb__CampMaiMareCaValoare = New GarneTo.Utilitare.LabelTextBox()
        Me.ltb__CampEgalValoare = New GarneTo.Utilitare.LabelTextBox()
        Me.ltb__CampMaiMareSauEgalCaValoare = New GarneTo.Utilitare.LabelTextBox()
        Me.ltb__CampMaiMicSauEgalCaValoare = New GarneTo.Utilitare.LabelTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ltb__CampIncepeCuValoare = New GarneTo.Utilitare.LabelTextBox()
        Me.ltb__CampIncepeCuSiContineValoare = New GarneTo.Utilitare.LabelTextBox()
        Me.ltb__CampContineValoare = New GarneTo.Utilitare.LabelTextBox()
        Me.tsmiEliminaFiltruColListaNoua = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEliminaFiltru = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkAlwaysOnTop = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblLiniiGrid = New System.Windows.Forms.Label()
        Me.plnRadioButoane = New System.Windows.Forms.Panel()
        Me.rbtPretCalculatTransport = New System.Windows.Forms.RadioButton()
        Me.rbtPretCalculatUtilaj = New System.Windows.Forms.RadioButton()
        Me.rbtUtilizare = New System.Windows.Forms.RadioButton()
        Me.rbtFraht = New System.Windows.Forms.RadioButton()
        Me.rbtPreturiReferinta = New System.Windows.Forms.RadioButton()
        Me.rbtPreturiFavorite = New System.Windows.Forms.RadioButton()
        Me.rbtPreturiFurnizori = New System.Windows.Forms.RadioButton()
        Me.rbtAlias = New System.Windows.Forms.RadioButton()
        Me.rbtProprietati = New System.Windows.Forms.RadioButton()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tcCaracteristici.SuspendLayout()
        Me.tbpagProprietati.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgv_Proprietati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpagAlias.SuspendLayout()
        CType(Me.dgv_Alias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsAlias.SuspendLayout()
        Me.tbpagPreturiFurnizori.SuspendLayout()
        CType(Me.dgv_Pret_Furnizor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsConsultarePreturiTot.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tbpagPreturiFavorite.SuspendLayout()
        CType(Me.dgv_Pret_Favorit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpagPreturiReferinta.SuspendLayout()
        CType(Me.dgv_Pret_Referinta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpagFraht.SuspendLayout()
        CType(Me.dgv_Fraht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.tbpagUtilizare.SuspendLayout()
        Me.tbpagPretCalculatUtilaj.SuspendLayout()
        Me.tbpagPretCalculatTRA.SuspendLayout()
        Me.cmsTab.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCapTabelCautare.SuspendLayout()
        Me.cmsFiltru.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.plnRadioButoane.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcCaracteristici
        '
        Me.tcCaracteristici.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcCaracteristici.Controls.Add(Me.tbpagProprietati)
        Me.tcCaracteristici.Controls.Add(Me.tbpagAlias)
        Me.tcCaracteristici.Controls.Add(Me.tbpagPreturiFurnizori)
        Me.tcCaracteristici.Controls.Add(Me.tbpagPreturiFavorite)
        Me.tcCaracteristici.Controls.Add(Me.tbpagPreturiReferinta)
        Me.tcCaracteristici.Controls.Add(Me.tbpagFraht)
        Me.tcCaracteristici.Controls.Add(Me.tbpagUtilizare)
        Me.tcCaracteristici.Controls.Add(Me.tbpagPretCalculatUtilaj)
        Me.tcCaracteristici.Controls.Add(Me.tbpagPretCalculatTRA)
        Me.tcCaracteristici.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcCaracteristici.Location = New System.Drawing.Point(0, 37)
        Me.tcCaracteristici.Name = "tcCaracteristici"
        Me.tcCaracteristici.SelectedIndex = 0
        Me.tcCaracteristici.Size = New System.Drawing.Size(1063, 267)
        Me.tcCaracteristici.TabIndex = 0
        Me.tcCaracteristici.TabStop = False
        '
        'tbpagProprietati
        '
        Me.tbpagProprietati.Controls.Add(Me.Panel1)
        Me.tbpagProprietati.Location = New System.Drawing.Point(4, 25)
        Me.tbpagProprietati.Name = "tbpagProprietati"
        Me.tbpagProprietati.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpagProprietati.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagProprietati.TabIndex = 0
        Me.tbpagProprietati.Text = "Proprietati"
        Me.tbpagProprietati.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Panel1.Controls.Add(Me.dgv_Proprietati)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1049, 232)
        Me.Panel1.TabIndex = 18
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'dgv_Proprietati
        '
        Me.dgv_Proprietati.AfiseazaButonExport = True
        Me.dgv_Proprietati.AfiseazaButonExportPermanent = False
        Me.dgv_Proprietati.AllowUserToAddRows = False
        Me.dgv_Proprietati.AllowUserToDeleteRows = False
        Me.dgv_Proprietati.AutoGerenareColoane = False
        Me.dgv_Proprietati.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgv_Proprietati.BackgroundColor = System.Drawing.Color.Silver
        Me.dgv_Proprietati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Proprietati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcol_Proprietati_NumeColoana, Me.dgcol_Proprietati_Bifat, Me.dgcol_Proprietati_DenumireProprietate, Me.dgcol_Proprietati_Valoare})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Proprietati.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgv_Proprietati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Proprietati.Location = New System.Drawing.Point(0, 0)
        Me.dgv_Proprietati.Name = "dgv_Proprietati"
        Me.dgv_Proprietati.PermiteEditareaMultipla = False
        Me.dgv_Proprietati.Size = New System.Drawing.Size(1049, 232)
        Me.dgv_Proprietati.TabIndex = 18
        '
        'dgcol_Proprietati_NumeColoana
        '
        Me.dgcol_Proprietati_NumeColoana.HeaderText = "Nume Coloana Grid"
        Me.dgcol_Proprietati_NumeColoana.Name = "dgcol_Proprietati_NumeColoana"
        Me.dgcol_Proprietati_NumeColoana.ReadOnly = True
        Me.dgcol_Proprietati_NumeColoana.Visible = False
        '
        'dgcol_Proprietati_Bifat
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgcol_Proprietati_Bifat.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgcol_Proprietati_Bifat.HeaderText = "Bifat"
        Me.dgcol_Proprietati_Bifat.Name = "dgcol_Proprietati_Bifat"
        Me.dgcol_Proprietati_Bifat.ReadOnly = True
        Me.dgcol_Proprietati_Bifat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcol_Proprietati_Bifat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcol_Proprietati_Bifat.Visible = False
        '
        'dgcol_Proprietati_DenumireProprietate
        '
        Me.dgcol_Proprietati_DenumireProprietate.HeaderText = "Proprietate"
        Me.dgcol_Proprietati_DenumireProprietate.Name = "dgcol_Proprietati_DenumireProprietate"
        Me.dgcol_Proprietati_DenumireProprietate.ReadOnly = True
        Me.dgcol_Proprietati_DenumireProprietate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcol_Proprietati_DenumireProprietate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcol_Proprietati_DenumireProprietate.Width = 200
        '
        'dgcol_Proprietati_Valoare
        '
        Me.dgcol_Proprietati_Valoare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgcol_Proprietati_Valoare.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgcol_Proprietati_Valoare.HeaderText = "Valoare"
        Me.dgcol_Proprietati_Valoare.Name = "dgcol_Proprietati_Valoare"
        '
        'tbpagAlias
        '
        Me.tbpagAlias.Controls.Add(Me.dgv_Alias)
        Me.tbpagAlias.Location = New System.Drawing.Point(4, 25)
        Me.tbpagAlias.Name = "tbpagAlias"
        Me.tbpagAlias.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpagAlias.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagAlias.TabIndex = 9
        Me.tbpagAlias.Text = "Alias"
        Me.tbpagAlias.UseVisualStyleBackColor = True
        '
        'dgv_Alias
        '
        Me.dgv_Alias.AfiseazaButonExport = True
        Me.dgv_Alias.AfiseazaButonExportPermanent = False
        Me.dgv_Alias.AllowUserToAddRows = False
        Me.dgv_Alias.AllowUserToDeleteRows = False
        Me.dgv_Alias.AutoGerenareColoane = False
        Me.dgv_Alias.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgv_Alias.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.dgv_Alias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Alias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolAlias})
        Me.dgv_Alias.ContextMenuStrip = Me.cmsAlias
        Me.dgv_Alias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Alias.Location = New System.Drawing.Point(3, 3)
        Me.dgv_Alias.Name = "dgv_Alias"
        Me.dgv_Alias.PermiteEditareaMultipla = False
        Me.dgv_Alias.ReadOnly = True
        Me.dgv_Alias.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Alias.Size = New System.Drawing.Size(1049, 232)
        Me.dgv_Alias.StandardTab = True
        Me.dgv_Alias.TabIndex = 1
        '
        'dgcolAlias
        '
        Me.dgcolAlias.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolAlias.DataPropertyName = "Alias"
        Me.dgcolAlias.HeaderText = "Alias"
        Me.dgcolAlias.Name = "dgcolAlias"
        Me.dgcolAlias.ReadOnly = True
        '
        'cmsAlias
        '
        Me.cmsAlias.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Alias_Adauga, Me.tsmi_Alias_Modifica, Me.tsmi_Alias_Sterge})
        Me.cmsAlias.Name = "cmsAlias"
        Me.cmsAlias.Size = New System.Drawing.Size(151, 70)
        '
        'tsmi_Alias_Adauga
        '
        Me.tsmi_Alias_Adauga.Name = "tsmi_Alias_Adauga"
        Me.tsmi_Alias_Adauga.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmi_Alias_Adauga.Size = New System.Drawing.Size(150, 22)
        Me.tsmi_Alias_Adauga.Text = "Adauga"
        '
        'tsmi_Alias_Modifica
        '
        Me.tsmi_Alias_Modifica.Name = "tsmi_Alias_Modifica"
        Me.tsmi_Alias_Modifica.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.tsmi_Alias_Modifica.Size = New System.Drawing.Size(150, 22)
        Me.tsmi_Alias_Modifica.Text = "Modificare"
        '
        'tsmi_Alias_Sterge
        '
        Me.tsmi_Alias_Sterge.Name = "tsmi_Alias_Sterge"
        Me.tsmi_Alias_Sterge.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.tsmi_Alias_Sterge.Size = New System.Drawing.Size(150, 22)
        Me.tsmi_Alias_Sterge.Text = "Stergere"
        '
        'tbpagPreturiFurnizori
        '
        Me.tbpagPreturiFurnizori.Controls.Add(Me.dgv_Pret_Furnizor)
        Me.tbpagPreturiFurnizori.Controls.Add(Me.Panel3)
        Me.tbpagPreturiFurnizori.Location = New System.Drawing.Point(4, 25)
        Me.tbpagPreturiFurnizori.Name = "tbpagPreturiFurnizori"
        Me.tbpagPreturiFurnizori.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagPreturiFurnizori.TabIndex = 2
        Me.tbpagPreturiFurnizori.Text = "Preturi la furnizori"
        Me.tbpagPreturiFurnizori.UseVisualStyleBackColor = True
        '
        'dgv_Pret_Furnizor
        '
        Me.dgv_Pret_Furnizor.AfiseazaButonExport = True
        Me.dgv_Pret_Furnizor.AfiseazaButonExportPermanent = False
        Me.dgv_Pret_Furnizor.AllowUserToAddRows = False
        Me.dgv_Pret_Furnizor.AllowUserToDeleteRows = False
        Me.dgv_Pret_Furnizor.AutoGerenareColoane = False
        Me.dgv_Pret_Furnizor.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgv_Pret_Furnizor.BackgroundColor = System.Drawing.Color.Silver
        Me.dgv_Pret_Furnizor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Pret_Furnizor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_Consultare_CodEx, Me.dgvtbc_Consultare_Denumire, Me.dgvtbc_Consultare_UM, Me.dgvtbc_Consultare_Data, Me.dgvtbc_Consultare_DataExpirare, Me.dgvtbc_Consultare_Pret, Me.dgvtbc_Consultare_Moneda, Me.dgvtbc_Consultare_Furnizor, Me.dgvtbc_Consultare_Judet, Me.dgvtbc_Consultare_codMaterialOferta, Me.dgvtbc_consultare_codPretMaterialOferta})
        Me.dgv_Pret_Furnizor.ContextMenuStrip = Me.cmsConsultarePreturiTot
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Pret_Furnizor.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgv_Pret_Furnizor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Pret_Furnizor.Location = New System.Drawing.Point(0, 33)
        Me.dgv_Pret_Furnizor.Name = "dgv_Pret_Furnizor"
        Me.dgv_Pret_Furnizor.PermiteEditareaMultipla = False
        Me.dgv_Pret_Furnizor.ReadOnly = True
        Me.dgv_Pret_Furnizor.Size = New System.Drawing.Size(1055, 205)
        Me.dgv_Pret_Furnizor.TabIndex = 12
        '
        'dgvtbc_Consultare_CodEx
        '
        Me.dgvtbc_Consultare_CodEx.DataPropertyName = "codEx"
        Me.dgvtbc_Consultare_CodEx.HeaderText = "Cod"
        Me.dgvtbc_Consultare_CodEx.Name = "dgvtbc_Consultare_CodEx"
        Me.dgvtbc_Consultare_CodEx.ReadOnly = True
        Me.dgvtbc_Consultare_CodEx.Width = 80
        '
        'dgvtbc_Consultare_Denumire
        '
        Me.dgvtbc_Consultare_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbc_Consultare_Denumire.HeaderText = "Denumire"
        Me.dgvtbc_Consultare_Denumire.Name = "dgvtbc_Consultare_Denumire"
        Me.dgvtbc_Consultare_Denumire.ReadOnly = True
        Me.dgvtbc_Consultare_Denumire.Width = 200
        '
        'dgvtbc_Consultare_UM
        '
        Me.dgvtbc_Consultare_UM.DataPropertyName = "UM"
        Me.dgvtbc_Consultare_UM.HeaderText = "UM"
        Me.dgvtbc_Consultare_UM.Name = "dgvtbc_Consultare_UM"
        Me.dgvtbc_Consultare_UM.ReadOnly = True
        Me.dgvtbc_Consultare_UM.Width = 70
        '
        'dgvtbc_Consultare_Data
        '
        Me.dgvtbc_Consultare_Data.DataPropertyName = "Data"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.dgvtbc_Consultare_Data.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvtbc_Consultare_Data.HeaderText = "Data"
        Me.dgvtbc_Consultare_Data.Name = "dgvtbc_Consultare_Data"
        Me.dgvtbc_Consultare_Data.ReadOnly = True
        Me.dgvtbc_Consultare_Data.Width = 80
        '
        'dgvtbc_Consultare_DataExpirare
        '
        Me.dgvtbc_Consultare_DataExpirare.DataPropertyName = "DataExpirare"
        Me.dgvtbc_Consultare_DataExpirare.HeaderText = "Data expirare"
        Me.dgvtbc_Consultare_DataExpirare.Name = "dgvtbc_Consultare_DataExpirare"
        Me.dgvtbc_Consultare_DataExpirare.ReadOnly = True
        '
        'dgvtbc_Consultare_Pret
        '
        Me.dgvtbc_Consultare_Pret.DataPropertyName = "Pret"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.dgvtbc_Consultare_Pret.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvtbc_Consultare_Pret.HeaderText = "Pret"
        Me.dgvtbc_Consultare_Pret.Name = "dgvtbc_Consultare_Pret"
        Me.dgvtbc_Consultare_Pret.ReadOnly = True
        Me.dgvtbc_Consultare_Pret.Width = 70
        '
        'dgvtbc_Consultare_Moneda
        '
        Me.dgvtbc_Consultare_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbc_Consultare_Moneda.HeaderText = "Moneda"
        Me.dgvtbc_Consultare_Moneda.Name = "dgvtbc_Consultare_Moneda"
        Me.dgvtbc_Consultare_Moneda.ReadOnly = True
        Me.dgvtbc_Consultare_Moneda.Width = 70
        '
        'dgvtbc_Consultare_Furnizor
        '
        Me.dgvtbc_Consultare_Furnizor.DataPropertyName = "Furnizor"
        Me.dgvtbc_Consultare_Furnizor.HeaderText = "Furnizor"
        Me.dgvtbc_Consultare_Furnizor.Name = "dgvtbc_Consultare_Furnizor"
        Me.dgvtbc_Consultare_Furnizor.ReadOnly = True
        Me.dgvtbc_Consultare_Furnizor.Width = 200
        '
        'dgvtbc_Consultare_Judet
        '
        Me.dgvtbc_Consultare_Judet.DataPropertyName = "Judet"
        Me.dgvtbc_Consultare_Judet.HeaderText = "Judet"
        Me.dgvtbc_Consultare_Judet.Name = "dgvtbc_Consultare_Judet"
        Me.dgvtbc_Consultare_Judet.ReadOnly = True
        '
        'dgvtbc_Consultare_codMaterialOferta
        '
        Me.dgvtbc_Consultare_codMaterialOferta.DataPropertyName = "codMaterialOferta"
        Me.dgvtbc_Consultare_codMaterialOferta.HeaderText = "codMaterialOferta"
        Me.dgvtbc_Consultare_codMaterialOferta.Name = "dgvtbc_Consultare_codMaterialOferta"
        Me.dgvtbc_Consultare_codMaterialOferta.ReadOnly = True
        Me.dgvtbc_Consultare_codMaterialOferta.Visible = False
        '
        'dgvtbc_consultare_codPretMaterialOferta
        '
        Me.dgvtbc_consultare_codPretMaterialOferta.DataPropertyName = "codPret"
        Me.dgvtbc_consultare_codPretMaterialOferta.HeaderText = "Cod pret material oferta"
        Me.dgvtbc_consultare_codPretMaterialOferta.Name = "dgvtbc_consultare_codPretMaterialOferta"
        Me.dgvtbc_consultare_codPretMaterialOferta.ReadOnly = True
        Me.dgvtbc_consultare_codPretMaterialOferta.Visible = False
        '
        'cmsConsultarePreturiTot
        '
        Me.cmsConsultarePreturiTot.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSeteazaPretLaResursa, Me.tsmiAdaugaOferta, Me.tsmiStergeOferta, Me.ToolStripSeparator1, Me.tsmiAdaugaOfertaLaFavorite, Me.tsmiStergeOfertaDinFavorite, Me.tsmiModificareOferta, Me.tsmiModificarePretOferta, Me.tsmiModificaPretReferinta, Me.tsmiModificareFraht, Me.tsmiFisaTehnicaOferta, Me.ToolStripSeparator13, Me.ToolStripMenuItem11, Me.tsmiEliminaFiltruColConsult, Me.ToolStripMenuItem28})
        Me.cmsConsultarePreturiTot.Name = "ContextMenuStrip1"
        Me.cmsConsultarePreturiTot.Size = New System.Drawing.Size(239, 302)
        '
        'tsmiSeteazaPretLaResursa
        '
        Me.tsmiSeteazaPretLaResursa.Name = "tsmiSeteazaPretLaResursa"
        Me.tsmiSeteazaPretLaResursa.Size = New System.Drawing.Size(238, 22)
        Me.tsmiSeteazaPretLaResursa.Text = "Seteaza pret la resursa"
        '
        'tsmiAdaugaOferta
        '
        Me.tsmiAdaugaOferta.Name = "tsmiAdaugaOferta"
        Me.tsmiAdaugaOferta.Size = New System.Drawing.Size(238, 22)
        Me.tsmiAdaugaOferta.Text = "Adauga oferta"
        '
        'tsmiStergeOferta
        '
        Me.tsmiStergeOferta.Name = "tsmiStergeOferta"
        Me.tsmiStergeOferta.Size = New System.Drawing.Size(238, 22)
        Me.tsmiStergeOferta.Text = "Sterge oferta"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(235, 6)
        '
        'tsmiAdaugaOfertaLaFavorite
        '
        Me.tsmiAdaugaOfertaLaFavorite.Name = "tsmiAdaugaOfertaLaFavorite"
        Me.tsmiAdaugaOfertaLaFavorite.Size = New System.Drawing.Size(238, 22)
        Me.tsmiAdaugaOfertaLaFavorite.Text = "Adauga oferta la reprezentative"
        '
        'tsmiStergeOfertaDinFavorite
        '
        Me.tsmiStergeOfertaDinFavorite.Name = "tsmiStergeOfertaDinFavorite"
        Me.tsmiStergeOfertaDinFavorite.Size = New System.Drawing.Size(238, 22)
        Me.tsmiStergeOfertaDinFavorite.Text = "Sterge oferta din reprezentative"
        '
        'tsmiModificareOferta
        '
        Me.tsmiModificareOferta.Name = "tsmiModificareOferta"
        Me.tsmiModificareOferta.Size = New System.Drawing.Size(238, 22)
        Me.tsmiModificareOferta.Text = "Modificare oferta"
        '
        'tsmiModificarePretOferta
        '
        Me.tsmiModificarePretOferta.Name = "tsmiModificarePretOferta"
        Me.tsmiModificarePretOferta.Size = New System.Drawing.Size(238, 22)
        Me.tsmiModificarePretOferta.Text = "Modificare pret oferta"
        '
        'tsmiModificaPretReferinta
        '
        Me.tsmiModificaPretReferinta.Name = "tsmiModificaPretReferinta"
        Me.tsmiModificaPretReferinta.Size = New System.Drawing.Size(238, 22)
        Me.tsmiModificaPretReferinta.Text = "Modifica pret referinta"
        '
        'tsmiModificareFraht
        '
        Me.tsmiModificareFraht.Name = "tsmiModificareFraht"
        Me.tsmiModificareFraht.Size = New System.Drawing.Size(238, 22)
        Me.tsmiModificareFraht.Text = "Modificare Fraht"
        '
        'tsmiFisaTehnicaOferta
        '
        Me.tsmiFisaTehnicaOferta.Name = "tsmiFisaTehnicaOferta"
        Me.tsmiFisaTehnicaOferta.Size = New System.Drawing.Size(238, 22)
        Me.tsmiFisaTehnicaOferta.Text = "Fisa tehnica"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(235, 6)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripMenuItem11.Text = "Filtru"
        '
        'tsmiEliminaFiltruColConsult
        '
        Me.tsmiEliminaFiltruColConsult.Name = "tsmiEliminaFiltruColConsult"
        Me.tsmiEliminaFiltruColConsult.Size = New System.Drawing.Size(238, 22)
        Me.tsmiEliminaFiltruColConsult.Text = "Elimina filtru coloana"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripMenuItem28.Text = "Elimina filtru"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chk_Furnizor_OferteInValabilitate)
        Me.Panel3.Controls.Add(Me.cmb_Furnizor_Furnizor)
        Me.Panel3.Controls.Add(Me.cmb_Furnizor_Criteriu)
        Me.Panel3.Controls.Add(Me.cmb_Furnizor_TipCriteriu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1055, 33)
        Me.Panel3.TabIndex = 15
        '
        'chk_Furnizor_OferteInValabilitate
        '
        Me.chk_Furnizor_OferteInValabilitate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_Furnizor_OferteInValabilitate.AutoSize = True
        Me.chk_Furnizor_OferteInValabilitate.Location = New System.Drawing.Point(759, 8)
        Me.chk_Furnizor_OferteInValabilitate.Name = "chk_Furnizor_OferteInValabilitate"
        Me.chk_Furnizor_OferteInValabilitate.Size = New System.Drawing.Size(143, 17)
        Me.chk_Furnizor_OferteInValabilitate.TabIndex = 50
        Me.chk_Furnizor_OferteInValabilitate.Text = "Doar oferte in valabilitate"
        Me.chk_Furnizor_OferteInValabilitate.UseVisualStyleBackColor = True
        '
        'cmb_Furnizor_Furnizor
        '
        Me.cmb_Furnizor_Furnizor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Furnizor_Furnizor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmb_Furnizor_Furnizor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmb_Furnizor_Furnizor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Furnizor_Furnizor.Location = New System.Drawing.Point(908, 6)
        Me.cmb_Furnizor_Furnizor.Name = "cmb_Furnizor_Furnizor"
        Me.cmb_Furnizor_Furnizor.Size = New System.Drawing.Size(139, 21)
        Me.cmb_Furnizor_Furnizor.TabIndex = 49
        '
        'cmb_Furnizor_Criteriu
        '
        Me.cmb_Furnizor_Criteriu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Furnizor_Criteriu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmb_Furnizor_Criteriu.FormattingEnabled = True
        Me.cmb_Furnizor_Criteriu.Location = New System.Drawing.Point(130, 6)
        Me.cmb_Furnizor_Criteriu.Name = "cmb_Furnizor_Criteriu"
        Me.cmb_Furnizor_Criteriu.Size = New System.Drawing.Size(623, 21)
        Me.cmb_Furnizor_Criteriu.TabIndex = 14
        '
        'cmb_Furnizor_TipCriteriu
        '
        Me.cmb_Furnizor_TipCriteriu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Furnizor_TipCriteriu.FormattingEnabled = True
        Me.cmb_Furnizor_TipCriteriu.Items.AddRange(New Object() {"Incepe cu ...", "Contine ...", "Incepe cu ... si contine ....", "Exact ..."})
        Me.cmb_Furnizor_TipCriteriu.Location = New System.Drawing.Point(3, 6)
        Me.cmb_Furnizor_TipCriteriu.Name = "cmb_Furnizor_TipCriteriu"
        Me.cmb_Furnizor_TipCriteriu.Size = New System.Drawing.Size(121, 21)
        Me.cmb_Furnizor_TipCriteriu.TabIndex = 13
        '
        'tbpagPreturiFavorite
        '
        Me.tbpagPreturiFavorite.Controls.Add(Me.dgv_Pret_Favorit)
        Me.tbpagPreturiFavorite.Controls.Add(Me.cbOferteInValabilitate_Favorit)
        Me.tbpagPreturiFavorite.Location = New System.Drawing.Point(4, 25)
        Me.tbpagPreturiFavorite.Name = "tbpagPreturiFavorite"
        Me.tbpagPreturiFavorite.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagPreturiFavorite.TabIndex = 3
        Me.tbpagPreturiFavorite.Text = "Ofeta reprezentativa"
        Me.tbpagPreturiFavorite.UseVisualStyleBackColor = True
        '
        'dgv_Pret_Favorit
        '
        Me.dgv_Pret_Favorit.AfiseazaButonExport = True
        Me.dgv_Pret_Favorit.AfiseazaButonExportPermanent = False
        Me.dgv_Pret_Favorit.AllowUserToAddRows = False
        Me.dgv_Pret_Favorit.AllowUserToDeleteRows = False
        Me.dgv_Pret_Favorit.AutoGerenareColoane = False
        Me.dgv_Pret_Favorit.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgv_Pret_Favorit.BackgroundColor = System.Drawing.Color.Silver
        Me.dgv_Pret_Favorit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Pret_Favorit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13})
        Me.dgv_Pret_Favorit.ContextMenuStrip = Me.cmsConsultarePreturiTot
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Pret_Favorit.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgv_Pret_Favorit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Pret_Favorit.Location = New System.Drawing.Point(0, 17)
        Me.dgv_Pret_Favorit.Name = "dgv_Pret_Favorit"
        Me.dgv_Pret_Favorit.PermiteEditareaMultipla = False
        Me.dgv_Pret_Favorit.ReadOnly = True
        Me.dgv_Pret_Favorit.Size = New System.Drawing.Size(1055, 221)
        Me.dgv_Pret_Favorit.TabIndex = 10
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "codEx"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cod"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Denumire"
        DataGridViewCellStyle23.Format = "d"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn4.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "UM"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Data"
        DataGridViewCellStyle15.Format = "d"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "DataExpirare"
        DataGridViewCellStyle16.Format = "d"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data expirare"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Pret"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn10.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Moneda"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Furnizor"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Furnizor"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 200
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Judet"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Judet"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 200
        '
        'cbOferteInValabilitate_Favorit
        '
        Me.cbOferteInValabilitate_Favorit.AutoSize = True
        Me.cbOferteInValabilitate_Favorit.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbOferteInValabilitate_Favorit.Location = New System.Drawing.Point(0, 0)
        Me.cbOferteInValabilitate_Favorit.Name = "cbOferteInValabilitate_Favorit"
        Me.cbOferteInValabilitate_Favorit.Size = New System.Drawing.Size(1055, 17)
        Me.cbOferteInValabilitate_Favorit.TabIndex = 51
        Me.cbOferteInValabilitate_Favorit.Text = "Doar oferte in valabilitate"
        Me.cbOferteInValabilitate_Favorit.UseVisualStyleBackColor = True
        '
        'tbpagPreturiReferinta
        '
        Me.tbpagPreturiReferinta.Controls.Add(Me.dgv_Pret_Referinta)
        Me.tbpagPreturiReferinta.Location = New System.Drawing.Point(4, 25)
        Me.tbpagPreturiReferinta.Name = "tbpagPreturiReferinta"
        Me.tbpagPreturiReferinta.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagPreturiReferinta.TabIndex = 4
        Me.tbpagPreturiReferinta.Text = "Preturi referinta"
        Me.tbpagPreturiReferinta.UseVisualStyleBackColor = True
        '
        'dgv_Pret_Referinta
        '
        Me.dgv_Pret_Referinta.AfiseazaButonExport = True
        Me.dgv_Pret_Referinta.AfiseazaButonExportPermanent = False
        Me.dgv_Pret_Referinta.AllowUserToAddRows = False
        Me.dgv_Pret_Referinta.AllowUserToDeleteRows = False
        Me.dgv_Pret_Referinta.AutoGerenareColoane = False
        Me.dgv_Pret_Referinta.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgv_Pret_Referinta.BackgroundColor = System.Drawing.Color.Silver
        Me.dgv_Pret_Referinta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Pret_Referinta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_CautareRef_Simbol, Me.dgvtbc_CautareRef_Denumire, Me.dgvtbc_CautareRef_UM, Me.dgvtbc_CautareRef_Pret, Me.dgvtbc_CautareRef_Moneda, Me.dgvtbc_CautareRef_Data})
        Me.dgv_Pret_Referinta.ContextMenuStrip = Me.cmsConsultarePreturiTot
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Pret_Referinta.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgv_Pret_Referinta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Pret_Referinta.Location = New System.Drawing.Point(0, 0)
        Me.dgv_Pret_Referinta.Name = "dgv_Pret_Referinta"
        Me.dgv_Pret_Referinta.PermiteEditareaMultipla = False
        Me.dgv_Pret_Referinta.ReadOnly = True
        Me.dgv_Pret_Referinta.Size = New System.Drawing.Size(1055, 238)
        Me.dgv_Pret_Referinta.TabIndex = 11
        '
        'dgvtbc_CautareRef_Simbol
        '
        Me.dgvtbc_CautareRef_Simbol.DataPropertyName = "codEx"
        Me.dgvtbc_CautareRef_Simbol.HeaderText = "Simbol"
        Me.dgvtbc_CautareRef_Simbol.Name = "dgvtbc_CautareRef_Simbol"
        Me.dgvtbc_CautareRef_Simbol.ReadOnly = True
        '
        'dgvtbc_CautareRef_Denumire
        '
        Me.dgvtbc_CautareRef_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbc_CautareRef_Denumire.HeaderText = "Denumire"
        Me.dgvtbc_CautareRef_Denumire.Name = "dgvtbc_CautareRef_Denumire"
        Me.dgvtbc_CautareRef_Denumire.ReadOnly = True
        '
        'dgvtbc_CautareRef_UM
        '
        Me.dgvtbc_CautareRef_UM.DataPropertyName = "UM"
        Me.dgvtbc_CautareRef_UM.HeaderText = "UM"
        Me.dgvtbc_CautareRef_UM.Name = "dgvtbc_CautareRef_UM"
        Me.dgvtbc_CautareRef_UM.ReadOnly = True
        '
        'dgvtbc_CautareRef_Pret
        '
        Me.dgvtbc_CautareRef_Pret.DataPropertyName = "Pret"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.dgvtbc_CautareRef_Pret.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvtbc_CautareRef_Pret.HeaderText = "Pret"
        Me.dgvtbc_CautareRef_Pret.Name = "dgvtbc_CautareRef_Pret"
        Me.dgvtbc_CautareRef_Pret.ReadOnly = True
        Me.dgvtbc_CautareRef_Pret.Width = 70
        '
        'dgvtbc_CautareRef_Moneda
        '
        Me.dgvtbc_CautareRef_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbc_CautareRef_Moneda.HeaderText = "Moneda"
        Me.dgvtbc_CautareRef_Moneda.Name = "dgvtbc_CautareRef_Moneda"
        Me.dgvtbc_CautareRef_Moneda.ReadOnly = True
        Me.dgvtbc_CautareRef_Moneda.Width = 70
        '
        'dgvtbc_CautareRef_Data
        '
        Me.dgvtbc_CautareRef_Data.DataPropertyName = "Data"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.dgvtbc_CautareRef_Data.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvtbc_CautareRef_Data.HeaderText = "Data"
        Me.dgvtbc_CautareRef_Data.Name = "dgvtbc_CautareRef_Data"
        Me.dgvtbc_CautareRef_Data.ReadOnly = True
        Me.dgvtbc_CautareRef_Data.Width = 70
        '
        'tbpagFraht
        '
        Me.tbpagFraht.Controls.Add(Me.dgv_Fraht)
        Me.tbpagFraht.Controls.Add(Me.Panel4)
        Me.tbpagFraht.Location = New System.Drawing.Point(4, 25)
        Me.tbpagFraht.Name = "tbpagFraht"
        Me.tbpagFraht.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagFraht.TabIndex = 0
        Me.tbpagFraht.Text = "Fraht"
        Me.tbpagFraht.UseVisualStyleBackColor = True
        '
        'dgv_Fraht
        '
        Me.dgv_Fraht.AfiseazaButonExport = True
        Me.dgv_Fraht.AfiseazaButonExportPermanent = False
        Me.dgv_Fraht.AllowUserToAddRows = False
        Me.dgv_Fraht.AllowUserToDeleteRows = False
        Me.dgv_Fraht.AutoGerenareColoane = False
        Me.dgv_Fraht.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgv_Fraht.BackgroundColor = System.Drawing.Color.Silver
        Me.dgv_Fraht.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Fraht.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_Fraht_Capacitate, Me.dgvtbc_Fraht_Denumire, Me.dgvtbc_Fraht_TipAuto, Me.dgvtbc_Fraht_Proprietate, Me.dgvtbc_Fraht_VitezaMedie, Me.dgvtbc_Fraht_PretAlteCheltuieli, Me.dgvtbc_Fraht_MonedaAlteCheltuieli, Me.dgvtbc_Fraht_PretManopera, Me.dgvtbc_Fraht_MonedaManopera, Me.dgvtbc_Fraht_ConsumCarburant, Me.dgvtbc_Fraht_Data, Me.dgvtbc_Fraht_Pret, Me.dgvtbc_Fraht_Moneda})
        Me.dgv_Fraht.ContextMenuStrip = Me.cmsConsultarePreturiTot
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Fraht.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgv_Fraht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Fraht.Location = New System.Drawing.Point(0, 32)
        Me.dgv_Fraht.Name = "dgv_Fraht"
        Me.dgv_Fraht.PermiteEditareaMultipla = False
        Me.dgv_Fraht.ReadOnly = True
        Me.dgv_Fraht.Size = New System.Drawing.Size(1055, 206)
        Me.dgv_Fraht.TabIndex = 12
        '
        'dgvtbc_Fraht_Capacitate
        '
        Me.dgvtbc_Fraht_Capacitate.DataPropertyName = "Capacitatea"
        Me.dgvtbc_Fraht_Capacitate.HeaderText = "Capacitate"
        Me.dgvtbc_Fraht_Capacitate.Name = "dgvtbc_Fraht_Capacitate"
        Me.dgvtbc_Fraht_Capacitate.ReadOnly = True
        '
        'dgvtbc_Fraht_Denumire
        '
        Me.dgvtbc_Fraht_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbc_Fraht_Denumire.HeaderText = "Denumire"
        Me.dgvtbc_Fraht_Denumire.Name = "dgvtbc_Fraht_Denumire"
        Me.dgvtbc_Fraht_Denumire.ReadOnly = True
        '
        'dgvtbc_Fraht_TipAuto
        '
        Me.dgvtbc_Fraht_TipAuto.DataPropertyName = "TipAuto"
        Me.dgvtbc_Fraht_TipAuto.HeaderText = "Tip auto"
        Me.dgvtbc_Fraht_TipAuto.Name = "dgvtbc_Fraht_TipAuto"
        Me.dgvtbc_Fraht_TipAuto.ReadOnly = True
        '
        'dgvtbc_Fraht_Proprietate
        '
        Me.dgvtbc_Fraht_Proprietate.DataPropertyName = "Proprietatea"
        Me.dgvtbc_Fraht_Proprietate.HeaderText = "Proprietate"
        Me.dgvtbc_Fraht_Proprietate.Name = "dgvtbc_Fraht_Proprietate"
        Me.dgvtbc_Fraht_Proprietate.ReadOnly = True
        '
        'dgvtbc_Fraht_VitezaMedie
        '
        Me.dgvtbc_Fraht_VitezaMedie.DataPropertyName = "VitezaMedie"
        Me.dgvtbc_Fraht_VitezaMedie.HeaderText = "Viteza Medie"
        Me.dgvtbc_Fraht_VitezaMedie.Name = "dgvtbc_Fraht_VitezaMedie"
        Me.dgvtbc_Fraht_VitezaMedie.ReadOnly = True
        '
        'dgvtbc_Fraht_PretAlteCheltuieli
        '
        Me.dgvtbc_Fraht_PretAlteCheltuieli.DataPropertyName = "pretAlteChelt"
        Me.dgvtbc_Fraht_PretAlteCheltuieli.HeaderText = "Pret Alte Cheltuieli"
        Me.dgvtbc_Fraht_PretAlteCheltuieli.Name = "dgvtbc_Fraht_PretAlteCheltuieli"
        Me.dgvtbc_Fraht_PretAlteCheltuieli.ReadOnly = True
        '
        'dgvtbc_Fraht_MonedaAlteCheltuieli
        '
        Me.dgvtbc_Fraht_MonedaAlteCheltuieli.DataPropertyName = "pretAlteCheltMoneda"
        Me.dgvtbc_Fraht_MonedaAlteCheltuieli.HeaderText = "Moneda Alte Cheltuieli"
        Me.dgvtbc_Fraht_MonedaAlteCheltuieli.Name = "dgvtbc_Fraht_MonedaAlteCheltuieli"
        Me.dgvtbc_Fraht_MonedaAlteCheltuieli.ReadOnly = True
        '
        'dgvtbc_Fraht_PretManopera
        '
        Me.dgvtbc_Fraht_PretManopera.DataPropertyName = "pretManopera"
        Me.dgvtbc_Fraht_PretManopera.HeaderText = "Pret Manopera"
        Me.dgvtbc_Fraht_PretManopera.Name = "dgvtbc_Fraht_PretManopera"
        Me.dgvtbc_Fraht_PretManopera.ReadOnly = True
        '
        'dgvtbc_Fraht_MonedaManopera
        '
        Me.dgvtbc_Fraht_MonedaManopera.DataPropertyName = "pretManoperaMoneda"
        Me.dgvtbc_Fraht_MonedaManopera.HeaderText = "Moneda Manopera"
        Me.dgvtbc_Fraht_MonedaManopera.Name = "dgvtbc_Fraht_MonedaManopera"
        Me.dgvtbc_Fraht_MonedaManopera.ReadOnly = True
        '
        'dgvtbc_Fraht_ConsumCarburant
        '
        Me.dgvtbc_Fraht_ConsumCarburant.DataPropertyName = "ConsumCarburant"
        Me.dgvtbc_Fraht_ConsumCarburant.HeaderText = "Consum Carburant"
        Me.dgvtbc_Fraht_ConsumCarburant.Name = "dgvtbc_Fraht_ConsumCarburant"
        Me.dgvtbc_Fraht_ConsumCarburant.ReadOnly = True
        '
        'dgvtbc_Fraht_Data
        '
        Me.dgvtbc_Fraht_Data.DataPropertyName = "Data"
        Me.dgvtbc_Fraht_Data.HeaderText = "Data"
        Me.dgvtbc_Fraht_Data.Name = "dgvtbc_Fraht_Data"
        Me.dgvtbc_Fraht_Data.ReadOnly = True
        '
        'dgvtbc_Fraht_Pret
        '
        Me.dgvtbc_Fraht_Pret.DataPropertyName = "Pret"
        Me.dgvtbc_Fraht_Pret.HeaderText = "Pret"
        Me.dgvtbc_Fraht_Pret.Name = "dgvtbc_Fraht_Pret"
        Me.dgvtbc_Fraht_Pret.ReadOnly = True
        '
        'dgvtbc_Fraht_Moneda
        '
        Me.dgvtbc_Fraht_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbc_Fraht_Moneda.HeaderText = "Moneda"
        Me.dgvtbc_Fraht_Moneda.Name = "dgvtbc_Fraht_Moneda"
        Me.dgvtbc_Fraht_Moneda.ReadOnly = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmb_Fraht_Criteriu)
        Me.Panel4.Controls.Add(Me.cmb_Fraht_TipCriteriu)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1055, 32)
        Me.Panel4.TabIndex = 16
        '
        'cmb_Fraht_Criteriu
        '
        Me.cmb_Fraht_Criteriu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Fraht_Criteriu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmb_Fraht_Criteriu.FormattingEnabled = True
        Me.cmb_Fraht_Criteriu.Location = New System.Drawing.Point(130, 6)
        Me.cmb_Fraht_Criteriu.Name = "cmb_Fraht_Criteriu"
        Me.cmb_Fraht_Criteriu.Size = New System.Drawing.Size(916, 21)
        Me.cmb_Fraht_Criteriu.TabIndex = 14
        '
        'cmb_Fraht_TipCriteriu
        '
        Me.cmb_Fraht_TipCriteriu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Fraht_TipCriteriu.FormattingEnabled = True
        Me.cmb_Fraht_TipCriteriu.Items.AddRange(New Object() {"Incepe cu ...", "Contine ...", "Incepe cu ... si contine ....", "Exact ..."})
        Me.cmb_Fraht_TipCriteriu.Location = New System.Drawing.Point(3, 6)
        Me.cmb_Fraht_TipCriteriu.Name = "cmb_Fraht_TipCriteriu"
        Me.cmb_Fraht_TipCriteriu.Size = New System.Drawing.Size(121, 21)
        Me.cmb_Fraht_TipCriteriu.TabIndex = 13
        '
        'tbpagUtilizare
        '
        Me.tbpagUtilizare.Controls.Add(Me.pnlMatBenef)
        Me.tbpagUtilizare.Location = New System.Drawing.Point(4, 25)
        Me.tbpagUtilizare.Name = "tbpagUtilizare"
        Me.tbpagUtilizare.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpagUtilizare.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagUtilizare.TabIndex = 1
        Me.tbpagUtilizare.Text = "Utilizare"
        Me.tbpagUtilizare.UseVisualStyleBackColor = True
        '
        'pnlMatBenef
        '
        Me.pnlMatBenef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMatBenef.Location = New System.Drawing.Point(3, 3)
        Me.pnlMatBenef.Name = "pnlMatBenef"
        Me.pnlMatBenef.Size = New System.Drawing.Size(1049, 232)
        Me.pnlMatBenef.TabIndex = 0
        '
        'tbpagPretCalculatUtilaj
        '
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label21)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.txtCantitate)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label19)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.txtCursEuro)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.txtPretCarburant)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.txtConsumCarburant)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label11)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.txtFormulaCalculUti)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label1)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label3)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label10)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label9)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label4)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label8)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.cmbMonedaPretCarburant)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label5)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.txtPretManopera)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.cmbMonedaAlteCheltuieli)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label6)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label7)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.cmbMonedaPretManopera)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.txtAlteCheltuieli)
        Me.tbpagPretCalculatUtilaj.Controls.Add(Me.Label12)
        Me.tbpagPretCalculatUtilaj.Location = New System.Drawing.Point(4, 25)
        Me.tbpagPretCalculatUtilaj.Name = "tbpagPretCalculatUtilaj"
        Me.tbpagPretCalculatUtilaj.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpagPretCalculatUtilaj.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagPretCalculatUtilaj.TabIndex = 7
        Me.tbpagPretCalculatUtilaj.Text = "PretCalculatUtilaj"
        Me.tbpagPretCalculatUtilaj.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(431, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "Cantitate"
        '
        'txtCantitate
        '
        Me.txtCantitate.Enabled = False
        Me.txtCantitate.Location = New System.Drawing.Point(489, 33)
        Me.txtCantitate.Name = "txtCantitate"
        Me.txtCantitate.NumberFormat = ""
        Me.txtCantitate.ReadOnly = True
        Me.txtCantitate.Size = New System.Drawing.Size(113, 20)
        Me.txtCantitate.TabIndex = 47
        Me.txtCantitate.Text = "0"
        Me.txtCantitate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCantitate.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(431, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 13)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "Curs euro"
        '
        'txtCursEuro
        '
        Me.txtCursEuro.Enabled = False
        Me.txtCursEuro.Location = New System.Drawing.Point(489, 11)
        Me.txtCursEuro.Name = "txtCursEuro"
        Me.txtCursEuro.NumberFormat = ""
        Me.txtCursEuro.ReadOnly = True
        Me.txtCursEuro.Size = New System.Drawing.Size(113, 20)
        Me.txtCursEuro.TabIndex = 45
        Me.txtCursEuro.Text = "0"
        Me.txtCursEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCursEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtPretCarburant
        '
        Me.txtPretCarburant.Location = New System.Drawing.Point(130, 36)
        Me.txtPretCarburant.Name = "txtPretCarburant"
        Me.txtPretCarburant.NumberFormat = ""
        Me.txtPretCarburant.Size = New System.Drawing.Size(113, 20)
        Me.txtPretCarburant.TabIndex = 42
        Me.txtPretCarburant.Text = "0"
        Me.txtPretCarburant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretCarburant.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtConsumCarburant
        '
        Me.txtConsumCarburant.Location = New System.Drawing.Point(130, 11)
        Me.txtConsumCarburant.Name = "txtConsumCarburant"
        Me.txtConsumCarburant.NumberFormat = ""
        Me.txtConsumCarburant.Size = New System.Drawing.Size(113, 20)
        Me.txtConsumCarburant.TabIndex = 41
        Me.txtConsumCarburant.Text = "0"
        Me.txtConsumCarburant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtConsumCarburant.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(297, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Formula de calcul :"
        '
        'txtFormulaCalculUti
        '
        Me.txtFormulaCalculUti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFormulaCalculUti.Location = New System.Drawing.Point(300, 85)
        Me.txtFormulaCalculUti.Multiline = True
        Me.txtFormulaCalculUti.Name = "txtFormulaCalculUti"
        Me.txtFormulaCalculUti.ReadOnly = True
        Me.txtFormulaCalculUti.Size = New System.Drawing.Size(456, 104)
        Me.txtFormulaCalculUti.TabIndex = 39
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Consum carburant"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Pret carburant"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(249, 146)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "/ ora"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(249, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "/ ora"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Moneda pret carburant"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(249, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "l / ora"
        '
        'cmbMonedaPretCarburant
        '
        Me.cmbMonedaPretCarburant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonedaPretCarburant.FormattingEnabled = True
        Me.cmbMonedaPretCarburant.Items.AddRange(New Object() {"lei", "euro"})
        Me.cmbMonedaPretCarburant.Location = New System.Drawing.Point(130, 62)
        Me.cmbMonedaPretCarburant.Name = "cmbMonedaPretCarburant"
        Me.cmbMonedaPretCarburant.Size = New System.Drawing.Size(113, 21)
        Me.cmbMonedaPretCarburant.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Pret manopera"
        '
        'txtPretManopera
        '
        Me.txtPretManopera.Location = New System.Drawing.Point(130, 89)
        Me.txtPretManopera.Name = "txtPretManopera"
        Me.txtPretManopera.NumberFormat = ""
        Me.txtPretManopera.Size = New System.Drawing.Size(113, 20)
        Me.txtPretManopera.TabIndex = 43
        Me.txtPretManopera.Text = "0"
        Me.txtPretManopera.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretManopera.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbMonedaAlteCheltuieli
        '
        Me.cmbMonedaAlteCheltuieli.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonedaAlteCheltuieli.FormattingEnabled = True
        Me.cmbMonedaAlteCheltuieli.Items.AddRange(New Object() {"lei", "euro"})
        Me.cmbMonedaAlteCheltuieli.Location = New System.Drawing.Point(130, 168)
        Me.cmbMonedaAlteCheltuieli.Name = "cmbMonedaAlteCheltuieli"
        Me.cmbMonedaAlteCheltuieli.Size = New System.Drawing.Size(113, 21)
        Me.cmbMonedaAlteCheltuieli.TabIndex = 35
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Moneda pret manopera"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Moneda alte cheltuieli"
        '
        'cmbMonedaPretManopera
        '
        Me.cmbMonedaPretManopera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonedaPretManopera.FormattingEnabled = True
        Me.cmbMonedaPretManopera.Items.AddRange(New Object() {"lei", "euro"})
        Me.cmbMonedaPretManopera.Location = New System.Drawing.Point(130, 115)
        Me.cmbMonedaPretManopera.Name = "cmbMonedaPretManopera"
        Me.cmbMonedaPretManopera.Size = New System.Drawing.Size(113, 21)
        Me.cmbMonedaPretManopera.TabIndex = 31
        '
        'txtAlteCheltuieli
        '
        Me.txtAlteCheltuieli.Location = New System.Drawing.Point(130, 142)
        Me.txtAlteCheltuieli.Name = "txtAlteCheltuieli"
        Me.txtAlteCheltuieli.NumberFormat = ""
        Me.txtAlteCheltuieli.Size = New System.Drawing.Size(113, 20)
        Me.txtAlteCheltuieli.TabIndex = 44
        Me.txtAlteCheltuieli.Text = "0"
        Me.txtAlteCheltuieli.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAlteCheltuieli.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 148)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Alte cheltuieli"
        '
        'tbpagPretCalculatTRA
        '
        Me.tbpagPretCalculatTRA.Controls.Add(Me.txtCheltuieliTransport)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.txtPretManoperaTRA)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.txtOreFunctionare)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.txtCapacitateAuto)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.txtKmParcursi)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label18)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.txtToneTransportate)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label24)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label13)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.txtFormulaCalculTRA)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label14)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label15)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label16)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label17)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label20)
        Me.tbpagPretCalculatTRA.Controls.Add(Me.Label23)
        Me.tbpagPretCalculatTRA.Location = New System.Drawing.Point(4, 25)
        Me.tbpagPretCalculatTRA.Name = "tbpagPretCalculatTRA"
        Me.tbpagPretCalculatTRA.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpagPretCalculatTRA.Size = New System.Drawing.Size(1055, 238)
        Me.tbpagPretCalculatTRA.TabIndex = 8
        Me.tbpagPretCalculatTRA.Text = "PretCalculatTRA"
        Me.tbpagPretCalculatTRA.UseVisualStyleBackColor = True
        '
        'txtCheltuieliTransport
        '
        Me.txtCheltuieliTransport.Location = New System.Drawing.Point(132, 162)
        Me.txtCheltuieliTransport.Name = "txtCheltuieliTransport"
        Me.txtCheltuieliTransport.NumberFormat = ""
        Me.txtCheltuieliTransport.Size = New System.Drawing.Size(113, 20)
        Me.txtCheltuieliTransport.TabIndex = 68
        Me.txtCheltuieliTransport.Text = "0"
        Me.txtCheltuieliTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheltuieliTransport.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtPretManoperaTRA
        '
        Me.txtPretManoperaTRA.Location = New System.Drawing.Point(132, 104)
        Me.txtPretManoperaTRA.Name = "txtPretManoperaTRA"
        Me.txtPretManoperaTRA.NumberFormat = ""
        Me.txtPretManoperaTRA.Size = New System.Drawing.Size(113, 20)
        Me.txtPretManoperaTRA.TabIndex = 66
        Me.txtPretManoperaTRA.Text = "0"
        Me.txtPretManoperaTRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretManoperaTRA.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtOreFunctionare
        '
        Me.txtOreFunctionare.Location = New System.Drawing.Point(132, 81)
        Me.txtOreFunctionare.Name = "txtOreFunctionare"
        Me.txtOreFunctionare.NumberFormat = ""
        Me.txtOreFunctionare.Size = New System.Drawing.Size(113, 20)
        Me.txtOreFunctionare.TabIndex = 65
        Me.txtOreFunctionare.Text = "0"
        Me.txtOreFunctionare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOreFunctionare.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtCapacitateAuto
        '
        Me.txtCapacitateAuto.Location = New System.Drawing.Point(132, 52)
        Me.txtCapacitateAuto.Name = "txtCapacitateAuto"
        Me.txtCapacitateAuto.NumberFormat = ""
        Me.txtCapacitateAuto.Size = New System.Drawing.Size(113, 20)
        Me.txtCapacitateAuto.TabIndex = 64
        Me.txtCapacitateAuto.Text = "0"
        Me.txtCapacitateAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCapacitateAuto.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtKmParcursi
        '
        Me.txtKmParcursi.Location = New System.Drawing.Point(132, 139)
        Me.txtKmParcursi.Name = "txtKmParcursi"
        Me.txtKmParcursi.NumberFormat = ""
        Me.txtKmParcursi.Size = New System.Drawing.Size(113, 20)
        Me.txtKmParcursi.TabIndex = 67
        Me.txtKmParcursi.Text = "0"
        Me.txtKmParcursi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKmParcursi.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 13)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "Km parcursi / cursa"
        '
        'txtToneTransportate
        '
        Me.txtToneTransportate.Location = New System.Drawing.Point(132, 30)
        Me.txtToneTransportate.Name = "txtToneTransportate"
        Me.txtToneTransportate.NumberFormat = ""
        Me.txtToneTransportate.ReadOnly = True
        Me.txtToneTransportate.Size = New System.Drawing.Size(113, 20)
        Me.txtToneTransportate.TabIndex = 61
        Me.txtToneTransportate.Text = "0"
        Me.txtToneTransportate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtToneTransportate.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 13)
        Me.Label24.TabIndex = 60
        Me.Label24.Text = "Tone transportate"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(300, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Formula de calcul :"
        '
        'txtFormulaCalculTRA
        '
        Me.txtFormulaCalculTRA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFormulaCalculTRA.Location = New System.Drawing.Point(303, 31)
        Me.txtFormulaCalculTRA.Multiline = True
        Me.txtFormulaCalculTRA.Name = "txtFormulaCalculTRA"
        Me.txtFormulaCalculTRA.ReadOnly = True
        Me.txtFormulaCalculTRA.Size = New System.Drawing.Size(456, 92)
        Me.txtFormulaCalculTRA.TabIndex = 58
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Capacitate auto"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 13)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "Ore functionare / cursa"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(251, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "lei / km"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(251, 107)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "lei / ora"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 110)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Pret manopera"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 166)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 13)
        Me.Label23.TabIndex = 51
        Me.Label23.Text = "Cheltuieli transport"
        '
        'cmsTab
        '
        Me.cmsTab.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiListaNoua})
        Me.cmsTab.Name = "cmsTab"
        Me.cmsTab.Size = New System.Drawing.Size(129, 26)
        '
        'tsmiListaNoua
        '
        Me.tsmiListaNoua.Name = "tsmiListaNoua"
        Me.tsmiListaNoua.Size = New System.Drawing.Size(128, 22)
        Me.tsmiListaNoua.Text = "Lista noua"
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrev.Location = New System.Drawing.Point(5, 5)
        Me.btnPrev.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(21, 23)
        Me.btnPrev.TabIndex = 1
        Me.btnPrev.Text = "<<"
        Me.btnPrev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(26, 5)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(20, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = ">>"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Enabled = False
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Location = New System.Drawing.Point(981, 5)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 3
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(809, 5)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(900, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'cmsCapTabelCautare
        '
        Me.cmsCapTabelCautare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NrZecimaleToolStripMenuItem, Me.separatorInitial, Me.separatorInserare, Me.SalveazaSetariToolStripMenuItem})
        Me.cmsCapTabelCautare.Name = "cmsCapTabelCautare"
        Me.cmsCapTabelCautare.Size = New System.Drawing.Size(150, 60)
        '
        'NrZecimaleToolStripMenuItem
        '
        Me.NrZecimaleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscmbNrZecimale})
        Me.NrZecimaleToolStripMenuItem.Name = "NrZecimaleToolStripMenuItem"
        Me.NrZecimaleToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.NrZecimaleToolStripMenuItem.Text = "Nr zecimale"
        '
        'tscmbNrZecimale
        '
        Me.tscmbNrZecimale.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.tscmbNrZecimale.Name = "tscmbNrZecimale"
        Me.tscmbNrZecimale.Size = New System.Drawing.Size(121, 23)
        '
        'separatorInitial
        '
        Me.separatorInitial.Name = "separatorInitial"
        Me.separatorInitial.Size = New System.Drawing.Size(146, 6)
        '
        'separatorInserare
        '
        Me.separatorInserare.Name = "separatorInserare"
        Me.separatorInserare.Size = New System.Drawing.Size(146, 6)
        '
        'SalveazaSetariToolStripMenuItem
        '
        Me.SalveazaSetariToolStripMenuItem.Name = "SalveazaSetariToolStripMenuItem"
        Me.SalveazaSetariToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.SalveazaSetariToolStripMenuItem.Text = "Salveaza setari"
        '
        'lblTitlu
        '
        Me.lblTitlu.AutoSize = True
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(0, 13)
        Me.lblTitlu.TabIndex = 6
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmsFiltru
        '
        Me.cmsFiltru.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFiltru, Me.tsmiEliminaFiltruColListaNoua, Me.tsmiEliminaFiltru})
        Me.cmsFiltru.Name = "cmsFiltru"
        Me.cmsFiltru.Size = New System.Drawing.Size(187, 70)
        '
        'tsmiFiltru
        '
        Me.tsmiFiltru.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ltb__CampMaiMicCaValoare, Me.ltb__CampMaiMareCaValoare, Me.ltb__CampEgalValoare, Me.ltb__CampMaiMareSauEgalCaValoare, Me.ltb__CampMaiMicSauEgalCaValoare, Me.ToolStripSeparator3, Me.ltb__CampIncepeCuValoare, Me.ltb__CampIncepeCuSiContineValoare, Me.ltb__CampContineValoare})
        Me.tsmiFiltru.Name = "tsmiFiltru"
        Me.tsmiFiltru.Size = New System.Drawing.Size(186, 22)
        Me.tsmiFiltru.Text = "Filtru"
        '
        'ltb__CampMaiMicCaValoare
        '
        Me.ltb__CampMaiMicCaValoare.BackColor = System.Drawing.Color.Transparent
        Me.ltb__CampMaiMicCaValoare.Name = "ltb__CampMaiMicCaValoare"
        Me.ltb__CampMaiMicCaValoare.Size = New System.Drawing.Size(225, 26)
        Me.ltb__CampMaiMicCaValoare.TextLabelPanou = "Camp < "
        Me.ltb__CampMaiMicCaValoare.TextPanou = "Valoare"
        '
        'ltb__CampMaiMareCaValoare
        '
        Me.ltb__CampMaiMareCaValoare.BackColor = System.Drawing.Color.Transparent
        Me.ltb__CampMaiMareCaValoare.Name = "ltb__CampMaiMareCaValoare"
        Me.ltb__CampMaiMareCaValoare.Size = New System.Drawing.Size(225, 26)
        Me.ltb__CampMaiMareCaValoare.Text = "LabelTextBox2"
        Me.ltb__CampMaiMareCaValoare.TextLabelPanou = "Camp > "
        Me.ltb__CampMaiMareCaValoare.TextPanou = "Valoare"
        '
        'ltb__CampEgalValoare
        '
        Me.ltb__CampEgalValoare.BackColor = System.Drawing.Color.Transparent
        Me.ltb__CampEgalValoare.Name = "ltb__CampEgalValoare"
        Me.ltb__CampEgalValoare.Size = New System.Drawing.Size(225, 26)
        Me.ltb__CampEgalValoare.Text = "LabelTextBox3"
        Me.ltb__CampEgalValoare.TextLabelPanou = "Camp = "
        Me.ltb__CampEgalValoare.TextPanou = "Valoare"
        '
        'ltb__CampMaiMareSauEgalCaValoare
        '
        Me.ltb__CampMaiMareSauEgalCaValoare.BackColor = System.Drawing.Color.Transparent
        Me.ltb__CampMaiMareSauEgalCaValoare.Name = "ltb__CampMaiMareSauEgalCaValoare"
        Me.ltb__CampMaiMareSauEgalCaValoare.Size = New System.Drawing.Size(225, 26)
        Me.ltb__CampMaiMareSauEgalCaValoare.Text = "LabelTextBox4"
        Me.ltb__CampMaiMareSauEgalCaValoare.TextLabelPanou = "Camp >= "
        Me.ltb__CampMaiMareSauEgalCaValoare.TextPanou = "Valoare"
        '
        'ltb__CampMaiMicSauEgalCaValoare
        '
        Me.ltb__CampMaiMicSauEgalCaValoare.BackColor = System.Drawing.Color.Transparent
        Me.ltb__CampMaiMicSauEgalCaValoare.Name = "ltb__CampMaiMicSauEgalCaValoare"
        Me.ltb__CampMaiMicSauEgalCaValoare.Size = New System.Drawing.Size(225, 26)
        Me.ltb__CampMaiMicSauEgalCaValoare.Text = "LabelTextBox5"
        Me.ltb__CampMaiMicSauEgalCaValoare.TextLabelPanou = "Camp <= "
        Me.ltb__CampMaiMicSauEgalCaValoare.TextPanou = "Valoare"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(282, 6)
        '
        'ltb__CampIncepeCuValoare
        '
        Me.ltb__CampIncepeCuValoare.BackColor = System.Drawing.Color.Transparent
        Me.ltb__CampIncepeCuValoare.Name = "ltb__CampIncepeCuValoare"
        Me.ltb__CampIncepeCuValoare.Size = New System.Drawing.Size(225, 26)
        Me.ltb__CampIncepeCuValoare.Text = "LabelTextBox6"
        Me.ltb__CampIncepeCuValoare.TextLabelPanou = "Incepe cu ... "
        Me.ltb__CampIncepeCuValoare.TextPanou = "Valoare"
        '
        'ltb__CampIncepeCuSiContineValoare
        '
        Me.ltb__CampIncepeCuSiContineValoare.BackColor = System.Drawing.Color.Transparent
        Me.ltb__CampIncepeCuSiContineValoare.Name = "ltb__CampIncepeCuSiContineValoare"
        Me.ltb__CampIncepeCuSiContineValoare.Size = New System.Drawing.Size(225, 26)
        Me.ltb__CampIncepeCuSiContineValoare.Text = "LabelTextBox7"
        Me.ltb__CampIncepeCuSiContineValoare.TextLabelPanou = "Incepe cu ... si contine ... "
        Me.ltb__CampIncepeCuSiContineValoare.TextPanou = "Valoare"
        '
        'ltb__CampContineValoare
        '
        Me.ltb__CampContineValoare.BackColor = System.Drawing.Color.Transparent
        Me.ltb__CampContineValoare.Name = "ltb__CampContineValoare"
        Me.ltb__CampContineValoare.Size = New System.Drawing.Size(225, 26)
        Me.ltb__CampContineValoare.Text = "LabelTextBox8"
        Me.ltb__CampContineValoare.TextLabelPanou = "Contine ... "
        Me.ltb__CampContineValoare.TextPanou = "Valoare"
        '
        'tsmiEliminaFiltruColListaNoua
        '
        Me.tsmiEliminaFiltruColListaNoua.Name = "tsmiEliminaFiltruColListaNoua"
        Me.tsmiEliminaFiltruColListaNoua.Size = New System.Drawing.Size(186, 22)
        Me.tsmiEliminaFiltruColListaNoua.Text = "Elimina filtru coloana"
        '
        'tsmiEliminaFiltru
        '
        Me.tsmiEliminaFiltru.Name = "tsmiEliminaFiltru"
        Me.tsmiEliminaFiltru.Size = New System.Drawing.Size(186, 22)
        Me.tsmiEliminaFiltru.Text = "Elimina filtru"
        '
        'chkAlwaysOnTop
        '
        Me.chkAlwaysOnTop.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkAlwaysOnTop.AutoSize = True
        Me.chkAlwaysOnTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkAlwaysOnTop.Location = New System.Drawing.Point(49, 7)
        Me.chkAlwaysOnTop.Name = "chkAlwaysOnTop"
        Me.chkAlwaysOnTop.Size = New System.Drawing.Size(117, 19)
        Me.chkAlwaysOnTop.TabIndex = 14
        Me.chkAlwaysOnTop.Text = "Always on Top"
        Me.chkAlwaysOnTop.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblLiniiGrid)
        Me.Panel2.Controls.Add(Me.btnApply)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Controls.Add(Me.btnPrev)
        Me.Panel2.Controls.Add(Me.chkAlwaysOnTop)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 304)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1063, 31)
        Me.Panel2.TabIndex = 15
        '
        'lblLiniiGrid
        '
        Me.lblLiniiGrid.AutoSize = True
        Me.lblLiniiGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLiniiGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiniiGrid.Location = New System.Drawing.Point(172, 8)
        Me.lblLiniiGrid.Name = "lblLiniiGrid"
        Me.lblLiniiGrid.Size = New System.Drawing.Size(17, 17)
        Me.lblLiniiGrid.TabIndex = 15
        Me.lblLiniiGrid.Text = "1"
        '
        'plnRadioButoane
        '
        Me.plnRadioButoane.Controls.Add(Me.rbtPretCalculatTransport)
        Me.plnRadioButoane.Controls.Add(Me.rbtPretCalculatUtilaj)
        Me.plnRadioButoane.Controls.Add(Me.rbtUtilizare)
        Me.plnRadioButoane.Controls.Add(Me.rbtFraht)
        Me.plnRadioButoane.Controls.Add(Me.rbtPreturiReferinta)
        Me.plnRadioButoane.Controls.Add(Me.rbtPreturiFavorite)
        Me.plnRadioButoane.Controls.Add(Me.rbtPreturiFurnizori)
        Me.plnRadioButoane.Controls.Add(Me.rbtAlias)
        Me.plnRadioButoane.Controls.Add(Me.rbtProprietati)
        Me.plnRadioButoane.Dock = System.Windows.Forms.DockStyle.Top
        Me.plnRadioButoane.Location = New System.Drawing.Point(0, 13)
        Me.plnRadioButoane.Name = "plnRadioButoane"
        Me.plnRadioButoane.Size = New System.Drawing.Size(1063, 24)
        Me.plnRadioButoane.TabIndex = 16
        '
        'rbtPretCalculatTransport
        '
        Me.rbtPretCalculatTransport.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtPretCalculatTransport.AutoSize = True
        Me.rbtPretCalculatTransport.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtPretCalculatTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtPretCalculatTransport.ForeColor = System.Drawing.Color.Blue
        Me.rbtPretCalculatTransport.Location = New System.Drawing.Point(731, 0)
        Me.rbtPretCalculatTransport.Name = "rbtPretCalculatTransport"
        Me.rbtPretCalculatTransport.Size = New System.Drawing.Size(89, 24)
        Me.rbtPretCalculatTransport.TabIndex = 10
        Me.rbtPretCalculatTransport.Text = "Pret calculat"
        Me.rbtPretCalculatTransport.UseVisualStyleBackColor = True
        '
        'rbtPretCalculatUtilaj
        '
        Me.rbtPretCalculatUtilaj.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtPretCalculatUtilaj.AutoSize = True
        Me.rbtPretCalculatUtilaj.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtPretCalculatUtilaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtPretCalculatUtilaj.ForeColor = System.Drawing.Color.Blue
        Me.rbtPretCalculatUtilaj.Location = New System.Drawing.Point(642, 0)
        Me.rbtPretCalculatUtilaj.Name = "rbtPretCalculatUtilaj"
        Me.rbtPretCalculatUtilaj.Size = New System.Drawing.Size(89, 24)
        Me.rbtPretCalculatUtilaj.TabIndex = 8
        Me.rbtPretCalculatUtilaj.Text = "Pret calculat"
        Me.rbtPretCalculatUtilaj.UseVisualStyleBackColor = True
        '
        'rbtUtilizare
        '
        Me.rbtUtilizare.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtUtilizare.AutoSize = True
        Me.rbtUtilizare.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtUtilizare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtUtilizare.ForeColor = System.Drawing.Color.Blue
        Me.rbtUtilizare.Location = New System.Drawing.Point(493, 0)
        Me.rbtUtilizare.Name = "rbtUtilizare"
        Me.rbtUtilizare.Size = New System.Drawing.Size(149, 24)
        Me.rbtUtilizare.TabIndex = 7
        Me.rbtUtilizare.Text = "Articole de provenienta"
        Me.rbtUtilizare.UseVisualStyleBackColor = True
        '
        'rbtFraht
        '
        Me.rbtFraht.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtFraht.AutoSize = True
        Me.rbtFraht.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtFraht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtFraht.ForeColor = System.Drawing.Color.Blue
        Me.rbtFraht.Location = New System.Drawing.Point(447, 0)
        Me.rbtFraht.Name = "rbtFraht"
        Me.rbtFraht.Size = New System.Drawing.Size(46, 24)
        Me.rbtFraht.TabIndex = 4
        Me.rbtFraht.Text = "Fraht"
        Me.rbtFraht.UseVisualStyleBackColor = True
        '
        'rbtPreturiReferinta
        '
        Me.rbtPreturiReferinta.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtPreturiReferinta.AutoSize = True
        Me.rbtPreturiReferinta.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtPreturiReferinta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtPreturiReferinta.ForeColor = System.Drawing.Color.Blue
        Me.rbtPreturiReferinta.Location = New System.Drawing.Point(324, 0)
        Me.rbtPreturiReferinta.Name = "rbtPreturiReferinta"
        Me.rbtPreturiReferinta.Size = New System.Drawing.Size(123, 24)
        Me.rbtPreturiReferinta.TabIndex = 3
        Me.rbtPreturiReferinta.Text = "Preturi de referinta"
        Me.rbtPreturiReferinta.UseVisualStyleBackColor = True
        '
        'rbtPreturiFavorite
        '
        Me.rbtPreturiFavorite.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtPreturiFavorite.AutoSize = True
        Me.rbtPreturiFavorite.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtPreturiFavorite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtPreturiFavorite.ForeColor = System.Drawing.Color.Blue
        Me.rbtPreturiFavorite.Location = New System.Drawing.Point(185, 0)
        Me.rbtPreturiFavorite.Name = "rbtPreturiFavorite"
        Me.rbtPreturiFavorite.Size = New System.Drawing.Size(139, 24)
        Me.rbtPreturiFavorite.TabIndex = 2
        Me.rbtPreturiFavorite.Text = "Preturi reprezentative"
        Me.rbtPreturiFavorite.UseVisualStyleBackColor = True
        '
        'rbtPreturiFurnizori
        '
        Me.rbtPreturiFurnizori.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtPreturiFurnizori.AutoSize = True
        Me.rbtPreturiFurnizori.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtPreturiFurnizori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtPreturiFurnizori.ForeColor = System.Drawing.Color.Blue
        Me.rbtPreturiFurnizori.Location = New System.Drawing.Point(120, 0)
        Me.rbtPreturiFurnizori.Name = "rbtPreturiFurnizori"
        Me.rbtPreturiFurnizori.Size = New System.Drawing.Size(65, 24)
        Me.rbtPreturiFurnizori.TabIndex = 1
        Me.rbtPreturiFurnizori.Text = "Furnizori"
        Me.rbtPreturiFurnizori.UseVisualStyleBackColor = True
        '
        'rbtAlias
        '
        Me.rbtAlias.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtAlias.AutoSize = True
        Me.rbtAlias.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtAlias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtAlias.ForeColor = System.Drawing.Color.Blue
        Me.rbtAlias.Location = New System.Drawing.Point(76, 0)
        Me.rbtAlias.Name = "rbtAlias"
        Me.rbtAlias.Size = New System.Drawing.Size(44, 24)
        Me.rbtAlias.TabIndex = 9
        Me.rbtAlias.Text = "Alias"
        Me.rbtAlias.UseVisualStyleBackColor = True
        '
        'rbtProprietati
        '
        Me.rbtProprietati.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtProprietati.AutoSize = True
        Me.rbtProprietati.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtProprietati.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtProprietati.ForeColor = System.Drawing.Color.Blue
        Me.rbtProprietati.Location = New System.Drawing.Point(0, 0)
        Me.rbtProprietati.Name = "rbtProprietati"
        Me.rbtProprietati.Size = New System.Drawing.Size(76, 24)
        Me.rbtProprietati.TabIndex = 0
        Me.rbtProprietati.Text = "Modificare"
        Me.rbtProprietati.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 335)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1063, 23)
        Me.ProgressBar1.TabIndex = 17
        Me.ProgressBar1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "UM"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn3.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DataExpirare"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data expirare"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Moneda"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn14.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Data"
        DataGridViewCellStyle14.Format = "d"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "DataExpirare"
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data expirare"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 200
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Pret"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn17.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Moneda"
        DataGridViewCellStyle25.Format = "d"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn18.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 70
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Partener"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn19.HeaderText = "Furnizor"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 200
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Judet"
        DataGridViewCellStyle27.Format = "d"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn20.HeaderText = "Judet"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Data"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "d"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 70
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Pret"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn22.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 70
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Moneda"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 70
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Data"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "d"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 70
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Pret"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn25.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 70
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Moneda"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 70
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "codPretAuto"
        Me.DataGridViewTextBoxColumn27.HeaderText = "codPretAuto"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Capacitatea"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Capacitate"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "TipAuto"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Tip auto"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Proprietatea"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Proprietate"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "VitezaMedie"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Viteza Medie"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "pretAlteChelt"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Pret Alte Cheltuieli"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "pretAlteCheltMoneda"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Moneda Alte Cheltuieli"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "pretManopera"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Pret Manopera"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "pretManoperaMoneda"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Moneda Manopera"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "ConsumCarburant"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Consum Carburant"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Data"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Pret"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Moneda"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Width = 150
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Alias"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Width = 250
        '
        'frm_Caracteristici_2012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1063, 358)
        Me.Controls.Add(Me.tcCaracteristici)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.plnRadioButoane)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.ProgressBar1)
        Me.MinimumSize = New System.Drawing.Size(568, 348)
        Me.Name = "frm_Caracteristici_2012"
        Me.ShowInTaskbar = False
        Me.Text = "Editare Resursa Lista"
        Me.tcCaracteristici.ResumeLayout(False)
        Me.tbpagProprietati.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgv_Proprietati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpagAlias.ResumeLayout(False)
        CType(Me.dgv_Alias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsAlias.ResumeLayout(False)
        Me.tbpagPreturiFurnizori.ResumeLayout(False)
        CType(Me.dgv_Pret_Furnizor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsConsultarePreturiTot.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tbpagPreturiFavorite.ResumeLayout(False)
        Me.tbpagPreturiFavorite.PerformLayout()
        CType(Me.dgv_Pret_Favorit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpagPreturiReferinta.ResumeLayout(False)
        CType(Me.dgv_Pret_Referinta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpagFraht.ResumeLayout(False)
        CType(Me.dgv_Fraht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.tbpagUtilizare.ResumeLayout(False)
        Me.tbpagPretCalculatUtilaj.ResumeLayout(False)
        Me.tbpagPretCalculatUtilaj.PerformLayout()
        Me.tbpagPretCalculatTRA.ResumeLayout(False)
        Me.tbpagPretCalculatTRA.PerformLayout()
        Me.cmsTab.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCapTabelCautare.ResumeLayout(False)
        Me.cmsFiltru.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.plnRadioButoane.ResumeLayout(False)
        Me.plnRadioButoane.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
