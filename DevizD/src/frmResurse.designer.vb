Option Compare Text

Partial Class frmResurse
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResurse))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.panTree = New System.Windows.Forms.Panel
        Me.treeResurse = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.cmsTreeResurse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdGrup = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareOferte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareMaterialNouInListaTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiConsultareOfertaTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificareTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergereTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergeGrup = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCopyTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfisare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfisareCAEN = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfisareCheie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfisareDen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortareRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortareResCAEN = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortareResCheie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortareResDen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortareCod = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortareDen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGrupare = New System.Windows.Forms.ToolStripMenuItem
        Me.JudetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CAENCPSAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTermeniTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUtilizareTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiIndexarePreturiReferintaTree = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsTree_DataConstruct = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsTree_DataConstruct_ModificaDataPret = New System.Windows.Forms.ToolStripMenuItem
        Me.ModificaCoduriSub50MlnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModificaCoduri17MldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.panTop = New System.Windows.Forms.Panel
        Me.dgvResurse = New GarneTo.Utilitare.DataGridViewExport
        Me.cmsGridResurse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareMaterialNouInListaGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareUtilajGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareOferteGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAddPretGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAddOfertaFavGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificareGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergereGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiConsultareOfertaGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiIndexarePreturiReferintaGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReincadrareMateriale = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareDataExpirareOferte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUtilizareGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCut = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCopyMat = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSpecificatiiGridRes = New System.Windows.Forms.ToolStripMenuItem
        Me.modPozJosButton = New System.Windows.Forms.Button
        Me.modPozSusButton = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.btnToate = New System.Windows.Forms.Button
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.tsbtnCut = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCopy = New System.Windows.Forms.ToolStripButton
        Me.tsbtnPaste = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnSus = New System.Windows.Forms.ToolStripButton
        Me.tsbtnJos = New System.Windows.Forms.ToolStripButton
        Me.tsbtnExpand = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCollapse = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnFind = New System.Windows.Forms.ToolStripButton
        Me.tsbtnRefresh = New System.Windows.Forms.ToolStripButton
        Me.tscmbFiltre = New System.Windows.Forms.ToolStripComboBox
        Me.tsbtnStergeOferte = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSetarePreturi = New System.Windows.Forms.ToolStripButton
        Me.tsbtnPreluareDateExcel = New System.Windows.Forms.ToolStripButton
        Me.tslblGridResurse = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsPreturiResurse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareGridPreturi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAddOfertaGridPret = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificareGridPreturi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergereGridPreturi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRaportGridPreturi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiIndexarePreturiReferintaGridPreturi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiConsultaOfertaGridPreturi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSpecificatiiGridPret = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.operAddFunctTehOfe = New System.Windows.Forms.MenuItem
        Me.operModifFunctTehOfe = New System.Windows.Forms.MenuItem
        Me.operSterFunctTehOfe = New System.Windows.Forms.MenuItem
        Me.operCautareMat = New System.Windows.Forms.MenuItem
        Me.operCautareMat2 = New System.Windows.Forms.MenuItem
        Me.operRaport = New System.Windows.Forms.MenuItem
        Me.operStatistica = New System.Windows.Forms.MenuItem
        Me.operCoeficienti = New System.Windows.Forms.MenuItem
        Me.operIndexarePrRef = New System.Windows.Forms.MenuItem
        Me.operLinie = New System.Windows.Forms.MenuItem
        Me.operConsOferta = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.operAdaugare = New System.Windows.Forms.MenuItem
        Me.operModificare = New System.Windows.Forms.MenuItem
        Me.operStergere = New System.Windows.Forms.MenuItem
        Me.ctmCautareRes = New System.Windows.Forms.MenuItem
        Me.ctmCautareRes2 = New System.Windows.Forms.MenuItem
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.dgvPreturi = New GarneTo.Utilitare.DataGridViewExport
        Me.panJos = New System.Windows.Forms.Panel
        Me.tslblGridPreturi = New System.Windows.Forms.ToolStripLabel
        Me.ctmAddLista = New System.Windows.Forms.MenuItem
        Me.ctmModLista = New System.Windows.Forms.MenuItem
        Me.ctmStergLista = New System.Windows.Forms.MenuItem
        Me.ctmCautLista = New System.Windows.Forms.MenuItem
        Me.ctmMatNouInLista = New System.Windows.Forms.MenuItem
        Me.ctmListaConsultOferta = New System.Windows.Forms.MenuItem
        Me.ctmAddMatLista = New System.Windows.Forms.MenuItem
        Me.ctmMatNouLista = New System.Windows.Forms.MenuItem
        Me.ctmMatConsultOferta = New System.Windows.Forms.MenuItem
        Me.ctmStergMatLista = New System.Windows.Forms.MenuItem
        Me.ctmAddUtLista = New System.Windows.Forms.MenuItem
        Me.ctmStergUtLista = New System.Windows.Forms.MenuItem
        Me.ctmCaut = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.timerFillGridPreturi = New System.Windows.Forms.Timer(Me.components)
        Me.scFrmResurse = New System.Windows.Forms.SplitContainer
        Me.scGriduri = New System.Windows.Forms.SplitContainer
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.ColapPanelCautare1 = New GarneTo.Utilitare.ColapPanelCautare
        Me.tsbtnCancelFind = New System.Windows.Forms.ToolStripButton
        Me.panTree.SuspendLayout()
        Me.cmsTreeResurse.SuspendLayout()
        Me.panTop.SuspendLayout()
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGridResurse.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.cmsPreturiResurse.SuspendLayout()
        CType(Me.dgvPreturi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panJos.SuspendLayout()
        Me.scFrmResurse.Panel1.SuspendLayout()
        Me.scFrmResurse.Panel2.SuspendLayout()
        Me.scFrmResurse.SuspendLayout()
        Me.scGriduri.Panel1.SuspendLayout()
        Me.scGriduri.Panel2.SuspendLayout()
        Me.scGriduri.SuspendLayout()
        Me.SuspendLayout()
        '
        'panTree
        '
        Me.panTree.BackColor = System.Drawing.SystemColors.Window
        Me.panTree.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTree.Controls.Add(Me.treeResurse)
        Me.panTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTree.Location = New System.Drawing.Point(0, 0)
        Me.panTree.Name = "panTree"
        Me.panTree.Size = New System.Drawing.Size(204, 505)
        Me.panTree.TabIndex = 0
        '
        'treeResurse
        '
        Me.treeResurse.AfiseazaPozitieConcatenat = False
        Me.treeResurse.AfiseazaPozitieInParinte = False
        Me.treeResurse.AfiseazaSimbol = False
        Me.treeResurse.AfiseazaWBS = False
        Me.treeResurse.AutoCheckFii = False
        Me.treeResurse.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.treeResurse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.treeResurse.codParinteTop = CType(0, Long)
        Me.treeResurse.ContextMenuStrip = Me.cmsTreeResurse
        Me.treeResurse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.treeResurse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeResurse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeResurse.FullRowSelect = True
        Me.treeResurse.HideSelection = False
        Me.treeResurse.HotTracking = True
        Me.treeResurse.IncarcareTreeComplet = True
        Me.treeResurse.Indent = 20
        Me.treeResurse.ItemHeight = 20
        Me.treeResurse.Location = New System.Drawing.Point(0, 0)
        Me.treeResurse.Name = "treeResurse"
        Me.treeResurse.NiveluriAscunse = ""
        Me.treeResurse.OrdonareNoduriInParinte = Nothing
        Me.treeResurse.PierdeSelectiaLaClick = False
        Me.treeResurse.SelectedDataSourceNode = Nothing
        Me.treeResurse.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.treeResurse.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.treeResurse.SelectedNodeKeepsNodeIcon = False
        Me.treeResurse.SelectNodeAfterEdit = False
        Me.treeResurse.SelectNodeOnMouseDown = True
        Me.treeResurse.Size = New System.Drawing.Size(202, 503)
        Me.treeResurse.TabIndex = 5
        '
        'cmsTreeResurse
        '
        Me.cmsTreeResurse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugare, Me.tsmiModificareTree, Me.tsmiStergereTree, Me.tsmiStergeGrup, Me.tsmiCopyTree, Me.tsmiPaste, Me.tsmiAfisare, Me.tsmiSortareRes, Me.tsmiSortare, Me.tsmiGrupare, Me.tsmiTermeniTree, Me.tsmiUtilizareTree, Me.tsmiIndexarePreturiReferintaTree, Me.cmsTree_DataConstruct})
        Me.cmsTreeResurse.Name = "cmsTreeResurse"
        Me.cmsTreeResurse.Size = New System.Drawing.Size(204, 312)
        '
        'tsmiAdaugare
        '
        Me.tsmiAdaugare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdGrup, Me.tsmiAdaugareTree, Me.tsmiAdaugareOferte, Me.tsmiAdaugareMaterialNouInListaTree, Me.tsmiConsultareOfertaTree})
        Me.tsmiAdaugare.Name = "tsmiAdaugare"
        Me.tsmiAdaugare.Size = New System.Drawing.Size(203, 22)
        Me.tsmiAdaugare.Text = "Adaugare"
        '
        'tsmiAdGrup
        '
        Me.tsmiAdGrup.Name = "tsmiAdGrup"
        Me.tsmiAdGrup.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAdGrup.Text = "Adaugare categorie"
        Me.tsmiAdGrup.Visible = False
        '
        'tsmiAdaugareTree
        '
        Me.tsmiAdaugareTree.Image = Global.DevizD.My.Resources.Resources.aaaaaa___Nou
        Me.tsmiAdaugareTree.Name = "tsmiAdaugareTree"
        Me.tsmiAdaugareTree.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAdaugareTree.Text = "Adaugare"
        '
        'tsmiAdaugareOferte
        '
        Me.tsmiAdaugareOferte.Name = "tsmiAdaugareOferte"
        Me.tsmiAdaugareOferte.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAdaugareOferte.Text = "Adaugare din oferte de la furnizori"
        '
        'tsmiAdaugareMaterialNouInListaTree
        '
        Me.tsmiAdaugareMaterialNouInListaTree.Name = "tsmiAdaugareMaterialNouInListaTree"
        Me.tsmiAdaugareMaterialNouInListaTree.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAdaugareMaterialNouInListaTree.Text = "Material in lista"
        '
        'tsmiConsultareOfertaTree
        '
        Me.tsmiConsultareOfertaTree.Name = "tsmiConsultareOfertaTree"
        Me.tsmiConsultareOfertaTree.Size = New System.Drawing.Size(254, 22)
        Me.tsmiConsultareOfertaTree.Text = "Consultare oferta"
        '
        'tsmiModificareTree
        '
        Me.tsmiModificareTree.Name = "tsmiModificareTree"
        Me.tsmiModificareTree.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.tsmiModificareTree.Size = New System.Drawing.Size(203, 22)
        Me.tsmiModificareTree.Text = "Modificare"
        '
        'tsmiStergereTree
        '
        Me.tsmiStergereTree.Image = Global.DevizD.My.Resources.Resources.Editare_DELETE
        Me.tsmiStergereTree.Name = "tsmiStergereTree"
        Me.tsmiStergereTree.ShortcutKeys = CType((System.Windows.Forms.Keys.Delete Or System.Windows.Forms.Keys.Shift), System.Windows.Forms.Keys)
        Me.tsmiStergereTree.Size = New System.Drawing.Size(203, 22)
        Me.tsmiStergereTree.Text = "Stergere"
        '
        'tsmiStergeGrup
        '
        Me.tsmiStergeGrup.Name = "tsmiStergeGrup"
        Me.tsmiStergeGrup.Size = New System.Drawing.Size(203, 22)
        Me.tsmiStergeGrup.Text = "Sterge categorie"
        Me.tsmiStergeGrup.Visible = False
        '
        'tsmiCopyTree
        '
        Me.tsmiCopyTree.Enabled = False
        Me.tsmiCopyTree.Image = Global.DevizD.My.Resources.Resources.Editare_COPY
        Me.tsmiCopyTree.Name = "tsmiCopyTree"
        Me.tsmiCopyTree.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopyTree.Size = New System.Drawing.Size(203, 22)
        Me.tsmiCopyTree.Text = "Copy"
        Me.tsmiCopyTree.Visible = False
        '
        'tsmiPaste
        '
        Me.tsmiPaste.Image = Global.DevizD.My.Resources.Resources.Editare_PASTE
        Me.tsmiPaste.Name = "tsmiPaste"
        Me.tsmiPaste.Size = New System.Drawing.Size(203, 22)
        Me.tsmiPaste.Text = "Paste"
        Me.tsmiPaste.Visible = False
        '
        'tsmiAfisare
        '
        Me.tsmiAfisare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfisareCAEN, Me.tsmiAfisareCheie, Me.tsmiAfisareDen})
        Me.tsmiAfisare.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Coloane_Simplu
        Me.tsmiAfisare.Name = "tsmiAfisare"
        Me.tsmiAfisare.Size = New System.Drawing.Size(203, 22)
        Me.tsmiAfisare.Text = "Vedere"
        Me.tsmiAfisare.Visible = False
        '
        'tsmiAfisareCAEN
        '
        Me.tsmiAfisareCAEN.Checked = True
        Me.tsmiAfisareCAEN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiAfisareCAEN.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Coloane_Simbol
        Me.tsmiAfisareCAEN.Name = "tsmiAfisareCAEN"
        Me.tsmiAfisareCAEN.Size = New System.Drawing.Size(143, 22)
        Me.tsmiAfisareCAEN.Text = "Cod CAEN"
        '
        'tsmiAfisareCheie
        '
        Me.tsmiAfisareCheie.Checked = True
        Me.tsmiAfisareCheie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiAfisareCheie.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Cheie
        Me.tsmiAfisareCheie.Name = "tsmiAfisareCheie"
        Me.tsmiAfisareCheie.Size = New System.Drawing.Size(143, 22)
        Me.tsmiAfisareCheie.Text = "Cuvant cheie"
        '
        'tsmiAfisareDen
        '
        Me.tsmiAfisareDen.Checked = True
        Me.tsmiAfisareDen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiAfisareDen.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Coloane_Denumire
        Me.tsmiAfisareDen.Name = "tsmiAfisareDen"
        Me.tsmiAfisareDen.Size = New System.Drawing.Size(143, 22)
        Me.tsmiAfisareDen.Text = "Denumire"
        '
        'tsmiSortareRes
        '
        Me.tsmiSortareRes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSortareResCAEN, Me.tsmiSortareResCheie, Me.tsmiSortareResDen})
        Me.tsmiSortareRes.Name = "tsmiSortareRes"
        Me.tsmiSortareRes.Size = New System.Drawing.Size(203, 22)
        Me.tsmiSortareRes.Text = "Sortare"
        Me.tsmiSortareRes.Visible = False
        '
        'tsmiSortareResCAEN
        '
        Me.tsmiSortareResCAEN.Checked = True
        Me.tsmiSortareResCAEN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiSortareResCAEN.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Sortare_Cod
        Me.tsmiSortareResCAEN.Name = "tsmiSortareResCAEN"
        Me.tsmiSortareResCAEN.Size = New System.Drawing.Size(143, 22)
        Me.tsmiSortareResCAEN.Text = "Cod CAEN"
        '
        'tsmiSortareResCheie
        '
        Me.tsmiSortareResCheie.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Sortare_Chei
        Me.tsmiSortareResCheie.Name = "tsmiSortareResCheie"
        Me.tsmiSortareResCheie.Size = New System.Drawing.Size(143, 22)
        Me.tsmiSortareResCheie.Text = "Cuvant cheie"
        '
        'tsmiSortareResDen
        '
        Me.tsmiSortareResDen.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Sortare_Denumire
        Me.tsmiSortareResDen.Name = "tsmiSortareResDen"
        Me.tsmiSortareResDen.Size = New System.Drawing.Size(143, 22)
        Me.tsmiSortareResDen.Text = "Denumire"
        '
        'tsmiSortare
        '
        Me.tsmiSortare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSortareCod, Me.tsmiSortareDen})
        Me.tsmiSortare.Name = "tsmiSortare"
        Me.tsmiSortare.Size = New System.Drawing.Size(203, 22)
        Me.tsmiSortare.Text = "Sortare lista"
        Me.tsmiSortare.Visible = False
        '
        'tsmiSortareCod
        '
        Me.tsmiSortareCod.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Sortare_Cod
        Me.tsmiSortareCod.Name = "tsmiSortareCod"
        Me.tsmiSortareCod.Size = New System.Drawing.Size(155, 22)
        Me.tsmiSortareCod.Text = "dupa cod"
        '
        'tsmiSortareDen
        '
        Me.tsmiSortareDen.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Sortare_Denumire
        Me.tsmiSortareDen.Name = "tsmiSortareDen"
        Me.tsmiSortareDen.Size = New System.Drawing.Size(155, 22)
        Me.tsmiSortareDen.Text = "dupa denumire"
        '
        'tsmiGrupare
        '
        Me.tsmiGrupare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JudetToolStripMenuItem, Me.CAENCPSAToolStripMenuItem})
        Me.tsmiGrupare.Name = "tsmiGrupare"
        Me.tsmiGrupare.Size = New System.Drawing.Size(203, 22)
        Me.tsmiGrupare.Text = "Grupare"
        Me.tsmiGrupare.Visible = False
        '
        'JudetToolStripMenuItem
        '
        Me.JudetToolStripMenuItem.Checked = True
        Me.JudetToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.JudetToolStripMenuItem.Name = "JudetToolStripMenuItem"
        Me.JudetToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.JudetToolStripMenuItem.Text = "Judet"
        '
        'CAENCPSAToolStripMenuItem
        '
        Me.CAENCPSAToolStripMenuItem.Name = "CAENCPSAToolStripMenuItem"
        Me.CAENCPSAToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.CAENCPSAToolStripMenuItem.Text = "CAEN/CPSA"
        '
        'tsmiTermeniTree
        '
        Me.tsmiTermeniTree.Name = "tsmiTermeniTree"
        Me.tsmiTermeniTree.Size = New System.Drawing.Size(203, 22)
        Me.tsmiTermeniTree.Text = "Termeni"
        '
        'tsmiUtilizareTree
        '
        Me.tsmiUtilizareTree.Name = "tsmiUtilizareTree"
        Me.tsmiUtilizareTree.Size = New System.Drawing.Size(203, 22)
        Me.tsmiUtilizareTree.Text = "Utilizare"
        '
        'tsmiIndexarePreturiReferintaTree
        '
        Me.tsmiIndexarePreturiReferintaTree.Enabled = False
        Me.tsmiIndexarePreturiReferintaTree.Name = "tsmiIndexarePreturiReferintaTree"
        Me.tsmiIndexarePreturiReferintaTree.Size = New System.Drawing.Size(203, 22)
        Me.tsmiIndexarePreturiReferintaTree.Text = "Indexare preturi referinta"
        Me.tsmiIndexarePreturiReferintaTree.Visible = False
        '
        'cmsTree_DataConstruct
        '
        Me.cmsTree_DataConstruct.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsTree_DataConstruct_ModificaDataPret, Me.ModificaCoduriSub50MlnToolStripMenuItem, Me.ModificaCoduri17MldToolStripMenuItem})
        Me.cmsTree_DataConstruct.Name = "cmsTree_DataConstruct"
        Me.cmsTree_DataConstruct.Size = New System.Drawing.Size(203, 22)
        Me.cmsTree_DataConstruct.Text = "Data Construct"
        '
        'cmsTree_DataConstruct_ModificaDataPret
        '
        Me.cmsTree_DataConstruct_ModificaDataPret.Name = "cmsTree_DataConstruct_ModificaDataPret"
        Me.cmsTree_DataConstruct_ModificaDataPret.Size = New System.Drawing.Size(219, 22)
        Me.cmsTree_DataConstruct_ModificaDataPret.Text = "Modifica Data Pret"
        '
        'ModificaCoduriSub50MlnToolStripMenuItem
        '
        Me.ModificaCoduriSub50MlnToolStripMenuItem.Name = "ModificaCoduriSub50MlnToolStripMenuItem"
        Me.ModificaCoduriSub50MlnToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ModificaCoduriSub50MlnToolStripMenuItem.Text = "Modifica coduri sub 50 mln"
        '
        'ModificaCoduri17MldToolStripMenuItem
        '
        Me.ModificaCoduri17MldToolStripMenuItem.Name = "ModificaCoduri17MldToolStripMenuItem"
        Me.ModificaCoduri17MldToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ModificaCoduri17MldToolStripMenuItem.Text = "Modifica Coduri 17 mld"
        '
        'panTop
        '
        Me.panTop.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTop.Controls.Add(Me.dgvResurse)
        Me.panTop.Controls.Add(Me.modPozJosButton)
        Me.panTop.Controls.Add(Me.modPozSusButton)
        Me.panTop.Controls.Add(Me.Button1)
        Me.panTop.Controls.Add(Me.Button2)
        Me.panTop.Controls.Add(Me.btnToate)
        Me.panTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTop.Location = New System.Drawing.Point(0, 0)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(710, 275)
        Me.panTop.TabIndex = 2
        '
        'dgvResurse
        '
        Me.dgvResurse.AfiseazaButonExport = True
        Me.dgvResurse.AfiseazaButonExportPermanent = False
        Me.dgvResurse.AllowUserToAddRows = False
        Me.dgvResurse.AllowUserToDeleteRows = False
        Me.dgvResurse.AutoGerenareColoane = True
        Me.dgvResurse.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvResurse.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvResurse.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvResurse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResurse.ContextMenuStrip = Me.cmsGridResurse
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResurse.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvResurse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResurse.Location = New System.Drawing.Point(0, 0)
        Me.dgvResurse.Name = "dgvResurse"
        Me.dgvResurse.PermiteEditareaMultipla = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvResurse.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvResurse.Size = New System.Drawing.Size(708, 273)
        Me.dgvResurse.TabIndex = 52
        '
        'cmsGridResurse
        '
        Me.cmsGridResurse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareGrid, Me.tsmiModificareGridRes, Me.tsmiStergereGridRes, Me.tsmiConsultareOfertaGridRes, Me.tsmiIndexarePreturiReferintaGridRes, Me.tsmiReincadrareMateriale, Me.tsmiSetareDataExpirareOferte, Me.tsmiUtilizareGrid, Me.ToolStripSeparator2, Me.tsmiCut, Me.cmnCopy, Me.tsmiCopyMat, Me.PasteToolStripMenuItem, Me.ToolStripSeparator3, Me.tsmiSpecificatiiGridRes})
        Me.cmsGridResurse.Name = "cmsPreturiResurse"
        Me.cmsGridResurse.Size = New System.Drawing.Size(236, 302)
        '
        'tsmiAdaugareGrid
        '
        Me.tsmiAdaugareGrid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareGridRes, Me.tsmiAdaugareMaterialNouInListaGridRes, Me.tsmiAdaugareUtilajGridRes, Me.tsmiAdaugareOferteGridRes, Me.tsmiAddPretGridRes, Me.tsmiAddOfertaFavGridRes})
        Me.tsmiAdaugareGrid.Name = "tsmiAdaugareGrid"
        Me.tsmiAdaugareGrid.Size = New System.Drawing.Size(235, 22)
        Me.tsmiAdaugareGrid.Text = "Adaugare"
        '
        'tsmiAdaugareGridRes
        '
        Me.tsmiAdaugareGridRes.Image = Global.DevizD.My.Resources.Resources.Resurse_Adaugare_1_Material
        Me.tsmiAdaugareGridRes.Name = "tsmiAdaugareGridRes"
        Me.tsmiAdaugareGridRes.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAdaugareGridRes.Text = "Material nou"
        '
        'tsmiAdaugareMaterialNouInListaGridRes
        '
        Me.tsmiAdaugareMaterialNouInListaGridRes.Image = Global.DevizD.My.Resources.Resources.Resurse_Adaugare_2_Manopera
        Me.tsmiAdaugareMaterialNouInListaGridRes.Name = "tsmiAdaugareMaterialNouInListaGridRes"
        Me.tsmiAdaugareMaterialNouInListaGridRes.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAdaugareMaterialNouInListaGridRes.Text = "Material in lista"
        '
        'tsmiAdaugareUtilajGridRes
        '
        Me.tsmiAdaugareUtilajGridRes.Image = Global.DevizD.My.Resources.Resources.Resurse_Adaugare_3_Utilaj
        Me.tsmiAdaugareUtilajGridRes.Name = "tsmiAdaugareUtilajGridRes"
        Me.tsmiAdaugareUtilajGridRes.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAdaugareUtilajGridRes.Text = "Utilaj in lista"
        '
        'tsmiAdaugareOferteGridRes
        '
        Me.tsmiAdaugareOferteGridRes.Name = "tsmiAdaugareOferteGridRes"
        Me.tsmiAdaugareOferteGridRes.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAdaugareOferteGridRes.Text = "Adaugare din oferte de la furnizori"
        '
        'tsmiAddPretGridRes
        '
        Me.tsmiAddPretGridRes.Name = "tsmiAddPretGridRes"
        Me.tsmiAddPretGridRes.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAddPretGridRes.Text = "Pret nou"
        Me.tsmiAddPretGridRes.Visible = False
        '
        'tsmiAddOfertaFavGridRes
        '
        Me.tsmiAddOfertaFavGridRes.Name = "tsmiAddOfertaFavGridRes"
        Me.tsmiAddOfertaFavGridRes.Size = New System.Drawing.Size(254, 22)
        Me.tsmiAddOfertaFavGridRes.Text = "Oferta reprezentativa"
        Me.tsmiAddOfertaFavGridRes.Visible = False
        '
        'tsmiModificareGridRes
        '
        Me.tsmiModificareGridRes.Image = Global.DevizD.My.Resources.Resources.aaaaaa___Modificare
        Me.tsmiModificareGridRes.Name = "tsmiModificareGridRes"
        Me.tsmiModificareGridRes.Size = New System.Drawing.Size(235, 22)
        Me.tsmiModificareGridRes.Text = "Modificare"
        '
        'tsmiStergereGridRes
        '
        Me.tsmiStergereGridRes.Image = Global.DevizD.My.Resources.Resources.Editare_DELETE
        Me.tsmiStergereGridRes.Name = "tsmiStergereGridRes"
        Me.tsmiStergereGridRes.Size = New System.Drawing.Size(235, 22)
        Me.tsmiStergereGridRes.Text = "Stergere"
        '
        'tsmiConsultareOfertaGridRes
        '
        Me.tsmiConsultareOfertaGridRes.Name = "tsmiConsultareOfertaGridRes"
        Me.tsmiConsultareOfertaGridRes.Size = New System.Drawing.Size(235, 22)
        Me.tsmiConsultareOfertaGridRes.Text = "Adaugare material din oferta"
        Me.tsmiConsultareOfertaGridRes.Visible = False
        '
        'tsmiIndexarePreturiReferintaGridRes
        '
        Me.tsmiIndexarePreturiReferintaGridRes.Enabled = False
        Me.tsmiIndexarePreturiReferintaGridRes.Name = "tsmiIndexarePreturiReferintaGridRes"
        Me.tsmiIndexarePreturiReferintaGridRes.Size = New System.Drawing.Size(235, 22)
        Me.tsmiIndexarePreturiReferintaGridRes.Text = "Indexare preturi referinta"
        Me.tsmiIndexarePreturiReferintaGridRes.Visible = False
        '
        'tsmiReincadrareMateriale
        '
        Me.tsmiReincadrareMateriale.Name = "tsmiReincadrareMateriale"
        Me.tsmiReincadrareMateriale.Size = New System.Drawing.Size(235, 22)
        Me.tsmiReincadrareMateriale.Text = "Reincadrare materiale in grupa"
        '
        'tsmiSetareDataExpirareOferte
        '
        Me.tsmiSetareDataExpirareOferte.Name = "tsmiSetareDataExpirareOferte"
        Me.tsmiSetareDataExpirareOferte.Size = New System.Drawing.Size(235, 22)
        Me.tsmiSetareDataExpirareOferte.Text = "Setare data expirare"
        '
        'tsmiUtilizareGrid
        '
        Me.tsmiUtilizareGrid.Name = "tsmiUtilizareGrid"
        Me.tsmiUtilizareGrid.Size = New System.Drawing.Size(235, 22)
        Me.tsmiUtilizareGrid.Text = "Utilizare"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(232, 6)
        '
        'tsmiCut
        '
        Me.tsmiCut.Image = Global.DevizD.My.Resources.Resources.Editare_CUT
        Me.tsmiCut.Name = "tsmiCut"
        Me.tsmiCut.Size = New System.Drawing.Size(235, 22)
        Me.tsmiCut.Text = "Cut"
        '
        'cmnCopy
        '
        Me.cmnCopy.Image = Global.DevizD.My.Resources.Resources.Editare_COPY
        Me.cmnCopy.Name = "cmnCopy"
        Me.cmnCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.cmnCopy.Size = New System.Drawing.Size(235, 22)
        Me.cmnCopy.Text = "Copy deviz"
        Me.cmnCopy.Visible = False
        '
        'tsmiCopyMat
        '
        Me.tsmiCopyMat.Image = Global.DevizD.My.Resources.Resources.Editare_COPY
        Me.tsmiCopyMat.Name = "tsmiCopyMat"
        Me.tsmiCopyMat.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopyMat.Size = New System.Drawing.Size(235, 22)
        Me.tsmiCopyMat.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = Global.DevizD.My.Resources.Resources.Editare_PASTE
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(232, 6)
        '
        'tsmiSpecificatiiGridRes
        '
        Me.tsmiSpecificatiiGridRes.Image = Global.DevizD.My.Resources.Resources.Diverse_Specificatii
        Me.tsmiSpecificatiiGridRes.Name = "tsmiSpecificatiiGridRes"
        Me.tsmiSpecificatiiGridRes.Size = New System.Drawing.Size(235, 22)
        Me.tsmiSpecificatiiGridRes.Text = "Specificatii tehnice"
        '
        'modPozJosButton
        '
        Me.modPozJosButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.modPozJosButton.BackColor = System.Drawing.Color.LightGray
        Me.modPozJosButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.modPozJosButton.Image = CType(resources.GetObject("modPozJosButton.Image"), System.Drawing.Image)
        Me.modPozJosButton.Location = New System.Drawing.Point(665, 29)
        Me.modPozJosButton.Name = "modPozJosButton"
        Me.modPozJosButton.Size = New System.Drawing.Size(23, 20)
        Me.modPozJosButton.TabIndex = 49
        Me.modPozJosButton.UseVisualStyleBackColor = False
        Me.modPozJosButton.Visible = False
        '
        'modPozSusButton
        '
        Me.modPozSusButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.modPozSusButton.BackColor = System.Drawing.Color.LightGray
        Me.modPozSusButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.modPozSusButton.Image = CType(resources.GetObject("modPozSusButton.Image"), System.Drawing.Image)
        Me.modPozSusButton.Location = New System.Drawing.Point(636, 29)
        Me.modPozSusButton.Name = "modPozSusButton"
        Me.modPozSusButton.Size = New System.Drawing.Size(23, 20)
        Me.modPozSusButton.TabIndex = 50
        Me.modPozSusButton.UseVisualStyleBackColor = False
        Me.modPozSusButton.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Silver
        Me.Button1.Enabled = False
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(76, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(23, 20)
        Me.Button1.TabIndex = 47
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Silver
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(20, 28)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(21, 21)
        Me.Button2.TabIndex = 48
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnToate
        '
        Me.btnToate.BackColor = System.Drawing.Color.Silver
        Me.btnToate.Enabled = False
        Me.btnToate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToate.Location = New System.Drawing.Point(47, 28)
        Me.btnToate.Name = "btnToate"
        Me.btnToate.Size = New System.Drawing.Size(23, 20)
        Me.btnToate.TabIndex = 41
        Me.btnToate.UseVisualStyleBackColor = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnCut, Me.tsbtnCopy, Me.tsbtnPaste, Me.tsbtnDelete, Me.ToolStripSeparator1, Me.tsbtnSus, Me.tsbtnJos, Me.tsbtnExpand, Me.tsbtnCollapse, Me.ToolStripSeparator7, Me.tsbtnFind, Me.tsbtnRefresh, Me.tscmbFiltre, Me.tsbtnStergeOferte, Me.tsbtnSetarePreturi, Me.tsbtnPreluareDateExcel})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(918, 33)
        Me.ToolStrip3.TabIndex = 53
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tsbtnCut
        '
        Me.tsbtnCut.AutoSize = False
        Me.tsbtnCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCut.Image = Global.DevizD.My.Resources.Resources.Editare_CUT
        Me.tsbtnCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCut.Name = "tsbtnCut"
        Me.tsbtnCut.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnCut.Text = "Cut"
        '
        'tsbtnCopy
        '
        Me.tsbtnCopy.AutoSize = False
        Me.tsbtnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCopy.Image = Global.DevizD.My.Resources.Resources.Editare_COPY
        Me.tsbtnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCopy.Name = "tsbtnCopy"
        Me.tsbtnCopy.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnCopy.Text = "Copy"
        '
        'tsbtnPaste
        '
        Me.tsbtnPaste.AutoSize = False
        Me.tsbtnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPaste.Image = Global.DevizD.My.Resources.Resources.Editare_PASTE
        Me.tsbtnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPaste.Name = "tsbtnPaste"
        Me.tsbtnPaste.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnPaste.Text = "Paste"
        '
        'tsbtnDelete
        '
        Me.tsbtnDelete.AutoSize = False
        Me.tsbtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnDelete.Image = Global.DevizD.My.Resources.Resources.Editare_DELETE
        Me.tsbtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDelete.Name = "tsbtnDelete"
        Me.tsbtnDelete.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnDelete.Text = "Delete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 33)
        '
        'tsbtnSus
        '
        Me.tsbtnSus.AutoSize = False
        Me.tsbtnSus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSus.Image = Global.DevizD.My.Resources.Resources.Editare_Move_UP
        Me.tsbtnSus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSus.Name = "tsbtnSus"
        Me.tsbtnSus.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnSus.Text = "Sus"
        Me.tsbtnSus.Visible = False
        '
        'tsbtnJos
        '
        Me.tsbtnJos.AutoSize = False
        Me.tsbtnJos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnJos.Image = Global.DevizD.My.Resources.Resources.Editare_Move_DOWN
        Me.tsbtnJos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnJos.Name = "tsbtnJos"
        Me.tsbtnJos.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnJos.Text = "Jos"
        Me.tsbtnJos.Visible = False
        '
        'tsbtnExpand
        '
        Me.tsbtnExpand.AutoSize = False
        Me.tsbtnExpand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnExpand.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Expand
        Me.tsbtnExpand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnExpand.Name = "tsbtnExpand"
        Me.tsbtnExpand.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnExpand.Text = "Expand"
        '
        'tsbtnCollapse
        '
        Me.tsbtnCollapse.AutoSize = False
        Me.tsbtnCollapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCollapse.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Collapse
        Me.tsbtnCollapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCollapse.Name = "tsbtnCollapse"
        Me.tsbtnCollapse.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnCollapse.Text = "Collapse"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 33)
        '
        'tsbtnFind
        '
        Me.tsbtnFind.AutoSize = False
        Me.tsbtnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnFind.Image = Global.DevizD.My.Resources.Resources.Editare_Cautare_1
        Me.tsbtnFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnFind.Name = "tsbtnFind"
        Me.tsbtnFind.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnFind.Text = "Cautare"
        '
        'tsbtnRefresh
        '
        Me.tsbtnRefresh.AutoSize = False
        Me.tsbtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnRefresh.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Refresh
        Me.tsbtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRefresh.Name = "tsbtnRefresh"
        Me.tsbtnRefresh.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnRefresh.Text = "Reinitializare"
        '
        'tscmbFiltre
        '
        Me.tscmbFiltre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbFiltre.Name = "tscmbFiltre"
        Me.tscmbFiltre.Size = New System.Drawing.Size(121, 33)
        Me.tscmbFiltre.Visible = False
        '
        'tsbtnStergeOferte
        '
        Me.tsbtnStergeOferte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnStergeOferte.Image = CType(resources.GetObject("tsbtnStergeOferte.Image"), System.Drawing.Image)
        Me.tsbtnStergeOferte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnStergeOferte.Name = "tsbtnStergeOferte"
        Me.tsbtnStergeOferte.Size = New System.Drawing.Size(23, 30)
        Me.tsbtnStergeOferte.Text = "Sterge oferte"
        Me.tsbtnStergeOferte.Visible = False
        '
        'tsbtnSetarePreturi
        '
        Me.tsbtnSetarePreturi.CheckOnClick = True
        Me.tsbtnSetarePreturi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSetarePreturi.Image = CType(resources.GetObject("tsbtnSetarePreturi.Image"), System.Drawing.Image)
        Me.tsbtnSetarePreturi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSetarePreturi.Name = "tsbtnSetarePreturi"
        Me.tsbtnSetarePreturi.Size = New System.Drawing.Size(23, 30)
        Me.tsbtnSetarePreturi.Text = "Setare preturi"
        Me.tsbtnSetarePreturi.Visible = False
        '
        'tsbtnPreluareDateExcel
        '
        Me.tsbtnPreluareDateExcel.AutoSize = False
        Me.tsbtnPreluareDateExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPreluareDateExcel.Image = CType(resources.GetObject("tsbtnPreluareDateExcel.Image"), System.Drawing.Image)
        Me.tsbtnPreluareDateExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPreluareDateExcel.Name = "tsbtnPreluareDateExcel"
        Me.tsbtnPreluareDateExcel.Size = New System.Drawing.Size(23, 30)
        Me.tsbtnPreluareDateExcel.Text = "Preluare date din Excel"
        '
        'tslblGridResurse
        '
        Me.tslblGridResurse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslblGridResurse.ForeColor = System.Drawing.Color.Blue
        Me.tslblGridResurse.Name = "tslblGridResurse"
        Me.tslblGridResurse.Size = New System.Drawing.Size(0, 25)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 28)
        '
        'cmsPreturiResurse
        '
        Me.cmsPreturiResurse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.tsmiModificareGridPreturi, Me.tsmiStergereGridPreturi, Me.tsmiRaportGridPreturi, Me.tsmiIndexarePreturiReferintaGridPreturi, Me.tsmiConsultaOfertaGridPreturi, Me.tsmiSpecificatiiGridPret})
        Me.cmsPreturiResurse.Name = "cmsGridResurse"
        Me.cmsPreturiResurse.Size = New System.Drawing.Size(278, 158)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareGridPreturi, Me.tsmiAddOfertaGridPret})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(277, 22)
        Me.ToolStripMenuItem2.Text = "Adaugare"
        '
        'tsmiAdaugareGridPreturi
        '
        Me.tsmiAdaugareGridPreturi.Name = "tsmiAdaugareGridPreturi"
        Me.tsmiAdaugareGridPreturi.Size = New System.Drawing.Size(184, 22)
        Me.tsmiAdaugareGridPreturi.Text = "Pret nou"
        '
        'tsmiAddOfertaGridPret
        '
        Me.tsmiAddOfertaGridPret.Name = "tsmiAddOfertaGridPret"
        Me.tsmiAddOfertaGridPret.Size = New System.Drawing.Size(184, 22)
        Me.tsmiAddOfertaGridPret.Text = "Oferta reprezentativa"
        '
        'tsmiModificareGridPreturi
        '
        Me.tsmiModificareGridPreturi.Image = Global.DevizD.My.Resources.Resources.aaaaaa___Modificare
        Me.tsmiModificareGridPreturi.Name = "tsmiModificareGridPreturi"
        Me.tsmiModificareGridPreturi.Size = New System.Drawing.Size(277, 22)
        Me.tsmiModificareGridPreturi.Text = "Modificare"
        '
        'tsmiStergereGridPreturi
        '
        Me.tsmiStergereGridPreturi.Image = Global.DevizD.My.Resources.Resources.Editare_DELETE
        Me.tsmiStergereGridPreturi.Name = "tsmiStergereGridPreturi"
        Me.tsmiStergereGridPreturi.Size = New System.Drawing.Size(277, 22)
        Me.tsmiStergereGridPreturi.Text = "Stergere"
        '
        'tsmiRaportGridPreturi
        '
        Me.tsmiRaportGridPreturi.Name = "tsmiRaportGridPreturi"
        Me.tsmiRaportGridPreturi.Size = New System.Drawing.Size(277, 22)
        Me.tsmiRaportGridPreturi.Text = "Modificare raport oferta reprezentativa"
        '
        'tsmiIndexarePreturiReferintaGridPreturi
        '
        Me.tsmiIndexarePreturiReferintaGridPreturi.Enabled = False
        Me.tsmiIndexarePreturiReferintaGridPreturi.Name = "tsmiIndexarePreturiReferintaGridPreturi"
        Me.tsmiIndexarePreturiReferintaGridPreturi.Size = New System.Drawing.Size(277, 22)
        Me.tsmiIndexarePreturiReferintaGridPreturi.Text = "Indexare preturi referinta"
        Me.tsmiIndexarePreturiReferintaGridPreturi.Visible = False
        '
        'tsmiConsultaOfertaGridPreturi
        '
        Me.tsmiConsultaOfertaGridPreturi.Name = "tsmiConsultaOfertaGridPreturi"
        Me.tsmiConsultaOfertaGridPreturi.Size = New System.Drawing.Size(277, 22)
        Me.tsmiConsultaOfertaGridPreturi.Text = "Consulta oferta"
        '
        'tsmiSpecificatiiGridPret
        '
        Me.tsmiSpecificatiiGridPret.Image = Global.DevizD.My.Resources.Resources.Diverse_Specificatii
        Me.tsmiSpecificatiiGridPret.Name = "tsmiSpecificatiiGridPret"
        Me.tsmiSpecificatiiGridPret.Size = New System.Drawing.Size(277, 22)
        Me.tsmiSpecificatiiGridPret.Text = "Specificatii tehnice"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = -1
        Me.MenuItem4.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = -1
        Me.MenuItem5.Text = "Detalii"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = -1
        Me.MenuItem6.Text = "Cautare"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = -1
        Me.MenuItem7.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = -1
        Me.MenuItem8.Text = "Copy"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = -1
        Me.MenuItem10.Text = "Paste"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = -1
        Me.MenuItem11.Text = "Cut"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = -1
        Me.MenuItem12.Text = "-"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = -1
        Me.MenuItem14.Text = "Help"
        '
        'operAddFunctTehOfe
        '
        Me.operAddFunctTehOfe.Index = -1
        Me.operAddFunctTehOfe.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.operAddFunctTehOfe.Text = "Adaugare"
        '
        'operModifFunctTehOfe
        '
        Me.operModifFunctTehOfe.Index = -1
        Me.operModifFunctTehOfe.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.operModifFunctTehOfe.Text = "Modificare"
        '
        'operSterFunctTehOfe
        '
        Me.operSterFunctTehOfe.Index = -1
        Me.operSterFunctTehOfe.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.operSterFunctTehOfe.Text = "Stergere"
        '
        'operCautareMat
        '
        Me.operCautareMat.Index = -1
        Me.operCautareMat.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.operCautareMat.Text = "Cautare1"
        '
        'operCautareMat2
        '
        Me.operCautareMat2.Index = -1
        Me.operCautareMat2.Shortcut = System.Windows.Forms.Shortcut.CtrlF5
        Me.operCautareMat2.Text = "Cautare2"
        '
        'operRaport
        '
        Me.operRaport.Index = -1
        Me.operRaport.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.operRaport.Text = "Raport"
        '
        'operStatistica
        '
        Me.operStatistica.Index = -1
        Me.operStatistica.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.operStatistica.Text = "Statistica coeficienti de indexare"
        '
        'operCoeficienti
        '
        Me.operCoeficienti.Index = -1
        Me.operCoeficienti.Text = "Coeficienti CAEN"
        '
        'operIndexarePrRef
        '
        Me.operIndexarePrRef.Index = -1
        Me.operIndexarePrRef.Text = "Indexare preturi referinta"
        '
        'operLinie
        '
        Me.operLinie.Index = -1
        Me.operLinie.Text = "-"
        '
        'operConsOferta
        '
        Me.operConsOferta.Index = -1
        Me.operConsOferta.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.operConsOferta.Text = "Consulta Oferta"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = -1
        Me.MenuItem1.Text = "Test retea"
        Me.MenuItem1.Visible = False
        '
        'operAdaugare
        '
        Me.operAdaugare.Index = -1
        Me.operAdaugare.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.operAdaugare.Text = "Adaugare"
        '
        'operModificare
        '
        Me.operModificare.Index = -1
        Me.operModificare.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.operModificare.Text = "Modificare"
        '
        'operStergere
        '
        Me.operStergere.Index = -1
        Me.operStergere.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.operStergere.Text = "Stergere"
        '
        'ctmCautareRes
        '
        Me.ctmCautareRes.Index = -1
        Me.ctmCautareRes.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.ctmCautareRes.Text = "Cautare"
        '
        'ctmCautareRes2
        '
        Me.ctmCautareRes2.Index = -1
        Me.ctmCautareRes2.Shortcut = System.Windows.Forms.Shortcut.CtrlF5
        Me.ctmCautareRes2.Text = "Cautare2"
        '
        'dgvPreturi
        '
        Me.dgvPreturi.AfiseazaButonExport = True
        Me.dgvPreturi.AfiseazaButonExportPermanent = False
        Me.dgvPreturi.AllowUserToAddRows = False
        Me.dgvPreturi.AllowUserToDeleteRows = False
        Me.dgvPreturi.AutoGerenareColoane = True
        Me.dgvPreturi.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvPreturi.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPreturi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPreturi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPreturi.ContextMenuStrip = Me.cmsPreturiResurse
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreturi.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPreturi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPreturi.Location = New System.Drawing.Point(0, 0)
        Me.dgvPreturi.Name = "dgvPreturi"
        Me.dgvPreturi.PermiteEditareaMultipla = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPreturi.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.HelpProvider1.SetShowHelp(Me.dgvPreturi, True)
        Me.dgvPreturi.Size = New System.Drawing.Size(708, 76)
        Me.dgvPreturi.TabIndex = 1
        '
        'panJos
        '
        Me.panJos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panJos.Controls.Add(Me.dgvPreturi)
        Me.panJos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panJos.Location = New System.Drawing.Point(0, 0)
        Me.panJos.Name = "panJos"
        Me.panJos.Size = New System.Drawing.Size(710, 78)
        Me.panJos.TabIndex = 12
        '
        'tslblGridPreturi
        '
        Me.tslblGridPreturi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslblGridPreturi.ForeColor = System.Drawing.Color.Blue
        Me.tslblGridPreturi.Margin = New System.Windows.Forms.Padding(20, 1, 0, 2)
        Me.tslblGridPreturi.Name = "tslblGridPreturi"
        Me.tslblGridPreturi.Size = New System.Drawing.Size(103, 22)
        Me.tslblGridPreturi.Text = "Preturi favorite"
        '
        'ctmAddLista
        '
        Me.ctmAddLista.Index = -1
        Me.ctmAddLista.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.ctmAddLista.Text = "Adaugare lista anexa"
        '
        'ctmModLista
        '
        Me.ctmModLista.Index = -1
        Me.ctmModLista.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.ctmModLista.Text = "Modificare lista anexa"
        '
        'ctmStergLista
        '
        Me.ctmStergLista.Index = -1
        Me.ctmStergLista.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.ctmStergLista.Text = "Stergere lista anexa"
        '
        'ctmCautLista
        '
        Me.ctmCautLista.Index = -1
        Me.ctmCautLista.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.ctmCautLista.Text = "Caut lista anexa"
        '
        'ctmMatNouInLista
        '
        Me.ctmMatNouInLista.Index = -1
        Me.ctmMatNouInLista.Text = "Adaug material nou in lista"
        '
        'ctmListaConsultOferta
        '
        Me.ctmListaConsultOferta.Index = -1
        Me.ctmListaConsultOferta.Text = "Consult oferta"
        '
        'ctmAddMatLista
        '
        Me.ctmAddMatLista.Index = -1
        Me.ctmAddMatLista.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.ctmAddMatLista.Text = "Adaug material in lista"
        '
        'ctmMatNouLista
        '
        Me.ctmMatNouLista.Index = -1
        Me.ctmMatNouLista.Text = "Adaug material nou in lista"
        '
        'ctmMatConsultOferta
        '
        Me.ctmMatConsultOferta.Index = -1
        Me.ctmMatConsultOferta.Text = "Consult oferta"
        '
        'ctmStergMatLista
        '
        Me.ctmStergMatLista.Index = -1
        Me.ctmStergMatLista.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.ctmStergMatLista.Text = "Sterg material din lista"
        '
        'ctmAddUtLista
        '
        Me.ctmAddUtLista.Index = -1
        Me.ctmAddUtLista.Text = "Adaug utilaj in lista"
        Me.ctmAddUtLista.Visible = False
        '
        'ctmStergUtLista
        '
        Me.ctmStergUtLista.Index = -1
        Me.ctmStergUtLista.Text = "Sterg utilaj din lista"
        Me.ctmStergUtLista.Visible = False
        '
        'ctmCaut
        '
        Me.ctmCaut.Index = -1
        Me.ctmCaut.Text = "Caut"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'timerFillGridPreturi
        '
        Me.timerFillGridPreturi.Interval = 200
        '
        'scFrmResurse
        '
        Me.scFrmResurse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scFrmResurse.Location = New System.Drawing.Point(0, 33)
        Me.scFrmResurse.Name = "scFrmResurse"
        '
        'scFrmResurse.Panel1
        '
        Me.scFrmResurse.Panel1.Controls.Add(Me.panTree)
        '
        'scFrmResurse.Panel2
        '
        Me.scFrmResurse.Panel2.Controls.Add(Me.scGriduri)
        Me.scFrmResurse.Panel2.Controls.Add(Me.Splitter1)
        Me.scFrmResurse.Panel2.Controls.Add(Me.ColapPanelCautare1)
        Me.scFrmResurse.Size = New System.Drawing.Size(918, 505)
        Me.scFrmResurse.SplitterDistance = 204
        Me.scFrmResurse.TabIndex = 15
        '
        'scGriduri
        '
        Me.scGriduri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scGriduri.Location = New System.Drawing.Point(0, 0)
        Me.scGriduri.Name = "scGriduri"
        Me.scGriduri.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scGriduri.Panel1
        '
        Me.scGriduri.Panel1.Controls.Add(Me.panTop)
        '
        'scGriduri.Panel2
        '
        Me.scGriduri.Panel2.Controls.Add(Me.panJos)
        Me.scGriduri.Size = New System.Drawing.Size(710, 357)
        Me.scGriduri.SplitterDistance = 275
        Me.scGriduri.TabIndex = 15
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 357)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(710, 4)
        Me.Splitter1.TabIndex = 16
        Me.Splitter1.TabStop = False
        '
        'ColapPanelCautare1
        '
        Me.ColapPanelCautare1.BackColor = System.Drawing.SystemColors.Control
        Me.ColapPanelCautare1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColapPanelCautare1.Collapsed = False
        Me.ColapPanelCautare1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ColapPanelCautare1.enableCollapseButton = False
        Me.ColapPanelCautare1.HeightWhenCollapsed = 23
        Me.ColapPanelCautare1.HeightWhenOpen = 144
        Me.ColapPanelCautare1.labelBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColapPanelCautare1.labelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColapPanelCautare1.LabelForeColor = System.Drawing.SystemColors.ControlText
        Me.ColapPanelCautare1.Location = New System.Drawing.Point(0, 361)
        Me.ColapPanelCautare1.MinimumHeightWhenOpen = 0
        Me.ColapPanelCautare1.Name = "ColapPanelCautare1"
        Me.ColapPanelCautare1.OpenUp = False
        Me.ColapPanelCautare1.ShowTitle = False
        Me.ColapPanelCautare1.Size = New System.Drawing.Size(710, 144)
        Me.ColapPanelCautare1.TabIndex = 14
        Me.ColapPanelCautare1.Title = "Cautare"
        '
        'tsbtnCancelFind
        '
        Me.tsbtnCancelFind.AutoSize = False
        Me.tsbtnCancelFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCancelFind.Image = CType(resources.GetObject("tsbtnCancelFind.Image"), System.Drawing.Image)
        Me.tsbtnCancelFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCancelFind.Name = "tsbtnCancelFind"
        Me.tsbtnCancelFind.Size = New System.Drawing.Size(25, 25)
        Me.tsbtnCancelFind.Text = "Anulare cautare"
        '
        'frmResurse
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(918, 538)
        Me.Controls.Add(Me.scFrmResurse)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Name = "frmResurse"
        Me.Text = "Resurse"
        Me.panTree.ResumeLayout(False)
        Me.cmsTreeResurse.ResumeLayout(False)
        Me.panTop.ResumeLayout(False)
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsGridResurse.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.cmsPreturiResurse.ResumeLayout(False)
        CType(Me.dgvPreturi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panJos.ResumeLayout(False)
        Me.scFrmResurse.Panel1.ResumeLayout(False)
        Me.scFrmResurse.Panel2.ResumeLayout(False)
        Me.scFrmResurse.ResumeLayout(False)
        Me.scGriduri.Panel1.ResumeLayout(False)
        Me.scGriduri.Panel2.ResumeLayout(False)
        Me.scGriduri.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
