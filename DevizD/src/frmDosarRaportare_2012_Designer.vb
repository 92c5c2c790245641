Partial Class frmDosarRaportare_2012
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDosarRaportare_2012))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmsDosarRaportare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuStrergere = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculPaginiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdaugaSaltPagina = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddPagAlba = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDeschidRaport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeschideRaport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeschRapTabNou = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeschRapTabRecent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddImagine = New System.Windows.Forms.ToolStripMenuItem
        Me.AdaugareCuprinsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCuprinsLaInceput = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCuprinsLaSfarsit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMutarePozitie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPozitieStructura = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPozitieTipRapoarte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTipareste = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalvareDimensiuneColoane = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.bgwDosarRaportare = New System.ComponentModel.BackgroundWorker
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.dgvFisiere = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolSelectat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvwFisiere = New System.Data.DataView
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbtnSelToateRapoartele = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDeselToateRapoartele = New System.Windows.Forms.ToolStripButton
        Me.panContinut = New System.Windows.Forms.Panel
        Me.dgvDosarRaportare = New GarneTo.Utilitare.DataGridViewExport
        Me.colIconNr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIcon = New System.Windows.Forms.DataGridViewImageColumn
        Me.dgvtbc_Pozitia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPozitieStructura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PozitieConcatenata = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWBSStructura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSimbolStructura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_StructuraRaport = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DenumireRaportConcatenat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDescriereRaport = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Cuprins = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvtbc_Tipareste = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvtbc_PaginaStart = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbcNumarPagini = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvwDosarRaportare = New System.Data.DataView
        Me.lblDenumireStructura = New System.Windows.Forms.Label
        Me.cmbSituatiiPlata = New CheckComboBox.CheckedComboBox
        Me.tsFiltrare = New System.Windows.Forms.ToolStrip
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.panTree = New System.Windows.Forms.Panel
        Me.trvInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
        Me.cmsTreeDosarRaportare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiTreeSelecteazaObiecte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTreeSelecteazaDevize = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTreeSelectListEch = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSelecteazaCopii = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDeselecteazaCopii = New System.Windows.Forms.ToolStripMenuItem
        Me.treeBara = New System.Windows.Forms.ToolStrip
        Me.tsbTreeSelectInvestitie = New System.Windows.Forms.ToolStripButton
        Me.tsbTreeSelectObiecte = New System.Windows.Forms.ToolStripButton
        Me.tsbTreeSelectareDevize = New System.Windows.Forms.ToolStripButton
        Me.tsbTreeSelectareListeEch = New System.Windows.Forms.ToolStripButton
        Me.tsbTreeDeselectare = New System.Windows.Forms.ToolStripButton
        Me.tsbSelectAllCheck = New System.Windows.Forms.ToolStripButton
        Me.FixedToolStripBar1 = New System.Windows.Forms.ToolStrip
        Me.tsb___Cut = New System.Windows.Forms.ToolStripButton
        Me.tsb___Copy = New System.Windows.Forms.ToolStripButton
        Me.tsb___Paste = New System.Windows.Forms.ToolStripButton
        Me.tsb___Stergere = New System.Windows.Forms.ToolStripButton
        Me.tss___3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsb___MoveUp = New System.Windows.Forms.ToolStripButton
        Me.tsb___MoveDown = New System.Windows.Forms.ToolStripButton
        Me.tsb___Expand = New System.Windows.Forms.ToolStripButton
        Me.tsb___Colapse = New System.Windows.Forms.ToolStripButton
        Me.tss___2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsb___Cautare = New System.Windows.Forms.ToolStripButton
        Me.tss___1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnArataAscundeTree = New System.Windows.Forms.ToolStripButton
        Me.tsbtnOptiuniSelectieTree = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDeselAll = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSelInv = New System.Windows.Forms.ToolStripButton
        Me.btnOptiuniRaportare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSelOb = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSelDev = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSelRapPart = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbAdaugareSaltPaginaUltimaPozitie = New System.Windows.Forms.ToolStripButton
        Me.tsbAdaugarePaginaAlbaUltimaPoz = New System.Windows.Forms.ToolStripButton
        Me.tsbAdaugareCuprins = New System.Windows.Forms.ToolStripDropDownButton
        Me.btnCalculPagini = New System.Windows.Forms.ToolStripButton
        Me.btnTipareste = New System.Windows.Forms.ToolStripButton
        Me.btnExport = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSalvare = New System.Windows.Forms.ToolStripButton
        Me.btnSalvareCa = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnIesire = New System.Windows.Forms.ToolStripButton
        Me.cmsAntet = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.timerSelectTree = New System.Windows.Forms.Timer(Me.components)
        Me.cmsSorteazaRapoarte = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSorteazaPozitieStructura = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSorteazaDenumireStructura = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSorteazaDenumireRaport = New System.Windows.Forms.ToolStripMenuItem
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tsmiCuprinsBaraLaInceput = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCuprinsBaraLaSfarsit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDosarRaportare.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvFisiere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwFisiere, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.panContinut.SuspendLayout()
        CType(Me.dgvDosarRaportare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwDosarRaportare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblDenumireStructura.SuspendLayout()
        Me.panTree.SuspendLayout()
        Me.cmsTreeDosarRaportare.SuspendLayout()
        Me.treeBara.SuspendLayout()
        Me.FixedToolStripBar1.SuspendLayout()
        Me.cmsSorteazaRapoarte.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsDosarRaportare
        '
        Me.cmsDosarRaportare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStrergere, Me.CalculPaginiToolStripMenuItem, Me.mnuAdaugaSaltPagina, Me.mnuAddPagAlba, Me.tsmiDeschidRaport, Me.mnuDeschideRaport, Me.mnuAddImagine, Me.AdaugareCuprinsToolStripMenuItem, Me.tsmiMutarePozitie, Me.tsmiSortare, Me.tsmiTipareste, Me.tsmiSalvareDimensiuneColoane})
        Me.cmsDosarRaportare.Name = "cmsSaltPag"
        Me.cmsDosarRaportare.Size = New System.Drawing.Size(238, 290)
        '
        'mnuStrergere
        '
        Me.mnuStrergere.Name = "mnuStrergere"
        Me.mnuStrergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.mnuStrergere.Size = New System.Drawing.Size(237, 22)
        Me.mnuStrergere.Text = "Stergere"
        '
        'CalculPaginiToolStripMenuItem
        '
        Me.CalculPaginiToolStripMenuItem.Name = "CalculPaginiToolStripMenuItem"
        Me.CalculPaginiToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.CalculPaginiToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.CalculPaginiToolStripMenuItem.Text = "Calcul pagini"
        '
        'mnuAdaugaSaltPagina
        '
        Me.mnuAdaugaSaltPagina.Name = "mnuAdaugaSaltPagina"
        Me.mnuAdaugaSaltPagina.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.mnuAdaugaSaltPagina.Size = New System.Drawing.Size(237, 22)
        Me.mnuAdaugaSaltPagina.Text = "Inserare salt in pagina"
        '
        'mnuAddPagAlba
        '
        Me.mnuAddPagAlba.Name = "mnuAddPagAlba"
        Me.mnuAddPagAlba.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert
        Me.mnuAddPagAlba.Size = New System.Drawing.Size(237, 22)
        Me.mnuAddPagAlba.Text = "Inserare pagina alba"
        '
        'tsmiDeschidRaport
        '
        Me.tsmiDeschidRaport.Name = "tsmiDeschidRaport"
        Me.tsmiDeschidRaport.Size = New System.Drawing.Size(237, 22)
        Me.tsmiDeschidRaport.Text = "Deschide Raport"
        '
        'mnuDeschideRaport
        '
        Me.mnuDeschideRaport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeschRapTabNou, Me.mnuDeschRapTabRecent})
        Me.mnuDeschideRaport.Name = "mnuDeschideRaport"
        Me.mnuDeschideRaport.Size = New System.Drawing.Size(237, 22)
        Me.mnuDeschideRaport.Text = "Deschide Raport"
        Me.mnuDeschideRaport.Visible = False
        '
        'mnuDeschRapTabNou
        '
        Me.mnuDeschRapTabNou.Name = "mnuDeschRapTabNou"
        Me.mnuDeschRapTabNou.Size = New System.Drawing.Size(181, 22)
        Me.mnuDeschRapTabNou.Text = "In tab nou"
        '
        'mnuDeschRapTabRecent
        '
        Me.mnuDeschRapTabRecent.Name = "mnuDeschRapTabRecent"
        Me.mnuDeschRapTabRecent.Size = New System.Drawing.Size(181, 22)
        Me.mnuDeschRapTabRecent.Text = "In cel mai recent tab"
        '
        'mnuAddImagine
        '
        Me.mnuAddImagine.Name = "mnuAddImagine"
        Me.mnuAddImagine.Size = New System.Drawing.Size(237, 22)
        Me.mnuAddImagine.Text = "Adaugare Imagine din Colectie"
        Me.mnuAddImagine.Visible = False
        '
        'AdaugareCuprinsToolStripMenuItem
        '
        Me.AdaugareCuprinsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCuprinsLaInceput, Me.tsmiCuprinsLaSfarsit})
        Me.AdaugareCuprinsToolStripMenuItem.Name = "AdaugareCuprinsToolStripMenuItem"
        Me.AdaugareCuprinsToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.AdaugareCuprinsToolStripMenuItem.Text = "Adaugare Cuprins"
        '
        'tsmiCuprinsLaInceput
        '
        Me.tsmiCuprinsLaInceput.Name = "tsmiCuprinsLaInceput"
        Me.tsmiCuprinsLaInceput.Size = New System.Drawing.Size(152, 22)
        Me.tsmiCuprinsLaInceput.Text = "la inceput"
        '
        'tsmiCuprinsLaSfarsit
        '
        Me.tsmiCuprinsLaSfarsit.Name = "tsmiCuprinsLaSfarsit"
        Me.tsmiCuprinsLaSfarsit.Size = New System.Drawing.Size(152, 22)
        Me.tsmiCuprinsLaSfarsit.Text = "la sfarsit"
        '
        'tsmiMutarePozitie
        '
        Me.tsmiMutarePozitie.Name = "tsmiMutarePozitie"
        Me.tsmiMutarePozitie.Size = New System.Drawing.Size(237, 22)
        Me.tsmiMutarePozitie.Text = "Mutare in pozitia..."
        '
        'tsmiSortare
        '
        Me.tsmiSortare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPozitieStructura, Me.tsmiPozitieTipRapoarte})
        Me.tsmiSortare.Name = "tsmiSortare"
        Me.tsmiSortare.Size = New System.Drawing.Size(237, 22)
        Me.tsmiSortare.Text = "Sortare"
        '
        'tsmiPozitieStructura
        '
        Me.tsmiPozitieStructura.Name = "tsmiPozitieStructura"
        Me.tsmiPozitieStructura.Size = New System.Drawing.Size(173, 22)
        Me.tsmiPozitieStructura.Text = "Pozitie structura"
        '
        'tsmiPozitieTipRapoarte
        '
        Me.tsmiPozitieTipRapoarte.Name = "tsmiPozitieTipRapoarte"
        Me.tsmiPozitieTipRapoarte.Size = New System.Drawing.Size(173, 22)
        Me.tsmiPozitieTipRapoarte.Text = "Pozitie tip rapoarte"
        '
        'tsmiTipareste
        '
        Me.tsmiTipareste.CheckOnClick = True
        Me.tsmiTipareste.Name = "tsmiTipareste"
        Me.tsmiTipareste.Size = New System.Drawing.Size(237, 22)
        Me.tsmiTipareste.Text = "Selectat pentru tiparire"
        '
        'tsmiSalvareDimensiuneColoane
        '
        Me.tsmiSalvareDimensiuneColoane.Name = "tsmiSalvareDimensiuneColoane"
        Me.tsmiSalvareDimensiuneColoane.Size = New System.Drawing.Size(237, 22)
        Me.tsmiSalvareDimensiuneColoane.Text = "Salvare dimensiune coloane"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Controls.Add(Me.tsFiltrare)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.panTree)
        Me.Panel1.Controls.Add(Me.FixedToolStripBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1281, 478)
        Me.Panel1.TabIndex = 13
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(206, 64)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.panContinut)
        Me.SplitContainer1.Size = New System.Drawing.Size(1075, 414)
        Me.SplitContainer1.SplitterDistance = 97
        Me.SplitContainer1.TabIndex = 29
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgvFisiere)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(97, 414)
        Me.Panel3.TabIndex = 23
        '
        'dgvFisiere
        '
        Me.dgvFisiere.AfiseazaButonExport = False
        Me.dgvFisiere.AfiseazaButonExportPermanent = False
        Me.dgvFisiere.AllowUserToAddRows = False
        Me.dgvFisiere.AllowUserToDeleteRows = False
        Me.dgvFisiere.AutoGenerateColumns = False
        Me.dgvFisiere.AutoGerenareColoane = False
        Me.dgvFisiere.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFisiere.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolSelectat, Me.dgcolDenumire})
        Me.dgvFisiere.DataSource = Me.dvwFisiere
        Me.dgvFisiere.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFisiere.Location = New System.Drawing.Point(0, 25)
        Me.dgvFisiere.Name = "dgvFisiere"
        Me.dgvFisiere.PermiteEditareaMultipla = False
        Me.dgvFisiere.ReadOnly = True
        Me.dgvFisiere.RowHeadersVisible = False
        Me.dgvFisiere.Size = New System.Drawing.Size(97, 389)
        Me.dgvFisiere.TabIndex = 23
        '
        'dgcolSelectat
        '
        Me.dgcolSelectat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgcolSelectat.DataPropertyName = "Selectat"
        Me.dgcolSelectat.HeaderText = ""
        Me.dgcolSelectat.IndeterminateValue = ""
        Me.dgcolSelectat.Name = "dgcolSelectat"
        Me.dgcolSelectat.ReadOnly = True
        Me.dgcolSelectat.ThreeState = True
        Me.dgcolSelectat.Width = 30
        '
        'dgcolDenumire
        '
        Me.dgcolDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolDenumire.DataPropertyName = "Denumire"
        Me.dgcolDenumire.HeaderText = ""
        Me.dgcolDenumire.Name = "dgcolDenumire"
        Me.dgcolDenumire.ReadOnly = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnSelToateRapoartele, Me.tsbtnDeselToateRapoartele})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(97, 25)
        Me.ToolStrip1.TabIndex = 22
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnSelToateRapoartele
        '
        Me.tsbtnSelToateRapoartele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSelToateRapoartele.Image = CType(resources.GetObject("tsbtnSelToateRapoartele.Image"), System.Drawing.Image)
        Me.tsbtnSelToateRapoartele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSelToateRapoartele.Name = "tsbtnSelToateRapoartele"
        Me.tsbtnSelToateRapoartele.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnSelToateRapoartele.Text = "Selecteaza toate rapoartele"
        '
        'tsbtnDeselToateRapoartele
        '
        Me.tsbtnDeselToateRapoartele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnDeselToateRapoartele.Image = CType(resources.GetObject("tsbtnDeselToateRapoartele.Image"), System.Drawing.Image)
        Me.tsbtnDeselToateRapoartele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDeselToateRapoartele.Name = "tsbtnDeselToateRapoartele"
        Me.tsbtnDeselToateRapoartele.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnDeselToateRapoartele.Text = "Deselecteaza toate rapoartele"
        '
        'panContinut
        '
        Me.panContinut.Controls.Add(Me.dgvDosarRaportare)
        Me.panContinut.Controls.Add(Me.lblDenumireStructura)
        Me.panContinut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panContinut.Location = New System.Drawing.Point(0, 0)
        Me.panContinut.Name = "panContinut"
        Me.panContinut.Size = New System.Drawing.Size(974, 414)
        Me.panContinut.TabIndex = 27
        '
        'dgvDosarRaportare
        '
        Me.dgvDosarRaportare.AfiseazaButonExport = True
        Me.dgvDosarRaportare.AfiseazaButonExportPermanent = False
        Me.dgvDosarRaportare.AllowUserToAddRows = False
        Me.dgvDosarRaportare.AllowUserToDeleteRows = False
        Me.dgvDosarRaportare.AutoGenerateColumns = False
        Me.dgvDosarRaportare.AutoGerenareColoane = False
        Me.dgvDosarRaportare.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDosarRaportare.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDosarRaportare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDosarRaportare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIconNr, Me.colIcon, Me.dgvtbc_Pozitia, Me.colPozitieStructura, Me.PozitieConcatenata, Me.colWBSStructura, Me.colSimbolStructura, Me.dgvtbc_StructuraRaport, Me.DenumireRaportConcatenat, Me.colDescriereRaport, Me.dgvtbc_Cuprins, Me.dgvtbc_Tipareste, Me.dgvtbc_PaginaStart, Me.dgvtbcNumarPagini})
        Me.dgvDosarRaportare.ContextMenuStrip = Me.cmsDosarRaportare
        Me.dgvDosarRaportare.DataSource = Me.dvwDosarRaportare
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDosarRaportare.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDosarRaportare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDosarRaportare.GridColor = System.Drawing.Color.Silver
        Me.dgvDosarRaportare.Location = New System.Drawing.Point(0, 27)
        Me.dgvDosarRaportare.Name = "dgvDosarRaportare"
        Me.dgvDosarRaportare.PermiteEditareaMultipla = False
        Me.dgvDosarRaportare.Size = New System.Drawing.Size(974, 387)
        Me.dgvDosarRaportare.TabIndex = 15
        '
        'colIconNr
        '
        Me.colIconNr.DataPropertyName = "Icon"
        Me.colIconNr.HeaderText = "Icon"
        Me.colIconNr.Name = "colIconNr"
        Me.colIconNr.ReadOnly = True
        Me.colIconNr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colIconNr.Visible = False
        '
        'colIcon
        '
        Me.colIcon.HeaderText = ""
        Me.colIcon.Name = "colIcon"
        Me.colIcon.ReadOnly = True
        Me.colIcon.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colIcon.Width = 30
        '
        'dgvtbc_Pozitia
        '
        Me.dgvtbc_Pozitia.DataPropertyName = "Pozitia"
        Me.dgvtbc_Pozitia.HeaderText = "Nr. Crt."
        Me.dgvtbc_Pozitia.Name = "dgvtbc_Pozitia"
        Me.dgvtbc_Pozitia.ReadOnly = True
        Me.dgvtbc_Pozitia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Pozitia.Width = 50
        '
        'colPozitieStructura
        '
        Me.colPozitieStructura.DataPropertyName = "PozitieStruct"
        Me.colPozitieStructura.HeaderText = "Pozitie"
        Me.colPozitieStructura.Name = "colPozitieStructura"
        Me.colPozitieStructura.ReadOnly = True
        Me.colPozitieStructura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colPozitieStructura.Visible = False
        '
        'PozitieConcatenata
        '
        Me.PozitieConcatenata.DataPropertyName = "PozitieConcatenat"
        Me.PozitieConcatenata.HeaderText = "Pozitie"
        Me.PozitieConcatenata.Name = "PozitieConcatenata"
        Me.PozitieConcatenata.ReadOnly = True
        Me.PozitieConcatenata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PozitieConcatenata.Visible = False
        '
        'colWBSStructura
        '
        Me.colWBSStructura.DataPropertyName = "WBS"
        Me.colWBSStructura.HeaderText = "Simbol"
        Me.colWBSStructura.Name = "colWBSStructura"
        Me.colWBSStructura.ReadOnly = True
        Me.colWBSStructura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colSimbolStructura
        '
        Me.colSimbolStructura.DataPropertyName = "SimbolStruct"
        Me.colSimbolStructura.HeaderText = "Simbol"
        Me.colSimbolStructura.Name = "colSimbolStructura"
        Me.colSimbolStructura.ReadOnly = True
        Me.colSimbolStructura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSimbolStructura.Visible = False
        Me.colSimbolStructura.Width = 60
        '
        'dgvtbc_StructuraRaport
        '
        Me.dgvtbc_StructuraRaport.DataPropertyName = "Descriere"
        Me.dgvtbc_StructuraRaport.HeaderText = "Nume"
        Me.dgvtbc_StructuraRaport.Name = "dgvtbc_StructuraRaport"
        Me.dgvtbc_StructuraRaport.ReadOnly = True
        Me.dgvtbc_StructuraRaport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_StructuraRaport.Width = 250
        '
        'DenumireRaportConcatenat
        '
        Me.DenumireRaportConcatenat.DataPropertyName = "DenRaportConcatenat"
        Me.DenumireRaportConcatenat.HeaderText = "Denumire Raport"
        Me.DenumireRaportConcatenat.Name = "DenumireRaportConcatenat"
        Me.DenumireRaportConcatenat.ReadOnly = True
        Me.DenumireRaportConcatenat.Visible = False
        '
        'colDescriereRaport
        '
        Me.colDescriereRaport.DataPropertyName = "Denumire"
        Me.colDescriereRaport.HeaderText = "Denumire Raport"
        Me.colDescriereRaport.Name = "colDescriereRaport"
        Me.colDescriereRaport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colDescriereRaport.Width = 200
        '
        'dgvtbc_Cuprins
        '
        Me.dgvtbc_Cuprins.DataPropertyName = "IncludeInCuprins"
        Me.dgvtbc_Cuprins.HeaderText = "Include In Cuprins"
        Me.dgvtbc_Cuprins.Name = "dgvtbc_Cuprins"
        Me.dgvtbc_Cuprins.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_Cuprins.Visible = False
        Me.dgvtbc_Cuprins.Width = 50
        '
        'dgvtbc_Tipareste
        '
        Me.dgvtbc_Tipareste.DataPropertyName = "Tipareste"
        Me.dgvtbc_Tipareste.HeaderText = "Tipareste"
        Me.dgvtbc_Tipareste.Name = "dgvtbc_Tipareste"
        Me.dgvtbc_Tipareste.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_Tipareste.Width = 60
        '
        'dgvtbc_PaginaStart
        '
        Me.dgvtbc_PaginaStart.DataPropertyName = "PaginaStart"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.dgvtbc_PaginaStart.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvtbc_PaginaStart.HeaderText = "Prima pagina"
        Me.dgvtbc_PaginaStart.Name = "dgvtbc_PaginaStart"
        Me.dgvtbc_PaginaStart.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_PaginaStart.Width = 50
        '
        'dgvtbcNumarPagini
        '
        Me.dgvtbcNumarPagini.DataPropertyName = "NrPaginiRaport"
        Me.dgvtbcNumarPagini.HeaderText = "Numar de Pagini"
        Me.dgvtbcNumarPagini.Name = "dgvtbcNumarPagini"
        Me.dgvtbcNumarPagini.ReadOnly = True
        Me.dgvtbcNumarPagini.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcNumarPagini.Width = 50
        '
        'lblDenumireStructura
        '
        Me.lblDenumireStructura.Controls.Add(Me.cmbSituatiiPlata)
        Me.lblDenumireStructura.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDenumireStructura.Location = New System.Drawing.Point(0, 0)
        Me.lblDenumireStructura.Name = "lblDenumireStructura"
        Me.lblDenumireStructura.Size = New System.Drawing.Size(974, 27)
        Me.lblDenumireStructura.TabIndex = 18
        Me.lblDenumireStructura.Text = "Denumire structura"
        Me.lblDenumireStructura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbSituatiiPlata
        '
        Me.cmbSituatiiPlata.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmbSituatiiPlata.CheckOnClick = True
        Me.cmbSituatiiPlata.DisplayMember = "Name"
        Me.cmbSituatiiPlata.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmbSituatiiPlata.DropDownHeight = 1
        Me.cmbSituatiiPlata.FormattingEnabled = True
        Me.cmbSituatiiPlata.IntegralHeight = False
        Me.cmbSituatiiPlata.Location = New System.Drawing.Point(3, 3)
        Me.cmbSituatiiPlata.Name = "cmbSituatiiPlata"
        Me.cmbSituatiiPlata.Size = New System.Drawing.Size(968, 21)
        Me.cmbSituatiiPlata.TabIndex = 18
        Me.cmbSituatiiPlata.ValueSeparator = ", "
        '
        'tsFiltrare
        '
        Me.tsFiltrare.Location = New System.Drawing.Point(206, 39)
        Me.tsFiltrare.Name = "tsFiltrare"
        Me.tsFiltrare.Size = New System.Drawing.Size(1075, 25)
        Me.tsFiltrare.TabIndex = 28
        Me.tsFiltrare.Text = "ToolStrip2"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(200, 39)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(6, 439)
        Me.Splitter1.TabIndex = 25
        Me.Splitter1.TabStop = False
        '
        'panTree
        '
        Me.panTree.Controls.Add(Me.trvInvestitii)
        Me.panTree.Controls.Add(Me.treeBara)
        Me.panTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.panTree.Location = New System.Drawing.Point(0, 39)
        Me.panTree.Name = "panTree"
        Me.panTree.Size = New System.Drawing.Size(200, 439)
        Me.panTree.TabIndex = 25
        Me.panTree.Visible = False
        '
        'trvInvestitii
        '
        Me.trvInvestitii.AfiseazaPozitieConcatenat = False
        Me.trvInvestitii.AfiseazaPozitieInParinte = False
        Me.trvInvestitii.AfiseazaSimbol = False
        Me.trvInvestitii.AfiseazaWBS = False
        Me.trvInvestitii.AutoCheckFii = False
        Me.trvInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvInvestitii.CheckBoxes = True
        Me.trvInvestitii.codParinteTop = CType(0, Long)
        Me.trvInvestitii.ContextMenuStrip = Me.cmsTreeDosarRaportare
        Me.trvInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvInvestitii.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvInvestitii.ImageIndex = 0
        Me.trvInvestitii.IncarcareTreeComplet = True
        Me.trvInvestitii.Indent = 20
        Me.trvInvestitii.ItemHeight = 25
        Me.trvInvestitii.Location = New System.Drawing.Point(0, 25)
        Me.trvInvestitii.Name = "trvInvestitii"
        Me.trvInvestitii.NiveluriAscunse = ""
        Me.trvInvestitii.OrdonareNoduriInParinte = "Pozitie"
        Me.trvInvestitii.PierdeSelectiaLaClick = False
        Me.trvInvestitii.SelectedDataSourceNode = Nothing
        Me.trvInvestitii.SelectedImageIndex = 0
        Me.trvInvestitii.SelectedNodeBackColor = System.Drawing.Color.Transparent
        Me.trvInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitii.SelectNodeAfterEdit = False
        Me.trvInvestitii.SelectNodeOnMouseDown = False
        Me.trvInvestitii.Size = New System.Drawing.Size(200, 414)
        Me.trvInvestitii.TabIndex = 17
        '
        'cmsTreeDosarRaportare
        '
        Me.cmsTreeDosarRaportare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTreeSelecteazaObiecte, Me.tsmiTreeSelecteazaDevize, Me.tsmiTreeSelectListEch, Me.ToolStripSeparator4, Me.tsmiSelecteazaCopii, Me.tsmiDeselecteazaCopii})
        Me.cmsTreeDosarRaportare.Name = "cmsTreeDosarRaportare"
        Me.cmsTreeDosarRaportare.Size = New System.Drawing.Size(268, 120)
        '
        'tsmiTreeSelecteazaObiecte
        '
        Me.tsmiTreeSelecteazaObiecte.Name = "tsmiTreeSelecteazaObiecte"
        Me.tsmiTreeSelecteazaObiecte.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.tsmiTreeSelecteazaObiecte.Size = New System.Drawing.Size(267, 22)
        Me.tsmiTreeSelecteazaObiecte.Text = "Selecteaza Obiecte"
        '
        'tsmiTreeSelecteazaDevize
        '
        Me.tsmiTreeSelecteazaDevize.Name = "tsmiTreeSelecteazaDevize"
        Me.tsmiTreeSelecteazaDevize.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.tsmiTreeSelecteazaDevize.Size = New System.Drawing.Size(267, 22)
        Me.tsmiTreeSelecteazaDevize.Text = "Selecteaza Devize"
        '
        'tsmiTreeSelectListEch
        '
        Me.tsmiTreeSelectListEch.Name = "tsmiTreeSelectListEch"
        Me.tsmiTreeSelectListEch.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.tsmiTreeSelectListEch.Size = New System.Drawing.Size(267, 22)
        Me.tsmiTreeSelectListEch.Text = "Selecteaza Liste Echipamente"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(264, 6)
        '
        'tsmiSelecteazaCopii
        '
        Me.tsmiSelecteazaCopii.Name = "tsmiSelecteazaCopii"
        Me.tsmiSelecteazaCopii.Size = New System.Drawing.Size(267, 22)
        Me.tsmiSelecteazaCopii.Text = "Selecteaza copii"
        '
        'tsmiDeselecteazaCopii
        '
        Me.tsmiDeselecteazaCopii.Name = "tsmiDeselecteazaCopii"
        Me.tsmiDeselecteazaCopii.Size = New System.Drawing.Size(267, 22)
        Me.tsmiDeselecteazaCopii.Text = "Deselecteaza copii"
        '
        'treeBara
        '
        Me.treeBara.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbTreeSelectInvestitie, Me.tsbTreeSelectObiecte, Me.tsbTreeSelectareDevize, Me.tsbTreeSelectareListeEch, Me.tsbTreeDeselectare, Me.tsbSelectAllCheck})
        Me.treeBara.Location = New System.Drawing.Point(0, 0)
        Me.treeBara.Name = "treeBara"
        Me.treeBara.Size = New System.Drawing.Size(200, 25)
        Me.treeBara.TabIndex = 24
        Me.treeBara.Text = "Bara de butoane Tree"
        '
        'tsbTreeSelectInvestitie
        '
        Me.tsbTreeSelectInvestitie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTreeSelectInvestitie.Image = Global.DevizD.My.Resources.Resources.Investitii_Folder_Investitie
        Me.tsbTreeSelectInvestitie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTreeSelectInvestitie.Name = "tsbTreeSelectInvestitie"
        Me.tsbTreeSelectInvestitie.Size = New System.Drawing.Size(23, 22)
        Me.tsbTreeSelectInvestitie.Text = "Selectare Investitie"
        '
        'tsbTreeSelectObiecte
        '
        Me.tsbTreeSelectObiecte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTreeSelectObiecte.Image = Global.DevizD.My.Resources.Resources.Investitii_Folder_Obiect
        Me.tsbTreeSelectObiecte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTreeSelectObiecte.Name = "tsbTreeSelectObiecte"
        Me.tsbTreeSelectObiecte.Size = New System.Drawing.Size(23, 22)
        Me.tsbTreeSelectObiecte.Text = "Selectare Obiecte"
        '
        'tsbTreeSelectareDevize
        '
        Me.tsbTreeSelectareDevize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTreeSelectareDevize.Image = Global.DevizD.My.Resources.Resources.Investitii_Folder_Deviz
        Me.tsbTreeSelectareDevize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTreeSelectareDevize.Name = "tsbTreeSelectareDevize"
        Me.tsbTreeSelectareDevize.Size = New System.Drawing.Size(23, 22)
        Me.tsbTreeSelectareDevize.Text = "Selectare Devize/AM"
        '
        'tsbTreeSelectareListeEch
        '
        Me.tsbTreeSelectareListeEch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTreeSelectareListeEch.Image = Global.DevizD.My.Resources.Resources.Investitii_Folder_AM
        Me.tsbTreeSelectareListeEch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTreeSelectareListeEch.Name = "tsbTreeSelectareListeEch"
        Me.tsbTreeSelectareListeEch.Size = New System.Drawing.Size(23, 22)
        Me.tsbTreeSelectareListeEch.Text = "Selectare Liste Echipamente"
        '
        'tsbTreeDeselectare
        '
        Me.tsbTreeDeselectare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTreeDeselectare.Image = Global.DevizD.My.Resources.Resources.Diverse_Uncheck
        Me.tsbTreeDeselectare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTreeDeselectare.Name = "tsbTreeDeselectare"
        Me.tsbTreeDeselectare.Size = New System.Drawing.Size(23, 22)
        Me.tsbTreeDeselectare.Text = "Deselecteaza Tot"
        '
        'tsbSelectAllCheck
        '
        Me.tsbSelectAllCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSelectAllCheck.Image = Global.DevizD.My.Resources.Resources.Diverse_Check
        Me.tsbSelectAllCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSelectAllCheck.Name = "tsbSelectAllCheck"
        Me.tsbSelectAllCheck.Size = New System.Drawing.Size(23, 22)
        Me.tsbSelectAllCheck.Text = "Selecteaza tot"
        '
        'FixedToolStripBar1
        '
        Me.FixedToolStripBar1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.FixedToolStripBar1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.FixedToolStripBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb___Cut, Me.tsb___Copy, Me.tsb___Paste, Me.tsb___Stergere, Me.tss___3, Me.tsb___MoveUp, Me.tsb___MoveDown, Me.tsb___Expand, Me.tsb___Colapse, Me.tss___2, Me.tsb___Cautare, Me.tss___1, Me.tsbtnArataAscundeTree, Me.tsbtnOptiuniSelectieTree, Me.tsbtnDeselAll, Me.tsbtnSelInv, Me.btnOptiuniRaportare, Me.tsbtnSelOb, Me.tsbtnSelDev, Me.tsbtnSelRapPart, Me.ToolStripSeparator3, Me.tsbAdaugareSaltPaginaUltimaPozitie, Me.tsbAdaugarePaginaAlbaUltimaPoz, Me.tsbAdaugareCuprins, Me.btnCalculPagini, Me.btnTipareste, Me.btnExport, Me.ToolStripSeparator1, Me.btnSalvare, Me.btnSalvareCa, Me.ToolStripSeparator2, Me.btnIesire})
        Me.FixedToolStripBar1.Location = New System.Drawing.Point(0, 0)
        Me.FixedToolStripBar1.Name = "FixedToolStripBar1"
        Me.FixedToolStripBar1.Size = New System.Drawing.Size(1281, 39)
        Me.FixedToolStripBar1.TabIndex = 18
        Me.FixedToolStripBar1.Text = "ToolStrip2"
        '
        'tsb___Cut
        '
        Me.tsb___Cut.AutoSize = False
        Me.tsb___Cut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cut.Enabled = False
        Me.tsb___Cut.Image = Global.DevizD.My.Resources.Resources.Editare_CUT
        Me.tsb___Cut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cut.Name = "tsb___Cut"
        Me.tsb___Cut.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cut.Text = "Cut"
        '
        'tsb___Copy
        '
        Me.tsb___Copy.AutoSize = False
        Me.tsb___Copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Copy.Enabled = False
        Me.tsb___Copy.Image = Global.DevizD.My.Resources.Resources.Editare_COPY
        Me.tsb___Copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Copy.Name = "tsb___Copy"
        Me.tsb___Copy.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Copy.Text = "Copy"
        '
        'tsb___Paste
        '
        Me.tsb___Paste.AutoSize = False
        Me.tsb___Paste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Paste.Enabled = False
        Me.tsb___Paste.Image = Global.DevizD.My.Resources.Resources.Editare_PASTE
        Me.tsb___Paste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Paste.Name = "tsb___Paste"
        Me.tsb___Paste.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Paste.Text = "Paste"
        '
        'tsb___Stergere
        '
        Me.tsb___Stergere.AutoSize = False
        Me.tsb___Stergere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Stergere.Image = Global.DevizD.My.Resources.Resources.Editare_DELETE
        Me.tsb___Stergere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Stergere.Name = "tsb___Stergere"
        Me.tsb___Stergere.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Stergere.Text = "Stergere"
        '
        'tss___3
        '
        Me.tss___3.AutoSize = False
        Me.tss___3.Name = "tss___3"
        Me.tss___3.Size = New System.Drawing.Size(6, 36)
        '
        'tsb___MoveUp
        '
        Me.tsb___MoveUp.AutoSize = False
        Me.tsb___MoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___MoveUp.Image = Global.DevizD.My.Resources.Resources.Editare_Move_UP
        Me.tsb___MoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___MoveUp.Name = "tsb___MoveUp"
        Me.tsb___MoveUp.Size = New System.Drawing.Size(36, 36)
        Me.tsb___MoveUp.Text = "Muta in sus"
        Me.tsb___MoveUp.ToolTipText = "Mutare o pozitie mai sus"
        '
        'tsb___MoveDown
        '
        Me.tsb___MoveDown.AutoSize = False
        Me.tsb___MoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___MoveDown.Image = Global.DevizD.My.Resources.Resources.Editare_Move_DOWN
        Me.tsb___MoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___MoveDown.Name = "tsb___MoveDown"
        Me.tsb___MoveDown.Size = New System.Drawing.Size(36, 36)
        Me.tsb___MoveDown.Text = "Muta in jos"
        Me.tsb___MoveDown.ToolTipText = "Mutare o pozitie mai jos"
        '
        'tsb___Expand
        '
        Me.tsb___Expand.AutoSize = False
        Me.tsb___Expand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Expand.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Expand
        Me.tsb___Expand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Expand.Name = "tsb___Expand"
        Me.tsb___Expand.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Expand.Text = "Extinde"
        '
        'tsb___Colapse
        '
        Me.tsb___Colapse.AutoSize = False
        Me.tsb___Colapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Colapse.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Collapse
        Me.tsb___Colapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Colapse.Name = "tsb___Colapse"
        Me.tsb___Colapse.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Colapse.Text = "Restrange"
        '
        'tss___2
        '
        Me.tss___2.AutoSize = False
        Me.tss___2.Name = "tss___2"
        Me.tss___2.Size = New System.Drawing.Size(6, 36)
        '
        'tsb___Cautare
        '
        Me.tsb___Cautare.AutoSize = False
        Me.tsb___Cautare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare.Enabled = False
        Me.tsb___Cautare.Image = Global.DevizD.My.Resources.Resources.Editare_Cautare_1
        Me.tsb___Cautare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare.Name = "tsb___Cautare"
        Me.tsb___Cautare.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cautare.Text = "Cautare"
        '
        'tss___1
        '
        Me.tss___1.AutoSize = False
        Me.tss___1.Name = "tss___1"
        Me.tss___1.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnArataAscundeTree
        '
        Me.tsbtnArataAscundeTree.AutoSize = False
        Me.tsbtnArataAscundeTree.CheckOnClick = True
        Me.tsbtnArataAscundeTree.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnArataAscundeTree.Image = Global.DevizD.My.Resources.Resources.Diverse_TreeIcon
        Me.tsbtnArataAscundeTree.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnArataAscundeTree.Name = "tsbtnArataAscundeTree"
        Me.tsbtnArataAscundeTree.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnArataAscundeTree.Text = "Investitii"
        '
        'tsbtnOptiuniSelectieTree
        '
        Me.tsbtnOptiuniSelectieTree.AutoSize = False
        Me.tsbtnOptiuniSelectieTree.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnOptiuniSelectieTree.Image = Global.DevizD.My.Resources.Resources.Diverse_Check
        Me.tsbtnOptiuniSelectieTree.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOptiuniSelectieTree.Name = "tsbtnOptiuniSelectieTree"
        Me.tsbtnOptiuniSelectieTree.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnOptiuniSelectieTree.Text = "Selectie Multipla"
        Me.tsbtnOptiuniSelectieTree.Visible = False
        '
        'tsbtnDeselAll
        '
        Me.tsbtnDeselAll.AutoSize = False
        Me.tsbtnDeselAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnDeselAll.Image = Global.DevizD.My.Resources.Resources.Diverse_Uncheck
        Me.tsbtnDeselAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDeselAll.Name = "tsbtnDeselAll"
        Me.tsbtnDeselAll.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnDeselAll.Text = "Deselecteaza tot"
        Me.tsbtnDeselAll.Visible = False
        '
        'tsbtnSelInv
        '
        Me.tsbtnSelInv.AutoSize = False
        Me.tsbtnSelInv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSelInv.Image = Global.DevizD.My.Resources.Resources.Investitii_Folder_Investitie
        Me.tsbtnSelInv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSelInv.Name = "tsbtnSelInv"
        Me.tsbtnSelInv.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSelInv.Text = "Selecteaza Investitia"
        Me.tsbtnSelInv.Visible = False
        '
        'btnOptiuniRaportare
        '
        Me.btnOptiuniRaportare.AutoSize = False
        Me.btnOptiuniRaportare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOptiuniRaportare.Image = Global.DevizD.My.Resources.Resources.Investitii_OptiuniRaportare
        Me.btnOptiuniRaportare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOptiuniRaportare.Name = "btnOptiuniRaportare"
        Me.btnOptiuniRaportare.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.btnOptiuniRaportare.Size = New System.Drawing.Size(36, 36)
        Me.btnOptiuniRaportare.Text = "Optiuni raportare"
        Me.btnOptiuniRaportare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSelOb
        '
        Me.tsbtnSelOb.AutoSize = False
        Me.tsbtnSelOb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSelOb.Image = Global.DevizD.My.Resources.Resources.Investitii_Folder_Obiect
        Me.tsbtnSelOb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSelOb.Name = "tsbtnSelOb"
        Me.tsbtnSelOb.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSelOb.Text = "Selecteaza Obiecte"
        Me.tsbtnSelOb.Visible = False
        '
        'tsbtnSelDev
        '
        Me.tsbtnSelDev.AutoSize = False
        Me.tsbtnSelDev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSelDev.Image = Global.DevizD.My.Resources.Resources.Investitii_Folder_AM
        Me.tsbtnSelDev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSelDev.Name = "tsbtnSelDev"
        Me.tsbtnSelDev.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSelDev.Text = "Selecteaza Devize"
        Me.tsbtnSelDev.Visible = False
        '
        'tsbtnSelRapPart
        '
        Me.tsbtnSelRapPart.AutoSize = False
        Me.tsbtnSelRapPart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSelRapPart.Image = Global.DevizD.My.Resources.Resources.Investitii_Folder_Colectie
        Me.tsbtnSelRapPart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSelRapPart.Name = "tsbtnSelRapPart"
        Me.tsbtnSelRapPart.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSelRapPart.Text = "Selecteaza Rapoartele Cumulate Partial"
        Me.tsbtnSelRapPart.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.AutoSize = False
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 36)
        Me.ToolStripSeparator3.Visible = False
        '
        'tsbAdaugareSaltPaginaUltimaPozitie
        '
        Me.tsbAdaugareSaltPaginaUltimaPozitie.AutoSize = False
        Me.tsbAdaugareSaltPaginaUltimaPozitie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAdaugareSaltPaginaUltimaPozitie.Image = Global.DevizD.My.Resources.Resources.Diverse_Comment
        Me.tsbAdaugareSaltPaginaUltimaPozitie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAdaugareSaltPaginaUltimaPozitie.Name = "tsbAdaugareSaltPaginaUltimaPozitie"
        Me.tsbAdaugareSaltPaginaUltimaPozitie.Size = New System.Drawing.Size(36, 36)
        Me.tsbAdaugareSaltPaginaUltimaPozitie.Text = "Adaugare salt in pagina"
        Me.tsbAdaugareSaltPaginaUltimaPozitie.ToolTipText = "Adaugare salt in pagina pe ultima pozitie"
        '
        'tsbAdaugarePaginaAlbaUltimaPoz
        '
        Me.tsbAdaugarePaginaAlbaUltimaPoz.AutoSize = False
        Me.tsbAdaugarePaginaAlbaUltimaPoz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAdaugarePaginaAlbaUltimaPoz.Image = Global.DevizD.My.Resources.Resources.Diverse_Comment
        Me.tsbAdaugarePaginaAlbaUltimaPoz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAdaugarePaginaAlbaUltimaPoz.Name = "tsbAdaugarePaginaAlbaUltimaPoz"
        Me.tsbAdaugarePaginaAlbaUltimaPoz.Size = New System.Drawing.Size(36, 36)
        Me.tsbAdaugarePaginaAlbaUltimaPoz.Text = "Adaugare pagina alba"
        Me.tsbAdaugarePaginaAlbaUltimaPoz.ToolTipText = "Adaugare pagina alba pe ultima pozitie"
        '
        'tsbAdaugareCuprins
        '
        Me.tsbAdaugareCuprins.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAdaugareCuprins.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCuprinsBaraLaInceput, Me.tsmiCuprinsBaraLaSfarsit})
        Me.tsbAdaugareCuprins.Image = Global.DevizD.My.Resources.Resources.Editare_Pozitie
        Me.tsbAdaugareCuprins.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAdaugareCuprins.Name = "tsbAdaugareCuprins"
        Me.tsbAdaugareCuprins.Size = New System.Drawing.Size(45, 36)
        Me.tsbAdaugareCuprins.Text = "Adaugare cuprins"
        Me.tsbAdaugareCuprins.ToolTipText = "Adaugare cuprins"
        '
        'btnCalculPagini
        '
        Me.btnCalculPagini.AutoSize = False
        Me.btnCalculPagini.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCalculPagini.Image = CType(resources.GetObject("btnCalculPagini.Image"), System.Drawing.Image)
        Me.btnCalculPagini.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalculPagini.Name = "btnCalculPagini"
        Me.btnCalculPagini.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.btnCalculPagini.Size = New System.Drawing.Size(36, 36)
        Me.btnCalculPagini.Text = "Calcul pagini"
        Me.btnCalculPagini.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnTipareste
        '
        Me.btnTipareste.AutoSize = False
        Me.btnTipareste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTipareste.Image = Global.DevizD.My.Resources.Resources.General_Printer
        Me.btnTipareste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTipareste.Name = "btnTipareste"
        Me.btnTipareste.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.btnTipareste.Size = New System.Drawing.Size(36, 36)
        Me.btnTipareste.Text = "Tipareste"
        Me.btnTipareste.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnExport
        '
        Me.btnExport.AutoSize = False
        Me.btnExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExport.Image = Global.DevizD.My.Resources.Resources.General_Export
        Me.btnExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.btnExport.Size = New System.Drawing.Size(36, 36)
        Me.btnExport.Text = "Exporta rapoarte"
        Me.btnExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'btnSalvare
        '
        Me.btnSalvare.AutoSize = False
        Me.btnSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSalvare.Image = Global.DevizD.My.Resources.Resources.General_Salvare
        Me.btnSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvare.Name = "btnSalvare"
        Me.btnSalvare.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.btnSalvare.Size = New System.Drawing.Size(36, 36)
        Me.btnSalvare.Text = "Salvare"
        Me.btnSalvare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSalvareCa
        '
        Me.btnSalvareCa.AutoSize = False
        Me.btnSalvareCa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSalvareCa.Image = Global.DevizD.My.Resources.Resources.General_SalvareCa
        Me.btnSalvareCa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvareCa.Name = "btnSalvareCa"
        Me.btnSalvareCa.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.btnSalvareCa.Size = New System.Drawing.Size(36, 36)
        Me.btnSalvareCa.Text = "Salvare ca..."
        Me.btnSalvareCa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'btnIesire
        '
        Me.btnIesire.AutoSize = False
        Me.btnIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnIesire.Image = Global.DevizD.My.Resources.Resources.General_Iesire
        Me.btnIesire.ImageTransparentColor = System.Drawing.Color.Aqua
        Me.btnIesire.Name = "btnIesire"
        Me.btnIesire.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.btnIesire.Size = New System.Drawing.Size(36, 36)
        Me.btnIesire.Text = "Inchide"
        Me.btnIesire.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmsAntet
        '
        Me.cmsAntet.Name = "cmsAntet"
        Me.cmsAntet.Size = New System.Drawing.Size(61, 4)
        '
        'cmsSorteazaRapoarte
        '
        Me.cmsSorteazaRapoarte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSorteazaPozitieStructura, Me.tsmiSorteazaDenumireStructura, Me.tsmiSorteazaDenumireRaport})
        Me.cmsSorteazaRapoarte.Name = "cmsSorteazaRapoarte"
        Me.cmsSorteazaRapoarte.Size = New System.Drawing.Size(177, 70)
        '
        'tsmiSorteazaPozitieStructura
        '
        Me.tsmiSorteazaPozitieStructura.Name = "tsmiSorteazaPozitieStructura"
        Me.tsmiSorteazaPozitieStructura.Size = New System.Drawing.Size(176, 22)
        Me.tsmiSorteazaPozitieStructura.Text = "Pozitie structura"
        '
        'tsmiSorteazaDenumireStructura
        '
        Me.tsmiSorteazaDenumireStructura.Name = "tsmiSorteazaDenumireStructura"
        Me.tsmiSorteazaDenumireStructura.Size = New System.Drawing.Size(176, 22)
        Me.tsmiSorteazaDenumireStructura.Text = "Denumire structura"
        '
        'tsmiSorteazaDenumireRaport
        '
        Me.tsmiSorteazaDenumireRaport.Name = "tsmiSorteazaDenumireRaport"
        Me.tsmiSorteazaDenumireRaport.Size = New System.Drawing.Size(176, 22)
        Me.tsmiSorteazaDenumireRaport.Text = "Denumire raport"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Icon"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Icon"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Pozitia"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Pozitia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "PozitieStruct"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pozitie"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "PozitieConcatenat"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pozitie"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "WBS"
        Me.DataGridViewTextBoxColumn5.HeaderText = "WBS"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "SimbolStruct"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Simbol"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Descriere"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Nume"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 250
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DenRaportConcatenat"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Denumire Raport"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Denumire Raport"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "PaginaStart"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn10.HeaderText = "Prima pagina"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "NrPaginiRaport"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Numar de Pagini"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 50
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn12.HeaderText = ""
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'tsmiCuprinsBaraLaInceput
        '
        Me.tsmiCuprinsBaraLaInceput.Name = "tsmiCuprinsBaraLaInceput"
        Me.tsmiCuprinsBaraLaInceput.Size = New System.Drawing.Size(152, 22)
        Me.tsmiCuprinsBaraLaInceput.Text = "la inceput"
        '
        'tsmiCuprinsBaraLaSfarsit
        '
        Me.tsmiCuprinsBaraLaSfarsit.Name = "tsmiCuprinsBaraLaSfarsit"
        Me.tsmiCuprinsBaraLaSfarsit.Size = New System.Drawing.Size(152, 22)
        Me.tsmiCuprinsBaraLaSfarsit.Text = "la sfarsit"
        '
        'frmDosarRaportare_2012
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1281, 478)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDosarRaportare_2012"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Formulare de raportare"
        Me.cmsDosarRaportare.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvFisiere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwFisiere, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.panContinut.ResumeLayout(False)
        CType(Me.dgvDosarRaportare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwDosarRaportare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblDenumireStructura.ResumeLayout(False)
        Me.panTree.ResumeLayout(False)
        Me.panTree.PerformLayout()
        Me.cmsTreeDosarRaportare.ResumeLayout(False)
        Me.treeBara.ResumeLayout(False)
        Me.treeBara.PerformLayout()
        Me.FixedToolStripBar1.ResumeLayout(False)
        Me.FixedToolStripBar1.PerformLayout()
        Me.cmsSorteazaRapoarte.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
