Partial Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

#Region "Cod generat de Windows Form Designer"

    '''<summary>
    '''Metodă necesară pentru suportul Designerului - nu modificaţi
    '''conţinutul acestei metode cu editorul de cod.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComponenteVariabile))
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmsTreeICAEN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AdaugareIndiciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCrearePreturiReferintaTree = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRegenerarePreturiReferintaTree = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSuprascrierePreturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergereGrupaCaen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDataConstruct = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDCSelectIndiciExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.LunaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiUpdateCoduriIndici = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmsGridICAEN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareValoare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiFiltrare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ltbIncepeCu = New GarneTo.Utilitare.LabelTextBox()
        Me.ltbContine = New GarneTo.Utilitare.LabelTextBox()
        Me.ltbIncepeContine = New GarneTo.Utilitare.LabelTextBox()
        Me.ltbLess = New GarneTo.Utilitare.LabelTextBox()
        Me.ltbMore = New GarneTo.Utilitare.LabelTextBox()
        Me.ltbLessEqual = New GarneTo.Utilitare.LabelTextBox()
        Me.ltbMoreEqual = New GarneTo.Utilitare.LabelTextBox()
        Me.ltbEqual = New GarneTo.Utilitare.LabelTextBox()
        Me.tsmiCancelFilterCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCancelFilterAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCrearePreturiReferintaGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDCPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsGridAltele = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAddValori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModValori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDelValori = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpCursEuro = New GarneTo.Utilitare.TabPageFilled()
        Me.scCursEuro = New System.Windows.Forms.SplitContainer()
        Me.trvCursEuro = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.cmsTreeCursEuro = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareCurs = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgvCursEuro = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolDataCursEuro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCursEuro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpICAEN = New GarneTo.Utilitare.TabPageFilled()
        Me.scICAEN = New System.Windows.Forms.SplitContainer()
        Me.trvICAEN = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.dgvIndiciCAEN = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolDataCAEN = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.dgcolcodCAEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCuvCheie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDenumireCAEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolValoareCAEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolcodIndiceCAEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolPrefixDataCAEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpITPC = New GarneTo.Utilitare.TabPageFilled()
        Me.scITPC = New System.Windows.Forms.SplitContainer()
        Me.trvITPC = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.dgvITPC = New GarneTo.Utilitare.DataGridViewExport()
        Me.tpPretCarburant = New GarneTo.Utilitare.TabPageFilled()
        Me.scPretCarburant = New System.Windows.Forms.SplitContainer()
        Me.trvPretCarburant = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.dgvPretCarburant = New GarneTo.Utilitare.DataGridViewExport()
        Me.tpPretEnergie = New GarneTo.Utilitare.TabPageFilled()
        Me.scPretEnergie = New System.Windows.Forms.SplitContainer()
        Me.trvPretEnergie = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.dgvPretEnergie = New GarneTo.Utilitare.DataGridViewExport()
        Me.tpSalariuMediu = New GarneTo.Utilitare.TabPageFilled()
        Me.scSalariuMediu = New System.Windows.Forms.SplitContainer()
        Me.trvSalariuMediu = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.dgvSalariuMediu = New GarneTo.Utilitare.DataGridViewExport()
        Me.tpSetCoeficienti = New GarneTo.Utilitare.TabPageFilled()
        Me.scSetCoeficienti = New System.Windows.Forms.SplitContainer()
        Me.trvSetCoeficienti = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.dgvSetCoeficienti = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolDataSetCoef = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.dgcolDenumireSetCoef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporManopera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporUtilaj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporTRA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporSantier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpCpv = New GarneTo.Utilitare.TabPageFilled()
        Me.dgvCpv = New GarneTo.Utilitare.DataGridViewExport()
        Me.codCPV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.txtCPVCauta = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbCPVCauta = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAnuleazaFiltruCPV = New System.Windows.Forms.ToolStripButton()
        Me.tpCategoriiLucrari = New GarneTo.Utilitare.TabPageFilled()
        Me.dgvCategoriiLucrari = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolcodCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCategorieLucrari = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.txtCATLCauta = New System.Windows.Forms.ToolStripTextBox()
        Me.btnCATLCauta = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbAnuleazaCautareCATL = New System.Windows.Forms.ToolStripButton()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanDateTimePicker1 = New GarneTo.Utilitare.PanDateTimePicker()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCuvCheieCAEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolAnCAEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDataITPC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCodIndiceTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolValoareITPC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolValoareCarburantITPC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolValoareEnergieITPC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDataPretCarburant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolPretCarburant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDataPretEnergie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolPretEnergie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDataSalariu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSalariu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsTreeICAEN.SuspendLayout()
        Me.cmsGridICAEN.SuspendLayout()
        Me.cmsGridAltele.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpCursEuro.SuspendLayout()
        Me.scCursEuro.Panel1.SuspendLayout()
        Me.scCursEuro.Panel2.SuspendLayout()
        Me.scCursEuro.SuspendLayout()
        Me.cmsTreeCursEuro.SuspendLayout()
        CType(Me.dgvCursEuro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpICAEN.SuspendLayout()
        Me.scICAEN.Panel1.SuspendLayout()
        Me.scICAEN.Panel2.SuspendLayout()
        Me.scICAEN.SuspendLayout()
        CType(Me.dgvIndiciCAEN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpITPC.SuspendLayout()
        Me.scITPC.Panel1.SuspendLayout()
        Me.scITPC.Panel2.SuspendLayout()
        Me.scITPC.SuspendLayout()
        CType(Me.dgvITPC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPretCarburant.SuspendLayout()
        Me.scPretCarburant.Panel1.SuspendLayout()
        Me.scPretCarburant.Panel2.SuspendLayout()
        Me.scPretCarburant.SuspendLayout()
        CType(Me.dgvPretCarburant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPretEnergie.SuspendLayout()
        Me.scPretEnergie.Panel1.SuspendLayout()
        Me.scPretEnergie.Panel2.SuspendLayout()
        Me.scPretEnergie.SuspendLayout()
        CType(Me.dgvPretEnergie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSalariuMediu.SuspendLayout()
        Me.scSalariuMediu.Panel1.SuspendLayout()
        Me.scSalariuMediu.Panel2.SuspendLayout()
        Me.scSalariuMediu.SuspendLayout()
        CType(Me.dgvSalariuMediu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSetCoeficienti.SuspendLayout()
        Me.scSetCoeficienti.Panel1.SuspendLayout()
        Me.scSetCoeficienti.Panel2.SuspendLayout()
        Me.scSetCoeficienti.SuspendLayout()
        CType(Me.dgvSetCoeficienti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCpv.SuspendLayout()
        CType(Me.dgvCpv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.tpCategoriiLucrari.SuspendLayout()
        CType(Me.dgvCategoriiLucrari, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsTreeICAEN
        '
        Me.cmsTreeICAEN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdaugareIndiciToolStripMenuItem, Me.tsmiCrearePreturiReferintaTree, Me.tsmiRegenerarePreturiReferintaTree, Me.tsmiSuprascrierePreturi, Me.tsmiStergereGrupaCaen, Me.tsmiDataConstruct})
        Me.cmsTreeICAEN.Name = "cmsGridICAEN"
        Me.cmsTreeICAEN.Size = New System.Drawing.Size(394, 136)
        '
        'AdaugareIndiciToolStripMenuItem
        '
        Me.AdaugareIndiciToolStripMenuItem.Name = "AdaugareIndiciToolStripMenuItem"
        Me.AdaugareIndiciToolStripMenuItem.Size = New System.Drawing.Size(393, 22)
        Me.AdaugareIndiciToolStripMenuItem.Text = "Adaugare set de indici"
        '
        'tsmiCrearePreturiReferintaTree
        '
        Me.tsmiCrearePreturiReferintaTree.Name = "tsmiCrearePreturiReferintaTree"
        Me.tsmiCrearePreturiReferintaTree.Size = New System.Drawing.Size(393, 22)
        Me.tsmiCrearePreturiReferintaTree.Text = "Creare preturi de referinta"
        '
        'tsmiRegenerarePreturiReferintaTree
        '
        Me.tsmiRegenerarePreturiReferintaTree.Name = "tsmiRegenerarePreturiReferintaTree"
        Me.tsmiRegenerarePreturiReferintaTree.Size = New System.Drawing.Size(393, 22)
        Me.tsmiRegenerarePreturiReferintaTree.Text = "Regenerare preturi de referinta"
        '
        'tsmiSuprascrierePreturi
        '
        Me.tsmiSuprascrierePreturi.Name = "tsmiSuprascrierePreturi"
        Me.tsmiSuprascrierePreturi.Size = New System.Drawing.Size(393, 22)
        Me.tsmiSuprascrierePreturi.Text = "Copierea preturilor in Euro de la o data aleasa la data curenta"
        '
        'tsmiStergereGrupaCaen
        '
        Me.tsmiStergereGrupaCaen.Name = "tsmiStergereGrupaCaen"
        Me.tsmiStergereGrupaCaen.Size = New System.Drawing.Size(393, 22)
        Me.tsmiStergereGrupaCaen.Text = "Stergere grupa"
        '
        'tsmiDataConstruct
        '
        Me.tsmiDataConstruct.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDCSelectIndiciExport, Me.tsmiUpdateCoduriIndici})
        Me.tsmiDataConstruct.Name = "tsmiDataConstruct"
        Me.tsmiDataConstruct.Size = New System.Drawing.Size(393, 22)
        Me.tsmiDataConstruct.Text = "Data Construct"
        '
        'tsmiDCSelectIndiciExport
        '
        Me.tsmiDCSelectIndiciExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LunaToolStripMenuItem, Me.DataToolStripMenuItem})
        Me.tsmiDCSelectIndiciExport.Name = "tsmiDCSelectIndiciExport"
        Me.tsmiDCSelectIndiciExport.Size = New System.Drawing.Size(211, 22)
        Me.tsmiDCSelectIndiciExport.Text = "Select Indici pentru export"
        '
        'LunaToolStripMenuItem
        '
        Me.LunaToolStripMenuItem.Name = "LunaToolStripMenuItem"
        Me.LunaToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.LunaToolStripMenuItem.Text = "ExportToataLuna"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.DataToolStripMenuItem.Text = "ExportLaData"
        '
        'tsmiUpdateCoduriIndici
        '
        Me.tsmiUpdateCoduriIndici.Name = "tsmiUpdateCoduriIndici"
        Me.tsmiUpdateCoduriIndici.Size = New System.Drawing.Size(211, 22)
        Me.tsmiUpdateCoduriIndici.Text = "Update Coduri Indici"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(669, 472)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(774, 472)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cmsGridICAEN
        '
        Me.cmsGridICAEN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareValoare, Me.ToolStripSeparator1, Me.tsmiFiltrare, Me.tsmiCrearePreturiReferintaGrid, Me.tsmiDCPaste})
        Me.cmsGridICAEN.Name = "cmsGridICAEN"
        Me.cmsGridICAEN.Size = New System.Drawing.Size(235, 98)
        '
        'tsmiAdaugareValoare
        '
        Me.tsmiAdaugareValoare.Name = "tsmiAdaugareValoare"
        Me.tsmiAdaugareValoare.Size = New System.Drawing.Size(234, 22)
        Me.tsmiAdaugareValoare.Text = "Adaugare valoare"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(231, 6)
        '
        'tsmiFiltrare
        '
        Me.tsmiFiltrare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ltbIncepeCu, Me.ltbContine, Me.ltbIncepeContine, Me.ltbLess, Me.ltbMore, Me.ltbLessEqual, Me.ltbMoreEqual, Me.ltbEqual, Me.tsmiCancelFilterCurrent, Me.tsmiCancelFilterAll})
        Me.tsmiFiltrare.Name = "tsmiFiltrare"
        Me.tsmiFiltrare.Size = New System.Drawing.Size(234, 22)
        Me.tsmiFiltrare.Text = "Filtrare"
        '
        'ltbIncepeCu
        '
        Me.ltbIncepeCu.BackColor = System.Drawing.Color.Transparent
        Me.ltbIncepeCu.Name = "ltbIncepeCu"
        Me.ltbIncepeCu.Size = New System.Drawing.Size(350, 26)
        Me.ltbIncepeCu.TextLabelPanou = "Incepe cu"
        Me.ltbIncepeCu.TextPanou = ""
        '
        'ltbContine
        '
        Me.ltbContine.BackColor = System.Drawing.Color.Transparent
        Me.ltbContine.Name = "ltbContine"
        Me.ltbContine.Size = New System.Drawing.Size(350, 26)
        Me.ltbContine.Text = "Contine"
        Me.ltbContine.TextLabelPanou = "Contine"
        Me.ltbContine.TextPanou = ""
        '
        'ltbIncepeContine
        '
        Me.ltbIncepeContine.BackColor = System.Drawing.Color.Transparent
        Me.ltbIncepeContine.Name = "ltbIncepeContine"
        Me.ltbIncepeContine.Size = New System.Drawing.Size(350, 26)
        Me.ltbIncepeContine.TextLabelPanou = "Incepe si contine"
        Me.ltbIncepeContine.TextPanou = ""
        '
        'ltbLess
        '
        Me.ltbLess.BackColor = System.Drawing.Color.Transparent
        Me.ltbLess.Name = "ltbLess"
        Me.ltbLess.Size = New System.Drawing.Size(350, 26)
        Me.ltbLess.TextLabelPanou = "<"
        Me.ltbLess.TextPanou = ""
        '
        'ltbMore
        '
        Me.ltbMore.BackColor = System.Drawing.Color.Transparent
        Me.ltbMore.Name = "ltbMore"
        Me.ltbMore.Size = New System.Drawing.Size(350, 26)
        Me.ltbMore.TextLabelPanou = ">"
        Me.ltbMore.TextPanou = ""
        '
        'ltbLessEqual
        '
        Me.ltbLessEqual.BackColor = System.Drawing.Color.Transparent
        Me.ltbLessEqual.Name = "ltbLessEqual"
        Me.ltbLessEqual.Size = New System.Drawing.Size(350, 26)
        Me.ltbLessEqual.TextLabelPanou = "<="
        Me.ltbLessEqual.TextPanou = ""
        '
        'ltbMoreEqual
        '
        Me.ltbMoreEqual.BackColor = System.Drawing.Color.Transparent
        Me.ltbMoreEqual.Name = "ltbMoreEqual"
        Me.ltbMoreEqual.Size = New System.Drawing.Size(350, 26)
        Me.ltbMoreEqual.TextLabelPanou = ">="
        Me.ltbMoreEqual.TextPanou = ""
        '
        'ltbEqual
        '
        Me.ltbEqual.BackColor = System.Drawing.Color.Transparent
        Me.ltbEqual.Name = "ltbEqual"
        Me.ltbEqual.Size = New System.Drawing.Size(350, 26)
        Me.ltbEqual.TextLabelPanou = "="
        Me.ltbEqual.TextPanou = ""
        '
        'tsmiCancelFilterCurrent
        '
        Me.tsmiCancelFilterCurrent.Name = "tsmiCancelFilterCurrent"
        Me.tsmiCancelFilterCurrent.Size = New System.Drawing.Size(410, 22)
        Me.tsmiCancelFilterCurrent.Text = "Anulare filtrare coloana curenta"
        '
        'tsmiCancelFilterAll
        '
        Me.tsmiCancelFilterAll.Name = "tsmiCancelFilterAll"
        Me.tsmiCancelFilterAll.Size = New System.Drawing.Size(410, 22)
        Me.tsmiCancelFilterAll.Text = "Anulare filtrare totala"
        '
        'tsmiCrearePreturiReferintaGrid
        '
        Me.tsmiCrearePreturiReferintaGrid.Name = "tsmiCrearePreturiReferintaGrid"
        Me.tsmiCrearePreturiReferintaGrid.Size = New System.Drawing.Size(234, 22)
        Me.tsmiCrearePreturiReferintaGrid.Text = "Regenerare preturi de referinta"
        '
        'tsmiDCPaste
        '
        Me.tsmiDCPaste.Name = "tsmiDCPaste"
        Me.tsmiDCPaste.Size = New System.Drawing.Size(234, 22)
        Me.tsmiDCPaste.Text = "DC Paste"
        '
        'cmsGridAltele
        '
        Me.cmsGridAltele.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAddValori, Me.tsmiModValori, Me.tsmiDelValori})
        Me.cmsGridAltele.Name = "cmsGridICAEN"
        Me.cmsGridAltele.Size = New System.Drawing.Size(206, 70)
        '
        'tsmiAddValori
        '
        Me.tsmiAddValori.Name = "tsmiAddValori"
        Me.tsmiAddValori.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmiAddValori.Size = New System.Drawing.Size(205, 22)
        Me.tsmiAddValori.Text = "Adaugare valori"
        '
        'tsmiModValori
        '
        Me.tsmiModValori.Name = "tsmiModValori"
        Me.tsmiModValori.Size = New System.Drawing.Size(205, 22)
        Me.tsmiModValori.Text = "Modificare valori"
        '
        'tsmiDelValori
        '
        Me.tsmiDelValori.Name = "tsmiDelValori"
        Me.tsmiDelValori.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiDelValori.Size = New System.Drawing.Size(205, 22)
        Me.tsmiDelValori.Text = "Stergere valori"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpCursEuro)
        Me.TabControl1.Controls.Add(Me.tpICAEN)
        Me.TabControl1.Controls.Add(Me.tpITPC)
        Me.TabControl1.Controls.Add(Me.tpPretCarburant)
        Me.TabControl1.Controls.Add(Me.tpPretEnergie)
        Me.TabControl1.Controls.Add(Me.tpSalariuMediu)
        Me.TabControl1.Controls.Add(Me.tpSetCoeficienti)
        Me.TabControl1.Controls.Add(Me.tpCpv)
        Me.TabControl1.Controls.Add(Me.tpCategoriiLucrari)
        Me.TabControl1.Location = New System.Drawing.Point(13, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(879, 448)
        Me.TabControl1.TabIndex = 0
        '
        'tpCursEuro
        '
        Me.tpCursEuro.Controls.Add(Me.scCursEuro)
        Me.tpCursEuro.Filled = False
        Me.tpCursEuro.Location = New System.Drawing.Point(4, 22)
        Me.tpCursEuro.Modificat = False
        Me.tpCursEuro.Name = "tpCursEuro"
        Me.tpCursEuro.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCursEuro.Size = New System.Drawing.Size(871, 422)
        Me.tpCursEuro.TabIndex = 0
        Me.tpCursEuro.Text = "Curs euro"
        Me.tpCursEuro.UseVisualStyleBackColor = True
        '
        'scCursEuro
        '
        Me.scCursEuro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scCursEuro.Location = New System.Drawing.Point(3, 3)
        Me.scCursEuro.Name = "scCursEuro"
        '
        'scCursEuro.Panel1
        '
        Me.scCursEuro.Panel1.Controls.Add(Me.trvCursEuro)
        '
        'scCursEuro.Panel2
        '
        Me.scCursEuro.Panel2.Controls.Add(Me.dgvCursEuro)
        Me.scCursEuro.Size = New System.Drawing.Size(865, 416)
        Me.scCursEuro.SplitterDistance = 258
        Me.scCursEuro.TabIndex = 2
        '
        'trvCursEuro
        '
        Me.trvCursEuro.AfiseazaPozitieConcatenat = False
        Me.trvCursEuro.AfiseazaPozitieInParinte = False
        Me.trvCursEuro.AfiseazaSimbol = False
        Me.trvCursEuro.AfiseazaWBS = False
        Me.trvCursEuro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvCursEuro.AutoCheckFii = False
        Me.trvCursEuro.codParinteTop = CType(0, Long)
        Me.trvCursEuro.ContextMenuStrip = Me.cmsTreeCursEuro
        Me.trvCursEuro.IncarcareTreeComplet = True
        Me.trvCursEuro.Location = New System.Drawing.Point(3, 3)
        Me.trvCursEuro.Name = "trvCursEuro"
        Me.trvCursEuro.NiveluriAscunse = ""
        Me.trvCursEuro.OrdonareNoduriInParinte = Nothing
        Me.trvCursEuro.PierdeSelectiaLaClick = False
        Me.trvCursEuro.SelectedDataSourceNode = Nothing
        Me.trvCursEuro.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvCursEuro.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvCursEuro.SelectedNodeKeepsNodeIcon = False
        Me.trvCursEuro.SelectNodeAfterEdit = True
        Me.trvCursEuro.SelectNodeOnMouseDown = False
        Me.trvCursEuro.Size = New System.Drawing.Size(252, 410)
        Me.trvCursEuro.TabIndex = 3
        '
        'cmsTreeCursEuro
        '
        Me.cmsTreeCursEuro.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareCurs})
        Me.cmsTreeCursEuro.Name = "cmsTreeCursEuro"
        Me.cmsTreeCursEuro.Size = New System.Drawing.Size(151, 26)
        '
        'tsmiAdaugareCurs
        '
        Me.tsmiAdaugareCurs.Name = "tsmiAdaugareCurs"
        Me.tsmiAdaugareCurs.Size = New System.Drawing.Size(150, 22)
        Me.tsmiAdaugareCurs.Text = "Adaugare curs"
        '
        'dgvCursEuro
        '
        Me.dgvCursEuro.AfiseazaButonExport = True
        Me.dgvCursEuro.AfiseazaButonExportPermanent = False
        Me.dgvCursEuro.AllowUserToAddRows = False
        Me.dgvCursEuro.AllowUserToDeleteRows = False
        Me.dgvCursEuro.AutoGenerateColumns = False
        Me.dgvCursEuro.AutoGerenareColoane = False
        Me.dgvCursEuro.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvCursEuro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCursEuro.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDataCursEuro, Me.dgcolCursEuro})
        Me.dgvCursEuro.ContextMenuStrip = Me.cmsGridAltele
        Me.dgvCursEuro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCursEuro.Location = New System.Drawing.Point(0, 0)
        Me.dgvCursEuro.Name = "dgvCursEuro"
        Me.dgvCursEuro.PermiteEditareaMultipla = False
        Me.dgvCursEuro.Size = New System.Drawing.Size(603, 416)
        Me.dgvCursEuro.TabIndex = 0
        '
        'dgcolDataCursEuro
        '
        Me.dgcolDataCursEuro.DataPropertyName = "Data"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.Format = "d"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.dgcolDataCursEuro.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgcolDataCursEuro.HeaderText = "Data"
        Me.dgcolDataCursEuro.Name = "dgcolDataCursEuro"
        Me.dgcolDataCursEuro.ReadOnly = True
        Me.dgcolDataCursEuro.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolDataCursEuro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolCursEuro
        '
        Me.dgcolCursEuro.DataPropertyName = "CursEuro"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "N4"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.dgcolCursEuro.DefaultCellStyle = DataGridViewCellStyle47
        Me.dgcolCursEuro.HeaderText = "Curs euro"
        Me.dgcolCursEuro.Name = "dgcolCursEuro"
        Me.dgcolCursEuro.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolCursEuro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tpICAEN
        '
        Me.tpICAEN.Controls.Add(Me.scICAEN)
        Me.tpICAEN.Filled = False
        Me.tpICAEN.Location = New System.Drawing.Point(4, 22)
        Me.tpICAEN.Modificat = False
        Me.tpICAEN.Name = "tpICAEN"
        Me.tpICAEN.Padding = New System.Windows.Forms.Padding(3)
        Me.tpICAEN.Size = New System.Drawing.Size(871, 422)
        Me.tpICAEN.TabIndex = 1
        Me.tpICAEN.Text = "ICP/CAEN"
        Me.tpICAEN.UseVisualStyleBackColor = True
        '
        'scICAEN
        '
        Me.scICAEN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scICAEN.Location = New System.Drawing.Point(3, 3)
        Me.scICAEN.Name = "scICAEN"
        '
        'scICAEN.Panel1
        '
        Me.scICAEN.Panel1.Controls.Add(Me.trvICAEN)
        '
        'scICAEN.Panel2
        '
        Me.scICAEN.Panel2.Controls.Add(Me.dgvIndiciCAEN)
        Me.scICAEN.Size = New System.Drawing.Size(865, 416)
        Me.scICAEN.SplitterDistance = 258
        Me.scICAEN.TabIndex = 1
        '
        'trvICAEN
        '
        Me.trvICAEN.AfiseazaPozitieConcatenat = False
        Me.trvICAEN.AfiseazaPozitieInParinte = False
        Me.trvICAEN.AfiseazaSimbol = False
        Me.trvICAEN.AfiseazaWBS = False
        Me.trvICAEN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvICAEN.AutoCheckFii = False
        Me.trvICAEN.codParinteTop = CType(0, Long)
        Me.trvICAEN.ContextMenuStrip = Me.cmsTreeICAEN
        Me.trvICAEN.HideSelection = False
        Me.trvICAEN.IncarcareTreeComplet = True
        Me.trvICAEN.Location = New System.Drawing.Point(3, 3)
        Me.trvICAEN.Name = "trvICAEN"
        Me.trvICAEN.NiveluriAscunse = ""
        Me.trvICAEN.OrdonareNoduriInParinte = Nothing
        Me.trvICAEN.PierdeSelectiaLaClick = False
        Me.trvICAEN.SelectedDataSourceNode = Nothing
        Me.trvICAEN.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvICAEN.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvICAEN.SelectedNodeKeepsNodeIcon = False
        Me.trvICAEN.SelectNodeAfterEdit = True
        Me.trvICAEN.SelectNodeOnMouseDown = True
        Me.trvICAEN.Size = New System.Drawing.Size(252, 410)
        Me.trvICAEN.TabIndex = 3
        '
        'dgvIndiciCAEN
        '
        Me.dgvIndiciCAEN.AfiseazaButonExport = True
        Me.dgvIndiciCAEN.AfiseazaButonExportPermanent = False
        Me.dgvIndiciCAEN.AllowUserToAddRows = False
        Me.dgvIndiciCAEN.AllowUserToDeleteRows = False
        Me.dgvIndiciCAEN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvIndiciCAEN.AutoGerenareColoane = True
        Me.dgvIndiciCAEN.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvIndiciCAEN.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIndiciCAEN.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvIndiciCAEN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIndiciCAEN.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDataCAEN, Me.dgcolcodCAEN, Me.dgcolCuvCheie, Me.dgcolDenumireCAEN, Me.dgcolValoareCAEN, Me.dgcolcodIndiceCAEN, Me.dgcolPrefixDataCAEN})
        Me.dgvIndiciCAEN.ContextMenuStrip = Me.cmsGridICAEN
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIndiciCAEN.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvIndiciCAEN.Location = New System.Drawing.Point(3, 3)
        Me.dgvIndiciCAEN.Name = "dgvIndiciCAEN"
        Me.dgvIndiciCAEN.PermiteEditareaMultipla = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIndiciCAEN.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvIndiciCAEN.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIndiciCAEN.Size = New System.Drawing.Size(597, 410)
        Me.dgvIndiciCAEN.TabIndex = 1
        '
        'dgcolDataCAEN
        '
        Me.dgcolDataCAEN.DataPropertyName = "Data"
        Me.dgcolDataCAEN.HeaderText = "Data"
        Me.dgcolDataCAEN.Name = "dgcolDataCAEN"
        Me.dgcolDataCAEN.ReadOnly = True
        Me.dgcolDataCAEN.Visible = False
        '
        'dgcolcodCAEN
        '
        Me.dgcolcodCAEN.DataPropertyName = "codCAEN"
        Me.dgcolcodCAEN.HeaderText = "Cod CAEN"
        Me.dgcolcodCAEN.Name = "dgcolcodCAEN"
        Me.dgcolcodCAEN.ReadOnly = True
        '
        'dgcolCuvCheie
        '
        Me.dgcolCuvCheie.DataPropertyName = "CuvantCheie"
        Me.dgcolCuvCheie.HeaderText = "Cuvant cheie"
        Me.dgcolCuvCheie.Name = "dgcolCuvCheie"
        Me.dgcolCuvCheie.ReadOnly = True
        '
        'dgcolDenumireCAEN
        '
        Me.dgcolDenumireCAEN.DataPropertyName = _denDenumire
        Me.dgcolDenumireCAEN.HeaderText = _denDenumire
        Me.dgcolDenumireCAEN.Name = "dgcolDenumireCAEN"
        Me.dgcolDenumireCAEN.ReadOnly = True
        '
        'dgcolValoareCAEN
        '
        Me.dgcolValoareCAEN.DataPropertyName = _denValoare
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Format = "N2"
        Me.dgcolValoareCAEN.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgcolValoareCAEN.HeaderText = _denValoare
        Me.dgcolValoareCAEN.Name = "dgcolValoareCAEN"
        '
        'dgcolcodIndiceCAEN
        '
        Me.dgcolcodIndiceCAEN.DataPropertyName = "codIndice"
        Me.dgcolcodIndiceCAEN.HeaderText = "codIndice"
        Me.dgcolcodIndiceCAEN.Name = "dgcolcodIndiceCAEN"
        Me.dgcolcodIndiceCAEN.ReadOnly = True
        Me.dgcolcodIndiceCAEN.Visible = False
        '
        'dgcolPrefixDataCAEN
        '
        Me.dgcolPrefixDataCAEN.DataPropertyName = "PrefixData"
        Me.dgcolPrefixDataCAEN.HeaderText = "PrefixData"
        Me.dgcolPrefixDataCAEN.Name = "dgcolPrefixDataCAEN"
        Me.dgcolPrefixDataCAEN.ReadOnly = True
        Me.dgcolPrefixDataCAEN.Visible = False
        '
        'tpITPC
        '
        Me.tpITPC.Controls.Add(Me.scITPC)
        Me.tpITPC.Filled = False
        Me.tpITPC.Location = New System.Drawing.Point(4, 22)
        Me.tpITPC.Modificat = False
        Me.tpITPC.Name = "tpITPC"
        Me.tpITPC.Padding = New System.Windows.Forms.Padding(3)
        Me.tpITPC.Size = New System.Drawing.Size(871, 422)
        Me.tpITPC.TabIndex = 2
        Me.tpITPC.Text = "IPC"
        Me.tpITPC.UseVisualStyleBackColor = True
        '
        'scITPC
        '
        Me.scITPC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scITPC.Location = New System.Drawing.Point(3, 3)
        Me.scITPC.Name = "scITPC"
        '
        'scITPC.Panel1
        '
        Me.scITPC.Panel1.Controls.Add(Me.trvITPC)
        '
        'scITPC.Panel2
        '
        Me.scITPC.Panel2.Controls.Add(Me.dgvITPC)
        Me.scITPC.Size = New System.Drawing.Size(865, 416)
        Me.scITPC.SplitterDistance = 258
        Me.scITPC.TabIndex = 3
        '
        'trvITPC
        '
        Me.trvITPC.AfiseazaPozitieConcatenat = False
        Me.trvITPC.AfiseazaPozitieInParinte = False
        Me.trvITPC.AfiseazaSimbol = False
        Me.trvITPC.AfiseazaWBS = False
        Me.trvITPC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvITPC.AutoCheckFii = False
        Me.trvITPC.codParinteTop = CType(0, Long)
        Me.trvITPC.IncarcareTreeComplet = True
        Me.trvITPC.Location = New System.Drawing.Point(3, 3)
        Me.trvITPC.Name = "trvITPC"
        Me.trvITPC.NiveluriAscunse = ""
        Me.trvITPC.OrdonareNoduriInParinte = Nothing
        Me.trvITPC.PierdeSelectiaLaClick = False
        Me.trvITPC.SelectedDataSourceNode = Nothing
        Me.trvITPC.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvITPC.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvITPC.SelectedNodeKeepsNodeIcon = False
        Me.trvITPC.SelectNodeAfterEdit = True
        Me.trvITPC.SelectNodeOnMouseDown = False
        Me.trvITPC.Size = New System.Drawing.Size(252, 410)
        Me.trvITPC.TabIndex = 3
        '
        'dgvITPC
        '
        Me.dgvITPC.AfiseazaButonExport = True
        Me.dgvITPC.AfiseazaButonExportPermanent = False
        Me.dgvITPC.AllowUserToAddRows = False
        Me.dgvITPC.AllowUserToDeleteRows = False
        Me.dgvITPC.AutoGenerateColumns = False
        Me.dgvITPC.AutoGerenareColoane = False
        Me.dgvITPC.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvITPC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvITPC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDataITPC, Me.dgcolCodIndiceTotal, Me.dgcolValoareITPC, Me.dgcolValoareCarburantITPC, Me.dgcolValoareEnergieITPC})
        Me.dgvITPC.ContextMenuStrip = Me.cmsGridAltele
        Me.dgvITPC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvITPC.Location = New System.Drawing.Point(0, 0)
        Me.dgvITPC.Name = "dgvITPC"
        Me.dgvITPC.PermiteEditareaMultipla = False
        Me.dgvITPC.Size = New System.Drawing.Size(603, 416)
        Me.dgvITPC.TabIndex = 1
        '
        'tpPretCarburant
        '
        Me.tpPretCarburant.Controls.Add(Me.scPretCarburant)
        Me.tpPretCarburant.Filled = False
        Me.tpPretCarburant.Location = New System.Drawing.Point(4, 22)
        Me.tpPretCarburant.Modificat = False
        Me.tpPretCarburant.Name = "tpPretCarburant"
        Me.tpPretCarburant.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPretCarburant.Size = New System.Drawing.Size(871, 422)
        Me.tpPretCarburant.TabIndex = 3
        Me.tpPretCarburant.Text = "Pret Carburant"
        Me.tpPretCarburant.UseVisualStyleBackColor = True
        '
        'scPretCarburant
        '
        Me.scPretCarburant.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scPretCarburant.Location = New System.Drawing.Point(3, 3)
        Me.scPretCarburant.Name = "scPretCarburant"
        '
        'scPretCarburant.Panel1
        '
        Me.scPretCarburant.Panel1.Controls.Add(Me.trvPretCarburant)
        '
        'scPretCarburant.Panel2
        '
        Me.scPretCarburant.Panel2.Controls.Add(Me.dgvPretCarburant)
        Me.scPretCarburant.Size = New System.Drawing.Size(865, 416)
        Me.scPretCarburant.SplitterDistance = 258
        Me.scPretCarburant.TabIndex = 2
        '
        'trvPretCarburant
        '
        Me.trvPretCarburant.AfiseazaPozitieConcatenat = False
        Me.trvPretCarburant.AfiseazaPozitieInParinte = False
        Me.trvPretCarburant.AfiseazaSimbol = False
        Me.trvPretCarburant.AfiseazaWBS = False
        Me.trvPretCarburant.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvPretCarburant.AutoCheckFii = False
        Me.trvPretCarburant.codParinteTop = CType(0, Long)
        Me.trvPretCarburant.IncarcareTreeComplet = True
        Me.trvPretCarburant.Location = New System.Drawing.Point(3, 3)
        Me.trvPretCarburant.Name = "trvPretCarburant"
        Me.trvPretCarburant.NiveluriAscunse = ""
        Me.trvPretCarburant.OrdonareNoduriInParinte = Nothing
        Me.trvPretCarburant.PierdeSelectiaLaClick = False
        Me.trvPretCarburant.SelectedDataSourceNode = Nothing
        Me.trvPretCarburant.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvPretCarburant.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvPretCarburant.SelectedNodeKeepsNodeIcon = False
        Me.trvPretCarburant.SelectNodeAfterEdit = True
        Me.trvPretCarburant.SelectNodeOnMouseDown = False
        Me.trvPretCarburant.Size = New System.Drawing.Size(252, 410)
        Me.trvPretCarburant.TabIndex = 3
        '
        'dgvPretCarburant
        '
        Me.dgvPretCarburant.AfiseazaButonExport = True
        Me.dgvPretCarburant.AfiseazaButonExportPermanent = False
        Me.dgvPretCarburant.AllowUserToAddRows = False
        Me.dgvPretCarburant.AllowUserToDeleteRows = False
        Me.dgvPretCarburant.AutoGenerateColumns = False
        Me.dgvPretCarburant.AutoGerenareColoane = False
        Me.dgvPretCarburant.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvPretCarburant.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPretCarburant.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDataPretCarburant, Me.dgcolPretCarburant})
        Me.dgvPretCarburant.ContextMenuStrip = Me.cmsGridAltele
        Me.dgvPretCarburant.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPretCarburant.Location = New System.Drawing.Point(0, 0)
        Me.dgvPretCarburant.Name = "dgvPretCarburant"
        Me.dgvPretCarburant.PermiteEditareaMultipla = False
        Me.dgvPretCarburant.Size = New System.Drawing.Size(603, 416)
        Me.dgvPretCarburant.TabIndex = 1
        '
        'tpPretEnergie
        '
        Me.tpPretEnergie.Controls.Add(Me.scPretEnergie)
        Me.tpPretEnergie.Filled = False
        Me.tpPretEnergie.Location = New System.Drawing.Point(4, 22)
        Me.tpPretEnergie.Modificat = False
        Me.tpPretEnergie.Name = "tpPretEnergie"
        Me.tpPretEnergie.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPretEnergie.Size = New System.Drawing.Size(871, 422)
        Me.tpPretEnergie.TabIndex = 4
        Me.tpPretEnergie.Text = "Pret Energie electrica"
        Me.tpPretEnergie.UseVisualStyleBackColor = True
        '
        'scPretEnergie
        '
        Me.scPretEnergie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scPretEnergie.Location = New System.Drawing.Point(3, 3)
        Me.scPretEnergie.Name = "scPretEnergie"
        '
        'scPretEnergie.Panel1
        '
        Me.scPretEnergie.Panel1.Controls.Add(Me.trvPretEnergie)
        '
        'scPretEnergie.Panel2
        '
        Me.scPretEnergie.Panel2.Controls.Add(Me.dgvPretEnergie)
        Me.scPretEnergie.Size = New System.Drawing.Size(865, 416)
        Me.scPretEnergie.SplitterDistance = 256
        Me.scPretEnergie.TabIndex = 3
        '
        'trvPretEnergie
        '
        Me.trvPretEnergie.AfiseazaPozitieConcatenat = False
        Me.trvPretEnergie.AfiseazaPozitieInParinte = False
        Me.trvPretEnergie.AfiseazaSimbol = False
        Me.trvPretEnergie.AfiseazaWBS = False
        Me.trvPretEnergie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvPretEnergie.AutoCheckFii = False
        Me.trvPretEnergie.codParinteTop = CType(0, Long)
        Me.trvPretEnergie.IncarcareTreeComplet = True
        Me.trvPretEnergie.Location = New System.Drawing.Point(3, 3)
        Me.trvPretEnergie.Name = "trvPretEnergie"
        Me.trvPretEnergie.NiveluriAscunse = ""
        Me.trvPretEnergie.OrdonareNoduriInParinte = Nothing
        Me.trvPretEnergie.PierdeSelectiaLaClick = False
        Me.trvPretEnergie.SelectedDataSourceNode = Nothing
        Me.trvPretEnergie.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvPretEnergie.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvPretEnergie.SelectedNodeKeepsNodeIcon = False
        Me.trvPretEnergie.SelectNodeAfterEdit = True
        Me.trvPretEnergie.SelectNodeOnMouseDown = False
        Me.trvPretEnergie.Size = New System.Drawing.Size(250, 410)
        Me.trvPretEnergie.TabIndex = 3
        '
        'dgvPretEnergie
        '
        Me.dgvPretEnergie.AfiseazaButonExport = True
        Me.dgvPretEnergie.AfiseazaButonExportPermanent = False
        Me.dgvPretEnergie.AllowUserToAddRows = False
        Me.dgvPretEnergie.AllowUserToDeleteRows = False
        Me.dgvPretEnergie.AutoGenerateColumns = False
        Me.dgvPretEnergie.AutoGerenareColoane = False
        Me.dgvPretEnergie.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvPretEnergie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPretEnergie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDataPretEnergie, Me.dgcolPretEnergie})
        Me.dgvPretEnergie.ContextMenuStrip = Me.cmsGridAltele
        Me.dgvPretEnergie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPretEnergie.Location = New System.Drawing.Point(0, 0)
        Me.dgvPretEnergie.Name = "dgvPretEnergie"
        Me.dgvPretEnergie.PermiteEditareaMultipla = False
        Me.dgvPretEnergie.Size = New System.Drawing.Size(605, 416)
        Me.dgvPretEnergie.TabIndex = 1
        '
        'tpSalariuMediu
        '
        Me.tpSalariuMediu.Controls.Add(Me.scSalariuMediu)
        Me.tpSalariuMediu.Filled = False
        Me.tpSalariuMediu.Location = New System.Drawing.Point(4, 22)
        Me.tpSalariuMediu.Modificat = False
        Me.tpSalariuMediu.Name = "tpSalariuMediu"
        Me.tpSalariuMediu.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSalariuMediu.Size = New System.Drawing.Size(871, 422)
        Me.tpSalariuMediu.TabIndex = 5
        Me.tpSalariuMediu.Text = "Salariu mediu"
        Me.tpSalariuMediu.UseVisualStyleBackColor = True
        '
        'scSalariuMediu
        '
        Me.scSalariuMediu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scSalariuMediu.Location = New System.Drawing.Point(3, 3)
        Me.scSalariuMediu.Name = "scSalariuMediu"
        '
        'scSalariuMediu.Panel1
        '
        Me.scSalariuMediu.Panel1.Controls.Add(Me.trvSalariuMediu)
        '
        'scSalariuMediu.Panel2
        '
        Me.scSalariuMediu.Panel2.Controls.Add(Me.dgvSalariuMediu)
        Me.scSalariuMediu.Size = New System.Drawing.Size(865, 416)
        Me.scSalariuMediu.SplitterDistance = 256
        Me.scSalariuMediu.TabIndex = 3
        '
        'trvSalariuMediu
        '
        Me.trvSalariuMediu.AfiseazaPozitieConcatenat = False
        Me.trvSalariuMediu.AfiseazaPozitieInParinte = False
        Me.trvSalariuMediu.AfiseazaSimbol = False
        Me.trvSalariuMediu.AfiseazaWBS = False
        Me.trvSalariuMediu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvSalariuMediu.AutoCheckFii = False
        Me.trvSalariuMediu.codParinteTop = CType(0, Long)
        Me.trvSalariuMediu.IncarcareTreeComplet = True
        Me.trvSalariuMediu.Location = New System.Drawing.Point(3, 3)
        Me.trvSalariuMediu.Name = "trvSalariuMediu"
        Me.trvSalariuMediu.NiveluriAscunse = ""
        Me.trvSalariuMediu.OrdonareNoduriInParinte = Nothing
        Me.trvSalariuMediu.PierdeSelectiaLaClick = False
        Me.trvSalariuMediu.SelectedDataSourceNode = Nothing
        Me.trvSalariuMediu.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvSalariuMediu.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvSalariuMediu.SelectedNodeKeepsNodeIcon = False
        Me.trvSalariuMediu.SelectNodeAfterEdit = True
        Me.trvSalariuMediu.SelectNodeOnMouseDown = False
        Me.trvSalariuMediu.Size = New System.Drawing.Size(250, 410)
        Me.trvSalariuMediu.TabIndex = 3
        '
        'dgvSalariuMediu
        '
        Me.dgvSalariuMediu.AfiseazaButonExport = True
        Me.dgvSalariuMediu.AfiseazaButonExportPermanent = False
        Me.dgvSalariuMediu.AllowUserToAddRows = False
        Me.dgvSalariuMediu.AllowUserToDeleteRows = False
        Me.dgvSalariuMediu.AutoGenerateColumns = False
        Me.dgvSalariuMediu.AutoGerenareColoane = False
        Me.dgvSalariuMediu.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvSalariuMediu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSalariuMediu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDataSalariu, Me.dgcolSalariu})
        Me.dgvSalariuMediu.ContextMenuStrip = Me.cmsGridAltele
        Me.dgvSalariuMediu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSalariuMediu.Location = New System.Drawing.Point(0, 0)
        Me.dgvSalariuMediu.Name = "dgvSalariuMediu"
        Me.dgvSalariuMediu.PermiteEditareaMultipla = False
        Me.dgvSalariuMediu.Size = New System.Drawing.Size(605, 416)
        Me.dgvSalariuMediu.TabIndex = 1
        '
        'tpSetCoeficienti
        '
        Me.tpSetCoeficienti.Controls.Add(Me.scSetCoeficienti)
        Me.tpSetCoeficienti.Filled = False
        Me.tpSetCoeficienti.Location = New System.Drawing.Point(4, 22)
        Me.tpSetCoeficienti.Modificat = False
        Me.tpSetCoeficienti.Name = "tpSetCoeficienti"
        Me.tpSetCoeficienti.Size = New System.Drawing.Size(871, 422)
        Me.tpSetCoeficienti.TabIndex = 8
        Me.tpSetCoeficienti.Text = "Coeficienti"
        Me.tpSetCoeficienti.UseVisualStyleBackColor = True
        '
        'scSetCoeficienti
        '
        Me.scSetCoeficienti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scSetCoeficienti.Location = New System.Drawing.Point(0, 0)
        Me.scSetCoeficienti.Name = "scSetCoeficienti"
        '
        'scSetCoeficienti.Panel1
        '
        Me.scSetCoeficienti.Panel1.AllowDrop = True
        Me.scSetCoeficienti.Panel1.Controls.Add(Me.trvSetCoeficienti)
        '
        'scSetCoeficienti.Panel2
        '
        Me.scSetCoeficienti.Panel2.Controls.Add(Me.dgvSetCoeficienti)
        Me.scSetCoeficienti.Size = New System.Drawing.Size(871, 422)
        Me.scSetCoeficienti.SplitterDistance = 208
        Me.scSetCoeficienti.TabIndex = 3
        '
        'trvSetCoeficienti
        '
        Me.trvSetCoeficienti.AfiseazaPozitieConcatenat = False
        Me.trvSetCoeficienti.AfiseazaPozitieInParinte = False
        Me.trvSetCoeficienti.AfiseazaSimbol = False
        Me.trvSetCoeficienti.AfiseazaWBS = False
        Me.trvSetCoeficienti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvSetCoeficienti.AutoCheckFii = False
        Me.trvSetCoeficienti.codParinteTop = CType(0, Long)
        Me.trvSetCoeficienti.IncarcareTreeComplet = True
        Me.trvSetCoeficienti.Location = New System.Drawing.Point(3, 3)
        Me.trvSetCoeficienti.Name = "trvSetCoeficienti"
        Me.trvSetCoeficienti.NiveluriAscunse = ""
        Me.trvSetCoeficienti.OrdonareNoduriInParinte = Nothing
        Me.trvSetCoeficienti.PierdeSelectiaLaClick = False
        Me.trvSetCoeficienti.SelectedDataSourceNode = Nothing
        Me.trvSetCoeficienti.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvSetCoeficienti.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvSetCoeficienti.SelectedNodeKeepsNodeIcon = False
        Me.trvSetCoeficienti.SelectNodeAfterEdit = True
        Me.trvSetCoeficienti.SelectNodeOnMouseDown = False
        Me.trvSetCoeficienti.Size = New System.Drawing.Size(202, 416)
        Me.trvSetCoeficienti.TabIndex = 3
        '
        'dgvSetCoeficienti
        '
        Me.dgvSetCoeficienti.AfiseazaButonExport = True
        Me.dgvSetCoeficienti.AfiseazaButonExportPermanent = False
        Me.dgvSetCoeficienti.AllowUserToAddRows = False
        Me.dgvSetCoeficienti.AllowUserToDeleteRows = False
        Me.dgvSetCoeficienti.AutoGenerateColumns = False
        Me.dgvSetCoeficienti.AutoGerenareColoane = False
        Me.dgvSetCoeficienti.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvSetCoeficienti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSetCoeficienti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDataSetCoef, Me.dgcolDenumireSetCoef, Me.dgcolSporMaterial, Me.dgcolSporManopera, Me.dgcolSporUtilaj, Me.dgcolSporTRA, Me.dgcolSporFraht, Me.dgcolSporSantier})
        Me.dgvSetCoeficienti.ContextMenuStrip = Me.cmsGridAltele
        Me.dgvSetCoeficienti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSetCoeficienti.Location = New System.Drawing.Point(0, 0)
        Me.dgvSetCoeficienti.Name = "dgvSetCoeficienti"
        Me.dgvSetCoeficienti.PermiteEditareaMultipla = False
        Me.dgvSetCoeficienti.Size = New System.Drawing.Size(659, 422)
        Me.dgvSetCoeficienti.TabIndex = 1
        '
        'dgcolDataSetCoef
        '
        Me.dgcolDataSetCoef.DataPropertyName = "Data"
        DataGridViewCellStyle19.Format = "g"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.dgcolDataSetCoef.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgcolDataSetCoef.HeaderText = "Data"
        Me.dgcolDataSetCoef.Name = "dgcolDataSetCoef"
        Me.dgcolDataSetCoef.Width = 130
        '
        'dgcolDenumireSetCoef
        '
        Me.dgcolDenumireSetCoef.DataPropertyName = _denDenumire
        Me.dgcolDenumireSetCoef.HeaderText = _denDenumire
        Me.dgcolDenumireSetCoef.Name = "dgcolDenumireSetCoef"
        Me.dgcolDenumireSetCoef.Width = 150
        '
        'dgcolSporMaterial
        '
        Me.dgcolSporMaterial.DataPropertyName = "SporMaterial"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle31.NullValue = Nothing
        Me.dgcolSporMaterial.DefaultCellStyle = DataGridViewCellStyle31
        Me.dgcolSporMaterial.HeaderText = "% mat"
        Me.dgcolSporMaterial.Name = "dgcolSporMaterial"
        Me.dgcolSporMaterial.Width = 65
        '
        'dgcolSporManopera
        '
        Me.dgcolSporManopera.DataPropertyName = "SporManopera"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.dgcolSporManopera.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgcolSporManopera.HeaderText = "% man"
        Me.dgcolSporManopera.Name = "dgcolSporManopera"
        Me.dgcolSporManopera.Width = 65
        '
        'dgcolSporUtilaj
        '
        Me.dgcolSporUtilaj.DataPropertyName = "SporUtilaj"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.dgcolSporUtilaj.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgcolSporUtilaj.HeaderText = "% uti"
        Me.dgcolSporUtilaj.Name = "dgcolSporUtilaj"
        Me.dgcolSporUtilaj.Width = 65
        '
        'dgcolSporTRA
        '
        Me.dgcolSporTRA.DataPropertyName = "SporTRA"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.dgcolSporTRA.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgcolSporTRA.HeaderText = "% TRA"
        Me.dgcolSporTRA.Name = "dgcolSporTRA"
        Me.dgcolSporTRA.Width = 65
        '
        'dgcolSporFraht
        '
        Me.dgcolSporFraht.DataPropertyName = "SporFraht"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.dgcolSporFraht.DefaultCellStyle = DataGridViewCellStyle28
        Me.dgcolSporFraht.HeaderText = "% Fraht (C.F.)"
        Me.dgcolSporFraht.Name = "dgcolSporFraht"
        Me.dgcolSporFraht.Width = 120
        '
        'dgcolSporSantier
        '
        Me.dgcolSporSantier.DataPropertyName = "SporSantier"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.dgcolSporSantier.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgcolSporSantier.HeaderText = "% santier"
        Me.dgcolSporSantier.Name = "dgcolSporSantier"
        Me.dgcolSporSantier.Width = 75
        '
        'tpCpv
        '
        Me.tpCpv.Controls.Add(Me.dgvCpv)
        Me.tpCpv.Controls.Add(Me.ToolStrip1)
        Me.tpCpv.Filled = False
        Me.tpCpv.Location = New System.Drawing.Point(4, 22)
        Me.tpCpv.Modificat = False
        Me.tpCpv.Name = "tpCpv"
        Me.tpCpv.Size = New System.Drawing.Size(871, 422)
        Me.tpCpv.TabIndex = 6
        Me.tpCpv.Text = "CPV"
        Me.tpCpv.UseVisualStyleBackColor = True
        '
        'dgvCpv
        '
        Me.dgvCpv.AfiseazaButonExport = True
        Me.dgvCpv.AfiseazaButonExportPermanent = False
        Me.dgvCpv.AllowUserToAddRows = False
        Me.dgvCpv.AllowUserToDeleteRows = False
        Me.dgvCpv.AllowUserToOrderColumns = True
        Me.dgvCpv.AutoGenerateColumns = False
        Me.dgvCpv.AutoGerenareColoane = False
        Me.dgvCpv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgvCpv.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvCpv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCpv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codCPV, Me.CPV})
        Me.dgvCpv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCpv.Location = New System.Drawing.Point(0, 25)
        Me.dgvCpv.MultiSelect = False
        Me.dgvCpv.Name = "dgvCpv"
        Me.dgvCpv.PermiteEditareaMultipla = False
        Me.dgvCpv.ReadOnly = True
        Me.dgvCpv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCpv.Size = New System.Drawing.Size(871, 397)
        Me.dgvCpv.TabIndex = 1
        '
        'codCPV
        '
        Me.codCPV.DataPropertyName = "codCpv"
        Me.codCPV.HeaderText = "codCPV"
        Me.codCPV.Name = "codCPV"
        Me.codCPV.ReadOnly = True
        Me.codCPV.Width = 71
        '
        'CPV
        '
        Me.CPV.DataPropertyName = _denDenumire
        Me.CPV.HeaderText = "CPV"
        Me.CPV.Name = "CPV"
        Me.CPV.ReadOnly = True
        Me.CPV.Width = 53
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtCPVCauta, Me.tsbCPVCauta, Me.ToolStripSeparator3, Me.btnAnuleazaFiltruCPV})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(871, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'txtCPVCauta
        '
        Me.txtCPVCauta.Name = "txtCPVCauta"
        Me.txtCPVCauta.Size = New System.Drawing.Size(200, 25)
        '
        'tsbCPVCauta
        '
        Me.tsbCPVCauta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCPVCauta.Image = CType(resources.GetObject("tsbCPVCauta.Image"), System.Drawing.Image)
        Me.tsbCPVCauta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCPVCauta.Name = "tsbCPVCauta"
        Me.tsbCPVCauta.Size = New System.Drawing.Size(42, 22)
        Me.tsbCPVCauta.Text = "Cauta"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnAnuleazaFiltruCPV
        '
        Me.btnAnuleazaFiltruCPV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnAnuleazaFiltruCPV.Image = CType(resources.GetObject("btnAnuleazaFiltruCPV.Image"), System.Drawing.Image)
        Me.btnAnuleazaFiltruCPV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAnuleazaFiltruCPV.Name = "btnAnuleazaFiltruCPV"
        Me.btnAnuleazaFiltruCPV.Size = New System.Drawing.Size(89, 22)
        Me.btnAnuleazaFiltruCPV.Text = "Anuleaza Filtru"
        '
        'tpCategoriiLucrari
        '
        Me.tpCategoriiLucrari.Controls.Add(Me.dgvCategoriiLucrari)
        Me.tpCategoriiLucrari.Controls.Add(Me.ToolStrip2)
        Me.tpCategoriiLucrari.Filled = False
        Me.tpCategoriiLucrari.Location = New System.Drawing.Point(4, 22)
        Me.tpCategoriiLucrari.Modificat = False
        Me.tpCategoriiLucrari.Name = "tpCategoriiLucrari"
        Me.tpCategoriiLucrari.Size = New System.Drawing.Size(871, 422)
        Me.tpCategoriiLucrari.TabIndex = 7
        Me.tpCategoriiLucrari.Text = "Categorii Lucrari"
        Me.tpCategoriiLucrari.UseVisualStyleBackColor = True
        '
        'dgvCategoriiLucrari
        '
        Me.dgvCategoriiLucrari.AfiseazaButonExport = True
        Me.dgvCategoriiLucrari.AfiseazaButonExportPermanent = False
        Me.dgvCategoriiLucrari.AllowUserToAddRows = False
        Me.dgvCategoriiLucrari.AllowUserToDeleteRows = False
        Me.dgvCategoriiLucrari.AllowUserToOrderColumns = True
        Me.dgvCategoriiLucrari.AutoGenerateColumns = False
        Me.dgvCategoriiLucrari.AutoGerenareColoane = False
        Me.dgvCategoriiLucrari.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgvCategoriiLucrari.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvCategoriiLucrari.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCategoriiLucrari.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolcodCategoria, Me.dgcolCategorieLucrari})
        Me.dgvCategoriiLucrari.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCategoriiLucrari.Location = New System.Drawing.Point(0, 25)
        Me.dgvCategoriiLucrari.MultiSelect = False
        Me.dgvCategoriiLucrari.Name = "dgvCategoriiLucrari"
        Me.dgvCategoriiLucrari.PermiteEditareaMultipla = False
        Me.dgvCategoriiLucrari.ReadOnly = True
        Me.dgvCategoriiLucrari.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCategoriiLucrari.Size = New System.Drawing.Size(871, 397)
        Me.dgvCategoriiLucrari.TabIndex = 3
        '
        'dgcolcodCategoria
        '
        Me.dgcolcodCategoria.DataPropertyName = "codCategorie"
        Me.dgcolcodCategoria.HeaderText = "CodCategorie"
        Me.dgcolcodCategoria.Name = "dgcolcodCategoria"
        Me.dgcolcodCategoria.ReadOnly = True
        Me.dgcolcodCategoria.Width = 96
        '
        'dgcolCategorieLucrari
        '
        Me.dgcolCategorieLucrari.DataPropertyName = _denDenumire
        Me.dgcolCategorieLucrari.HeaderText = "Categorie Lucrari"
        Me.dgcolCategorieLucrari.Name = "dgcolCategorieLucrari"
        Me.dgcolCategorieLucrari.ReadOnly = True
        Me.dgcolCategorieLucrari.Width = 103
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtCATLCauta, Me.btnCATLCauta, Me.ToolStripSeparator2, Me.tsbAnuleazaCautareCATL})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(871, 25)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'txtCATLCauta
        '
        Me.txtCATLCauta.Name = "txtCATLCauta"
        Me.txtCATLCauta.Size = New System.Drawing.Size(200, 25)
        '
        'btnCATLCauta
        '
        Me.btnCATLCauta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnCATLCauta.Image = CType(resources.GetObject("btnCATLCauta.Image"), System.Drawing.Image)
        Me.btnCATLCauta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCATLCauta.Name = "btnCATLCauta"
        Me.btnCATLCauta.Size = New System.Drawing.Size(42, 22)
        Me.btnCATLCauta.Text = "Cauta"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbAnuleazaCautareCATL
        '
        Me.tsbAnuleazaCautareCATL.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbAnuleazaCautareCATL.Image = CType(resources.GetObject("tsbAnuleazaCautareCATL.Image"), System.Drawing.Image)
        Me.tsbAnuleazaCautareCATL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAnuleazaCautareCATL.Name = "tsbAnuleazaCautareCATL"
        Me.tsbAnuleazaCautareCATL.Size = New System.Drawing.Size(89, 22)
        Me.tsbAnuleazaCautareCATL.Text = "Anuleaza Filtru"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "CursEuro"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.HeaderText = "Curs euro"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 71
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "codIndiceTotal"
        Me.DataGridViewTextBoxColumn2.HeaderText = "codIndice"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 53
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = _denValoare
        Me.DataGridViewTextBoxColumn3.HeaderText = _denValoare
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 96
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ValoareCarburant"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Valoare carburant"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 103
        '
        'PanDateTimePicker1
        '
        Me.PanDateTimePicker1.BackColor = System.Drawing.Color.Silver
        Me.PanDateTimePicker1.Location = New System.Drawing.Point(3, 429)
        Me.PanDateTimePicker1.Name = "PanDateTimePicker1"
        Me.PanDateTimePicker1.Size = New System.Drawing.Size(167, 76)
        Me.PanDateTimePicker1.TabIndex = 1
        Me.PanDateTimePicker1.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ValoareEnergie"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Valoare energie"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Pret"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "PretEnergie"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Salariu"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Salariu"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = _denValoare
        Me.DataGridViewTextBoxColumn9.HeaderText = _denValoare
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "codIndiceTotal"
        Me.DataGridViewTextBoxColumn10.HeaderText = "codIndice"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = _denValoare
        Me.DataGridViewTextBoxColumn11.HeaderText = _denValoare
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ValoareCarburant"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Valoare carburant"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "ValoareEnergie"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Valoare energie"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Pret"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolCuvCheieCAEN
        '
        Me.dgcolCuvCheieCAEN.DataPropertyName = "CuvantCheie"
        Me.dgcolCuvCheieCAEN.HeaderText = _cuvCheie
        Me.dgcolCuvCheieCAEN.Name = "dgcolCuvCheieCAEN"
        Me.dgcolCuvCheieCAEN.ReadOnly = True
        '
        'dgcolAnCAEN
        '
        Me.dgcolAnCAEN.DataPropertyName = "An"
        Me.dgcolAnCAEN.HeaderText = "An"
        Me.dgcolAnCAEN.Name = "dgcolAnCAEN"
        Me.dgcolAnCAEN.ReadOnly = True
        Me.dgcolAnCAEN.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "PretEnergie"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Salariu"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Salariu"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolDataITPC
        '
        Me.dgcolDataITPC.DataPropertyName = "Data"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "d"
        Me.dgcolDataITPC.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgcolDataITPC.HeaderText = "Data"
        Me.dgcolDataITPC.Name = "dgcolDataITPC"
        Me.dgcolDataITPC.ReadOnly = True
        Me.dgcolDataITPC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolDataITPC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolCodIndiceTotal
        '
        Me.dgcolCodIndiceTotal.DataPropertyName = "codIndiceTotal"
        Me.dgcolCodIndiceTotal.HeaderText = "codIndice"
        Me.dgcolCodIndiceTotal.Name = "dgcolCodIndiceTotal"
        Me.dgcolCodIndiceTotal.ReadOnly = True
        Me.dgcolCodIndiceTotal.Visible = False
        '
        'dgcolValoareITPC
        '
        Me.dgcolValoareITPC.DataPropertyName = _denValoare
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle18.Format = "#,##0.00"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.dgcolValoareITPC.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgcolValoareITPC.HeaderText = "Indice"
        Me.dgcolValoareITPC.Name = "dgcolValoareITPC"
        '
        'dgcolValoareCarburantITPC
        '
        Me.dgcolValoareCarburantITPC.DataPropertyName = "ValoareCarburant"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle21.Format = "#,##0.00"
        Me.dgcolValoareCarburantITPC.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgcolValoareCarburantITPC.HeaderText = "Indice carburant"
        Me.dgcolValoareCarburantITPC.Name = "dgcolValoareCarburantITPC"
        '
        'dgcolValoareEnergieITPC
        '
        Me.dgcolValoareEnergieITPC.DataPropertyName = "ValoareEnergie"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "#,##0.00"
        Me.dgcolValoareEnergieITPC.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgcolValoareEnergieITPC.HeaderText = "Indice energie"
        Me.dgcolValoareEnergieITPC.Name = "dgcolValoareEnergieITPC"
        '
        'dgcolDataPretCarburant
        '
        Me.dgcolDataPretCarburant.DataPropertyName = "Data"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Format = "d"
        Me.dgcolDataPretCarburant.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgcolDataPretCarburant.HeaderText = "Data"
        Me.dgcolDataPretCarburant.Name = "dgcolDataPretCarburant"
        Me.dgcolDataPretCarburant.ReadOnly = True
        Me.dgcolDataPretCarburant.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolDataPretCarburant.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolPretCarburant
        '
        Me.dgcolPretCarburant.DataPropertyName = "Pret"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle2.Format = "#,##0.00"
        Me.dgcolPretCarburant.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcolPretCarburant.HeaderText = "Pret"
        Me.dgcolPretCarburant.Name = "dgcolPretCarburant"
        '
        'dgcolDataPretEnergie
        '
        Me.dgcolDataPretEnergie.DataPropertyName = "Data"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "d"
        Me.dgcolDataPretEnergie.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcolDataPretEnergie.HeaderText = "Data"
        Me.dgcolDataPretEnergie.Name = "dgcolDataPretEnergie"
        Me.dgcolDataPretEnergie.ReadOnly = True
        Me.dgcolDataPretEnergie.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolDataPretEnergie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolPretEnergie
        '
        Me.dgcolPretEnergie.DataPropertyName = "PretEnergie"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.Format = "#,##0.00"
        Me.dgcolPretEnergie.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgcolPretEnergie.HeaderText = "Pret"
        Me.dgcolPretEnergie.Name = "dgcolPretEnergie"
        '
        'dgcolDataSalariu
        '
        Me.dgcolDataSalariu.DataPropertyName = "Data"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "d"
        Me.dgcolDataSalariu.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgcolDataSalariu.HeaderText = "Data"
        Me.dgcolDataSalariu.Name = "dgcolDataSalariu"
        Me.dgcolDataSalariu.ReadOnly = True
        Me.dgcolDataSalariu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolDataSalariu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolSalariu
        '
        Me.dgcolSalariu.DataPropertyName = "Salariu"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "#,##0.00"
        Me.dgcolSalariu.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgcolSalariu.HeaderText = "Salariu"
        Me.dgcolSalariu.Name = "dgcolSalariu"
        Me.dgcolSalariu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolSalariu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmComponenteVariabile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 507)
        Me.Controls.Add(Me.PanDateTimePicker1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.MinimumSize = New System.Drawing.Size(764, 531)
        Me.Name = "frmComponenteVariabile"
        Me.Text = "Componente Variabile"
        Me.cmsTreeICAEN.ResumeLayout(False)
        Me.cmsGridICAEN.ResumeLayout(False)
        Me.cmsGridAltele.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpCursEuro.ResumeLayout(False)
        Me.scCursEuro.Panel1.ResumeLayout(False)
        Me.scCursEuro.Panel2.ResumeLayout(False)
        Me.scCursEuro.ResumeLayout(False)
        Me.cmsTreeCursEuro.ResumeLayout(False)
        CType(Me.dgvCursEuro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpICAEN.ResumeLayout(False)
        Me.scICAEN.Panel1.ResumeLayout(False)
        Me.scICAEN.Panel2.ResumeLayout(False)
        Me.scICAEN.ResumeLayout(False)
        CType(Me.dgvIndiciCAEN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpITPC.ResumeLayout(False)
        Me.scITPC.Panel1.ResumeLayout(False)
        Me.scITPC.Panel2.ResumeLayout(False)
        Me.scITPC.ResumeLayout(False)
        CType(Me.dgvITPC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPretCarburant.ResumeLayout(False)
        Me.scPretCarburant.Panel1.ResumeLayout(False)
        Me.scPretCarburant.Panel2.ResumeLayout(False)
        Me.scPretCarburant.ResumeLayout(False)
        CType(Me.dgvPretCarburant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPretEnergie.ResumeLayout(False)
        Me.scPretEnergie.Panel1.ResumeLayout(False)
        Me.scPretEnergie.Panel2.ResumeLayout(False)
        Me.scPretEnergie.ResumeLayout(False)
        CType(Me.dgvPretEnergie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSalariuMediu.ResumeLayout(False)
        Me.scSalariuMediu.Panel1.ResumeLayout(False)
        Me.scSalariuMediu.Panel2.ResumeLayout(False)
        Me.scSalariuMediu.ResumeLayout(False)
        CType(Me.dgvSalariuMediu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSetCoeficienti.ResumeLayout(False)
        Me.scSetCoeficienti.Panel1.ResumeLayout(False)
        Me.scSetCoeficienti.Panel2.ResumeLayout(False)
        Me.scSetCoeficienti.ResumeLayout(False)
        CType(Me.dgvSetCoeficienti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCpv.ResumeLayout(False)
        Me.tpCpv.PerformLayout()
        CType(Me.dgvCpv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tpCategoriiLucrari.ResumeLayout(False)
        Me.tpCategoriiLucrari.PerformLayout()
        CType(Me.dgvCategoriiLucrari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
