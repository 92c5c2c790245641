Partial Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form


    'NOTA: urmatoarea procedura este ceruta de Windows Form Designer
    'Ea poate fi modificata folosind Windows Form Designer.  
    'Nu o modificati folosind editorul de cod.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSituatiiPlata))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tsSituatiePlata = New System.Windows.Forms.ToolStrip
        Me.tsbtnAfisare = New System.Windows.Forms.ToolStripButton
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
        Me.tsbtnListaResurse = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCalcul = New System.Windows.Forms.ToolStripButton
        Me.tsbtnOptiuniCalculare = New System.Windows.Forms.ToolStripSplitButton
        Me.cmsOptiuniCalculare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCalculeazaInLei = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCalculeazaInEuro = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbtnAfiseazaSumare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripButton
        Me.cmsCantitati = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCntRealizat = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatDeloc = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatRest = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatComplet = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatProcentual = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntDeloc = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntRest = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntComplet = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntProcentual = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.trvInvestitiiDeviz = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
        Me.cmsTreeDevize = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAtasareDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDetasareDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEditareDecontDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.EditareNCSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.splInvestitiiDeviz = New System.Windows.Forms.Splitter
        Me.dvwCorpDecont = New System.Data.DataView
        Me.bgwDevize = New System.ComponentModel.BackgroundWorker
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.panTotaluriDeviz = New System.Windows.Forms.Panel
        Me.dgvTotaluriDeviz = New GarneTo.Utilitare.DataGridViewExport
        Me.splitterTotaluriDeviz = New System.Windows.Forms.Splitter
        Me.cmsTotaluri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAfiseazaLinii = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsTotaluriAfiseazaLinii = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TestLiniiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfiseazaColoane = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsTotaluriAfiseazaColoane = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TestColoaneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dvwTotaluri = New System.Data.DataView
        Me.cmsCapTabelCD = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tcDevize = New System.Windows.Forms.TabControl
        Me.tpDevize = New System.Windows.Forms.TabPage
        Me.dgvCorpDeviz = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvCD_col_XPNDB = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvCD_col_PozitieRaport = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_DenumireAlternativa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_UM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Ofertat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RtAntDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RtDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RzAntDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RzDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Rest = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Adaugat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpEchipamente = New System.Windows.Forms.TabPage
        Me.dgvEchipamenteAtasate = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvtbc_Pozitie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_UM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Ofertat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_RenuntatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Renuntat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_RealizatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Realizat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Rest = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Adaugat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnlSumare = New System.Windows.Forms.Panel
        Me.txtCursEuro = New GarneTo.Utilitare.NumericTextBox
        Me.lblCursEuro = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTransportLei = New System.Windows.Forms.Label
        Me.txtValoareEuro = New GarneTo.Utilitare.NumericTextBox
        Me.txtTransportLei = New GarneTo.Utilitare.NumericTextBox
        Me.txtPieseEuro = New GarneTo.Utilitare.NumericTextBox
        Me.txtPretEuro = New GarneTo.Utilitare.NumericTextBox
        Me.lblPieseLei = New System.Windows.Forms.Label
        Me.txtPieseLei = New GarneTo.Utilitare.NumericTextBox
        Me.txtTransportEuro = New GarneTo.Utilitare.NumericTextBox
        Me.txtPretLei = New GarneTo.Utilitare.NumericTextBox
        Me.lblTotalLei = New System.Windows.Forms.Label
        Me.txtValoareLei = New GarneTo.Utilitare.NumericTextBox
        Me.lblValoareLei = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.trvInvestitiiEchip = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
        Me.cmsTreeEchipamente = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAtasareListaEchipamente = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDetasareListaEchipamente = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEditareDecontListaEchipamente = New System.Windows.Forms.ToolStripMenuItem
        Me.dvwEchipamenteDecont = New System.Data.DataView
        Me.bgwEchipamente = New System.ComponentModel.BackgroundWorker
        Me.cmsCapTabelEchip = New System.Windows.Forms.ContextMenuStrip(Me.components)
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
        Me.tsSituatiePlata.SuspendLayout()
        Me.cmsOptiuniCalculare.SuspendLayout()
        Me.cmsCantitati.SuspendLayout()
        Me.cmsTreeDevize.SuspendLayout()
        CType(Me.dvwCorpDecont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTotaluriDeviz.SuspendLayout()
        CType(Me.dgvTotaluriDeviz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTotaluri.SuspendLayout()
        Me.cmsTotaluriAfiseazaLinii.SuspendLayout()
        Me.cmsTotaluriAfiseazaColoane.SuspendLayout()
        CType(Me.dvwTotaluri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcDevize.SuspendLayout()
        Me.tpDevize.SuspendLayout()
        CType(Me.dgvCorpDeviz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEchipamente.SuspendLayout()
        CType(Me.dgvEchipamenteAtasate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSumare.SuspendLayout()
        Me.cmsTreeEchipamente.SuspendLayout()
        CType(Me.dvwEchipamenteDecont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'tsSituatiePlata
        Me.tsSituatiePlata.AutoSize = False
        Me.tsSituatiePlata.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnAfisare, Me.tsb___Cut, Me.tsb___Copy, Me.tsb___Paste, Me.tsb___Stergere, Me.tss___3, Me.tsb___MoveUp, Me.tsb___MoveDown, Me.tsb___Expand, Me.tsb___Colapse, Me.tss___2, Me.tsbtnListaResurse, Me.tsbtnCalcul, Me.tsbtnOptiuniCalculare, Me.tsbtnAfiseazaSumare, Me.tsbtnIesire})
        Me.tsSituatiePlata.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.tsSituatiePlata.Location = New System.Drawing.Point(0, 0)
        Me.tsSituatiePlata.Name = "tsSituatiePlata"
        Me.tsSituatiePlata.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsSituatiePlata.Size = New System.Drawing.Size(1250, 38)
        Me.tsSituatiePlata.TabIndex = 96
        Me.tsSituatiePlata.Text = "ToolStrip1"
        'tsbtnAfisare
        Me.tsbtnAfisare.AutoSize = False
        Me.tsbtnAfisare.Checked = True
        Me.tsbtnAfisare.CheckOnClick = True
        Me.tsbtnAfisare.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbtnAfisare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfisare.Image = My.Resources.Resources.Diverse_TreeIcon
        Me.tsbtnAfisare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAfisare.Name = "tsbtnAfisare"
        Me.tsbtnAfisare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfisare.Text = "Afisare"
        Me.tsbtnAfisare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'tsb___Cut
        Me.tsb___Cut.AutoSize = False
        Me.tsb___Cut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cut.Enabled = False
        Me.tsb___Cut.Image = My.Resources.Resources.Editare_CUT
        Me.tsb___Cut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cut.Name = "tsb___Cut"
        Me.tsb___Cut.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cut.Text = "Cut"
        'tsb___Copy
        Me.tsb___Copy.AutoSize = False
        Me.tsb___Copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Copy.Enabled = False
        Me.tsb___Copy.Image = My.Resources.Resources.Editare_COPY
        Me.tsb___Copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Copy.Name = "tsb___Copy"
        Me.tsb___Copy.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Copy.Text = "Copy"
        'tsb___Paste
        Me.tsb___Paste.AutoSize = False
        Me.tsb___Paste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Paste.Enabled = False
        Me.tsb___Paste.Image = My.Resources.Resources.Editare_PASTE
        Me.tsb___Paste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Paste.Name = "tsb___Paste"
        Me.tsb___Paste.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Paste.Text = "Paste"
        'tsb___Stergere
        Me.tsb___Stergere.AutoSize = False
        Me.tsb___Stergere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Stergere.Enabled = False
        Me.tsb___Stergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsb___Stergere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Stergere.Name = "tsb___Stergere"
        Me.tsb___Stergere.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Stergere.Text = "Stergere"
        'tss___3
        Me.tss___3.AutoSize = False
        Me.tss___3.Name = "tss___3"
        Me.tss___3.Size = New System.Drawing.Size(6, 36)
        'tsb___MoveUp
        Me.tsb___MoveUp.AutoSize = False
        Me.tsb___MoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___MoveUp.Enabled = False
        Me.tsb___MoveUp.Image = My.Resources.Resources.Editare_Move_UP
        Me.tsb___MoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___MoveUp.Name = "tsb___MoveUp"
        Me.tsb___MoveUp.Size = New System.Drawing.Size(36, 36)
        Me.tsb___MoveUp.Text = "Muta linia sus"
        Me.tsb___MoveUp.ToolTipText = "Muta linia sus"
        'tsb___MoveDown
        Me.tsb___MoveDown.AutoSize = False
        Me.tsb___MoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___MoveDown.Enabled = False
        Me.tsb___MoveDown.Image = My.Resources.Resources.Editare_Move_DOWN
        Me.tsb___MoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___MoveDown.Name = "tsb___MoveDown"
        Me.tsb___MoveDown.Size = New System.Drawing.Size(36, 36)
        Me.tsb___MoveDown.Text = "Muta linia jos"
        Me.tsb___MoveDown.ToolTipText = "Muta linia jos"
        'tsb___Expand
        Me.tsb___Expand.AutoSize = False
        Me.tsb___Expand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Expand.Image = My.Resources.Resources.Vizualizare_Expand
        Me.tsb___Expand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Expand.Name = "tsb___Expand"
        Me.tsb___Expand.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Expand.Text = "Extinde"
        'tsb___Colapse
        Me.tsb___Colapse.AutoSize = False
        Me.tsb___Colapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Colapse.Image = My.Resources.Resources.Vizualizare_Collapse
        Me.tsb___Colapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Colapse.Name = "tsb___Colapse"
        Me.tsb___Colapse.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Colapse.Text = "Restrange"
        'tss___2
        Me.tss___2.AutoSize = False
        Me.tss___2.Name = "tss___2"
        Me.tss___2.Size = New System.Drawing.Size(6, 36)
        'tsbtnListaResurse
        Me.tsbtnListaResurse.AutoSize = False
        Me.tsbtnListaResurse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnListaResurse.Image = My.Resources.Resources.Investitii_Fisier_BP
        Me.tsbtnListaResurse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnListaResurse.Name = "tsbtnListaResurse"
        Me.tsbtnListaResurse.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnListaResurse.Text = "Baza de pret"
        'tsbtnCalcul
        Me.tsbtnCalcul.AutoSize = False
        Me.tsbtnCalcul.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCalcul.Enabled = False
        Me.tsbtnCalcul.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.tsbtnCalcul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCalcul.Name = "tsbtnCalcul"
        Me.tsbtnCalcul.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCalcul.Text = "Calculare"
        Me.tsbtnCalcul.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'tsbtnOptiuniCalculare
        Me.tsbtnOptiuniCalculare.AutoSize = False
        Me.tsbtnOptiuniCalculare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tsbtnOptiuniCalculare.DropDown = Me.cmsOptiuniCalculare
        Me.tsbtnOptiuniCalculare.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.tsbtnOptiuniCalculare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOptiuniCalculare.Name = "tsbtnOptiuniCalculare"
        Me.tsbtnOptiuniCalculare.Size = New System.Drawing.Size(10, 36)
        'cmsOptiuniCalculare
        Me.cmsOptiuniCalculare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCalculeazaInLei, Me.tsmiCalculeazaInEuro})
        Me.cmsOptiuniCalculare.Name = "cmsOptiuniCalculare"
        Me.cmsOptiuniCalculare.OwnerItem = Me.tsbtnOptiuniCalculare
        Me.cmsOptiuniCalculare.Size = New System.Drawing.Size(171, 48)
        'tsmiCalculeazaInLei
        Me.tsmiCalculeazaInLei.Checked = True
        Me.tsmiCalculeazaInLei.CheckOnClick = True
        Me.tsmiCalculeazaInLei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiCalculeazaInLei.Name = "tsmiCalculeazaInLei"
        Me.tsmiCalculeazaInLei.Size = New System.Drawing.Size(170, 22)
        Me.tsmiCalculeazaInLei.Text = "Calculeaza in lei"
        'tsmiCalculeazaInEuro
        Me.tsmiCalculeazaInEuro.Name = "tsmiCalculeazaInEuro"
        Me.tsmiCalculeazaInEuro.Size = New System.Drawing.Size(170, 22)
        Me.tsmiCalculeazaInEuro.Text = "Calculeaza in euro"
        'tsbtnAfiseazaSumare
        Me.tsbtnAfiseazaSumare.AutoSize = False
        Me.tsbtnAfiseazaSumare.CheckOnClick = True
        Me.tsbtnAfiseazaSumare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfiseazaSumare.Image = CType(resources.GetObject("tsbtnAfiseazaSumare.Image"), System.Drawing.Image)
        Me.tsbtnAfiseazaSumare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAfiseazaSumare.Name = "tsbtnAfiseazaSumare"
        Me.tsbtnAfiseazaSumare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfiseazaSumare.Text = "Sumare"
        'tsbtnIesire
        Me.tsbtnIesire.AutoSize = False
        Me.tsbtnIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnIesire.Image = My.Resources.Resources.General_Iesire
        Me.tsbtnIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnIesire.Text = "Iesire"
        Me.tsbtnIesire.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbtnIesire.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'cmsCantitati
        Me.cmsCantitati.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCntRealizat, Me.tsmiRenuntArticol})
        Me.cmsCantitati.Name = "ContextMenuStrip1"
        Me.cmsCantitati.Size = New System.Drawing.Size(180, 48)
        'tsmiCntRealizat
        Me.tsmiCntRealizat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRealizatDeloc, Me.tsmiRealizatRest, Me.tsmiRealizatComplet, Me.tsmiRealizatProcentual, Me.tsmiRealizatPartial})
        Me.tsmiCntRealizat.Name = "tsmiCntRealizat"
        Me.tsmiCntRealizat.Size = New System.Drawing.Size(179, 22)
        Me.tsmiCntRealizat.Text = "Cantitate Realizata"
        'tsmiRealizatDeloc
        Me.tsmiRealizatDeloc.Name = "tsmiRealizatDeloc"
        Me.tsmiRealizatDeloc.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatDeloc.Tag = "RzDB"
        Me.tsmiRealizatDeloc.Text = "Deloc"
        'tsmiRealizatRest
        Me.tsmiRealizatRest.Name = "tsmiRealizatRest"
        Me.tsmiRealizatRest.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatRest.Tag = "RzDB"
        Me.tsmiRealizatRest.Text = "Rest"
        'tsmiRealizatComplet
        Me.tsmiRealizatComplet.Name = "tsmiRealizatComplet"
        Me.tsmiRealizatComplet.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatComplet.Tag = "RzDB"
        Me.tsmiRealizatComplet.Text = "Complet"
        'tsmiRealizatProcentual
        Me.tsmiRealizatProcentual.Name = "tsmiRealizatProcentual"
        Me.tsmiRealizatProcentual.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatProcentual.Tag = "RzDB"
        Me.tsmiRealizatProcentual.Text = "Procentual"
        'tsmiRealizatPartial
        Me.tsmiRealizatPartial.Name = "tsmiRealizatPartial"
        Me.tsmiRealizatPartial.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatPartial.Tag = "RzDB"
        Me.tsmiRealizatPartial.Text = "Partial"
        'tsmiRenuntArticol
        Me.tsmiRenuntArticol.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRenuntDeloc, Me.tsmiRenuntRest, Me.tsmiRenuntComplet, Me.tsmiRenuntProcentual, Me.tsmiRenuntPartial})
        Me.tsmiRenuntArticol.Name = "tsmiRenuntArticol"
        Me.tsmiRenuntArticol.Size = New System.Drawing.Size(179, 22)
        Me.tsmiRenuntArticol.Text = "Cantitate Renuntata"
        'tsmiRenuntDeloc
        Me.tsmiRenuntDeloc.Name = "tsmiRenuntDeloc"
        Me.tsmiRenuntDeloc.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntDeloc.Tag = "RtDB"
        Me.tsmiRenuntDeloc.Text = "Deloc"
        'tsmiRenuntRest
        Me.tsmiRenuntRest.Name = "tsmiRenuntRest"
        Me.tsmiRenuntRest.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntRest.Tag = "RtDB"
        Me.tsmiRenuntRest.Text = "Rest"
        'tsmiRenuntComplet
        Me.tsmiRenuntComplet.Name = "tsmiRenuntComplet"
        Me.tsmiRenuntComplet.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntComplet.Tag = "RtDB"
        Me.tsmiRenuntComplet.Text = "Complet"
        'tsmiRenuntProcentual
        Me.tsmiRenuntProcentual.Name = "tsmiRenuntProcentual"
        Me.tsmiRenuntProcentual.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntProcentual.Tag = "RtDB"
        Me.tsmiRenuntProcentual.Text = "Procentual"
        'tsmiRenuntPartial
        Me.tsmiRenuntPartial.Name = "tsmiRenuntPartial"
        Me.tsmiRenuntPartial.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntPartial.Tag = "RtDB"
        Me.tsmiRenuntPartial.Text = "Partial"
        'trvInvestitiiDeviz
        Me.trvInvestitiiDeviz.AfiseazaPozitieConcatenat = False
        Me.trvInvestitiiDeviz.AfiseazaPozitieInParinte = False
        Me.trvInvestitiiDeviz.AfiseazaSimbol = False
        Me.trvInvestitiiDeviz.AfiseazaWBS = False
        Me.trvInvestitiiDeviz.AllowDrop = True
        Me.trvInvestitiiDeviz.AutoCheckFii = False
        Me.trvInvestitiiDeviz.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitiiDeviz.codParinteTop = CType(0, Long)
        Me.trvInvestitiiDeviz.ContextMenuStrip = Me.cmsTreeDevize
        Me.trvInvestitiiDeviz.Dock = System.Windows.Forms.DockStyle.Left
        Me.trvInvestitiiDeviz.ImageIndex = 0
        Me.trvInvestitiiDeviz.IncarcareTreeComplet = True
        Me.trvInvestitiiDeviz.Indent = 20
        Me.trvInvestitiiDeviz.ItemHeight = 25
        Me.trvInvestitiiDeviz.Location = New System.Drawing.Point(3, 3)
        Me.trvInvestitiiDeviz.Name = "trvInvestitiiDeviz"
        Me.trvInvestitiiDeviz.NiveluriAscunse = ""
        Me.trvInvestitiiDeviz.OrdonareNoduriInParinte = "Pozitie"
        Me.trvInvestitiiDeviz.PierdeSelectiaLaClick = False
        Me.trvInvestitiiDeviz.SelectedDataSourceNode = Nothing
        Me.trvInvestitiiDeviz.SelectedImageIndex = 0
        Me.trvInvestitiiDeviz.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvInvestitiiDeviz.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitiiDeviz.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitiiDeviz.SelectNodeAfterEdit = True
        Me.trvInvestitiiDeviz.SelectNodeOnMouseDown = True
        Me.trvInvestitiiDeviz.Size = New System.Drawing.Size(202, 498)
        Me.trvInvestitiiDeviz.TabIndex = 97
        'cmsTreeDevize
        Me.cmsTreeDevize.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAtasareDeviz, Me.tsmiDetasareDeviz, Me.tsmiEditareDecontDeviz, Me.EditareNCSToolStripMenuItem})
        Me.cmsTreeDevize.Name = "cmsTree"
        Me.cmsTreeDevize.Size = New System.Drawing.Size(216, 92)
        'tsmiAtasareDeviz
        Me.tsmiAtasareDeviz.Name = "tsmiAtasareDeviz"
        Me.tsmiAtasareDeviz.Size = New System.Drawing.Size(215, 22)
        Me.tsmiAtasareDeviz.Text = "Atasare deviz"
        'tsmiDetasareDeviz
        Me.tsmiDetasareDeviz.Name = "tsmiDetasareDeviz"
        Me.tsmiDetasareDeviz.Size = New System.Drawing.Size(215, 22)
        Me.tsmiDetasareDeviz.Text = "Detasare deviz"
        'tsmiEditareDecontDeviz
        Me.tsmiEditareDecontDeviz.Name = "tsmiEditareDecontDeviz"
        Me.tsmiEditareDecontDeviz.Size = New System.Drawing.Size(215, 22)
        Me.tsmiEditareDecontDeviz.Text = "Editare realizari si renuntari"
        'EditareNCSToolStripMenuItem
        Me.EditareNCSToolStripMenuItem.Name = "EditareNCSToolStripMenuItem"
        Me.EditareNCSToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.EditareNCSToolStripMenuItem.Text = "Editare NCS"
        'splInvestitiiDeviz
        Me.splInvestitiiDeviz.BackColor = System.Drawing.Color.Silver
        Me.splInvestitiiDeviz.Location = New System.Drawing.Point(205, 3)
        Me.splInvestitiiDeviz.Name = "splInvestitiiDeviz"
        Me.splInvestitiiDeviz.Size = New System.Drawing.Size(5, 498)
        Me.splInvestitiiDeviz.TabIndex = 98
        Me.splInvestitiiDeviz.TabStop = False
        'ProgressBar1
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 568)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1250, 23)
        Me.ProgressBar1.TabIndex = 100
        Me.ProgressBar1.Tag = ""
        Me.ProgressBar1.Visible = False
        'panTotaluriDeviz
        Me.panTotaluriDeviz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTotaluriDeviz.Controls.Add(Me.dgvTotaluriDeviz)
        Me.panTotaluriDeviz.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panTotaluriDeviz.Location = New System.Drawing.Point(210, 319)
        Me.panTotaluriDeviz.MinimumSize = New System.Drawing.Size(2, 85)
        Me.panTotaluriDeviz.Name = "panTotaluriDeviz"
        Me.panTotaluriDeviz.Size = New System.Drawing.Size(1029, 182)
        Me.panTotaluriDeviz.TabIndex = 101
        Me.panTotaluriDeviz.Visible = False
        'dgvTotaluriDeviz
        Me.dgvTotaluriDeviz.AfiseazaButonExport = True
        Me.dgvTotaluriDeviz.AfiseazaButonExportPermanent = False
        Me.dgvTotaluriDeviz.AllowUserToAddRows = False
        Me.dgvTotaluriDeviz.AllowUserToDeleteRows = False
        Me.dgvTotaluriDeviz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTotaluriDeviz.AutoGerenareColoane = True
        Me.dgvTotaluriDeviz.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvTotaluriDeviz.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvTotaluriDeviz.BackgroundColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotaluriDeviz.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvTotaluriDeviz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotaluriDeviz.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvTotaluriDeviz.GridColor = System.Drawing.Color.Gray
        Me.dgvTotaluriDeviz.Location = New System.Drawing.Point(8, 5)
        Me.dgvTotaluriDeviz.Name = "dgvTotaluriDeviz"
        Me.dgvTotaluriDeviz.PermiteEditareaMultipla = False
        Me.dgvTotaluriDeviz.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotaluriDeviz.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvTotaluriDeviz.RowHeadersVisible = False
        Me.dgvTotaluriDeviz.Size = New System.Drawing.Size(1010, 167)
        Me.dgvTotaluriDeviz.TabIndex = 154
        'splitterTotaluriDeviz
        Me.splitterTotaluriDeviz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.splitterTotaluriDeviz.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splitterTotaluriDeviz.Location = New System.Drawing.Point(210, 313)
        Me.splitterTotaluriDeviz.Name = "splitterTotaluriDeviz"
        Me.splitterTotaluriDeviz.Size = New System.Drawing.Size(1029, 6)
        Me.splitterTotaluriDeviz.TabIndex = 102
        Me.splitterTotaluriDeviz.TabStop = False
        Me.splitterTotaluriDeviz.Visible = False
        'cmsTotaluri
        Me.cmsTotaluri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfiseazaLinii, Me.tsmiAfiseazaColoane})
        Me.cmsTotaluri.Name = "cmsTotaluri"
        Me.cmsTotaluri.Size = New System.Drawing.Size(165, 48)
        'tsmiAfiseazaLinii
        Me.tsmiAfiseazaLinii.DropDown = Me.cmsTotaluriAfiseazaLinii
        Me.tsmiAfiseazaLinii.Name = "tsmiAfiseazaLinii"
        Me.tsmiAfiseazaLinii.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAfiseazaLinii.Tag = "Afiseaza Linii"
        Me.tsmiAfiseazaLinii.Text = "Afiseaza Linii"
        'cmsTotaluriAfiseazaLinii
        Me.cmsTotaluriAfiseazaLinii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestLiniiToolStripMenuItem})
        Me.cmsTotaluriAfiseazaLinii.Name = "cmsTotaluri"
        Me.cmsTotaluriAfiseazaLinii.OwnerItem = Me.tsmiAfiseazaLinii
        Me.cmsTotaluriAfiseazaLinii.Size = New System.Drawing.Size(116, 26)
        'TestLiniiToolStripMenuItem
        Me.TestLiniiToolStripMenuItem.Name = "TestLiniiToolStripMenuItem"
        Me.TestLiniiToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.TestLiniiToolStripMenuItem.Text = "testLinii"
        'tsmiAfiseazaColoane
        Me.tsmiAfiseazaColoane.DropDown = Me.cmsTotaluriAfiseazaColoane
        Me.tsmiAfiseazaColoane.Name = "tsmiAfiseazaColoane"
        Me.tsmiAfiseazaColoane.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAfiseazaColoane.Tag = "Afiseaza Coloane"
        Me.tsmiAfiseazaColoane.Text = "Afiseaza Coloane"
        'cmsTotaluriAfiseazaColoane
        Me.cmsTotaluriAfiseazaColoane.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestColoaneToolStripMenuItem})
        Me.cmsTotaluriAfiseazaColoane.Name = "cmsTotaluri"
        Me.cmsTotaluriAfiseazaColoane.OwnerItem = Me.tsmiAfiseazaColoane
        Me.cmsTotaluriAfiseazaColoane.Size = New System.Drawing.Size(138, 26)
        'TestColoaneToolStripMenuItem
        Me.TestColoaneToolStripMenuItem.Name = "TestColoaneToolStripMenuItem"
        Me.TestColoaneToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.TestColoaneToolStripMenuItem.Text = "testColoane"
        'cmsCapTabelCD
        Me.cmsCapTabelCD.Name = "cmsCapTabelCD"
        Me.cmsCapTabelCD.Size = New System.Drawing.Size(61, 4)
        'tcDevize
        Me.tcDevize.Controls.Add(Me.tpDevize)
        Me.tcDevize.Controls.Add(Me.tpEchipamente)
        Me.tcDevize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcDevize.Location = New System.Drawing.Point(0, 38)
        Me.tcDevize.Name = "tcDevize"
        Me.tcDevize.SelectedIndex = 0
        Me.tcDevize.Size = New System.Drawing.Size(1250, 530)
        Me.tcDevize.TabIndex = 103
        'tpDevize
        Me.tpDevize.Controls.Add(Me.dgvCorpDeviz)
        Me.tpDevize.Controls.Add(Me.splitterTotaluriDeviz)
        Me.tpDevize.Controls.Add(Me.panTotaluriDeviz)
        Me.tpDevize.Controls.Add(Me.splInvestitiiDeviz)
        Me.tpDevize.Controls.Add(Me.trvInvestitiiDeviz)
        Me.tpDevize.Location = New System.Drawing.Point(4, 22)
        Me.tpDevize.Name = "tpDevize"
        Me.tpDevize.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDevize.Size = New System.Drawing.Size(1242, 504)
        Me.tpDevize.TabIndex = 0
        Me.tpDevize.Text = "Devize"
        Me.tpDevize.UseVisualStyleBackColor = True
        'dgvCorpDeviz
        Me.dgvCorpDeviz.AfiseazaButonExport = True
        Me.dgvCorpDeviz.AfiseazaButonExportPermanent = False
        Me.dgvCorpDeviz.AllowUserToAddRows = False
        Me.dgvCorpDeviz.AllowUserToDeleteRows = False
        Me.dgvCorpDeviz.AutoGerenareColoane = False
        Me.dgvCorpDeviz.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvCorpDeviz.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dgvCorpDeviz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvCorpDeviz.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCorpDeviz.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvCorpDeviz.ColumnHeadersHeight = 50
        Me.dgvCorpDeviz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvCD_col_XPNDB, Me.dgvCD_col_PozitieRaport, Me.dgvCD_col_Simbol, Me.dgvCD_col_DenumireAlternativa, Me.dgvCD_col_UM, Me.dgvCD_col_Ofertat, Me.dgvCD_col_RtAntDB, Me.dgvCD_col_RtDB, Me.dgvCD_col_RzAntDB, Me.dgvCD_col_RzDB, Me.dgvCD_col_Rest, Me.dgvCD_col_Adaugat})
        Me.dgvCorpDeviz.ContextMenuStrip = Me.cmsCantitati
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCorpDeviz.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvCorpDeviz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCorpDeviz.GridColor = System.Drawing.Color.Gray
        Me.dgvCorpDeviz.Location = New System.Drawing.Point(210, 3)
        Me.dgvCorpDeviz.Name = "dgvCorpDeviz"
        Me.dgvCorpDeviz.PermiteEditareaMultipla = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCorpDeviz.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvCorpDeviz.RowTemplate.Height = 30
        Me.dgvCorpDeviz.Size = New System.Drawing.Size(1029, 310)
        Me.dgvCorpDeviz.TabIndex = 99
        'dgvCD_col_XPNDB
        Me.dgvCD_col_XPNDB.DataPropertyName = "XPNDB"
        Me.dgvCD_col_XPNDB.Frozen = True
        Me.dgvCD_col_XPNDB.HeaderText = ""
        Me.dgvCD_col_XPNDB.Name = "dgvCD_col_XPNDB"
        Me.dgvCD_col_XPNDB.ReadOnly = True
        Me.dgvCD_col_XPNDB.Width = 18
        'dgvCD_col_PozitieRaport
        Me.dgvCD_col_PozitieRaport.DataPropertyName = "Pozitie"
        Me.dgvCD_col_PozitieRaport.Frozen = True
        Me.dgvCD_col_PozitieRaport.HeaderText = "Pozitie Raport"
        Me.dgvCD_col_PozitieRaport.Name = "dgvCD_col_PozitieRaport"
        Me.dgvCD_col_PozitieRaport.ReadOnly = True
        Me.dgvCD_col_PozitieRaport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PozitieRaport.ToolTipText = "Pozitie Raport"
        Me.dgvCD_col_PozitieRaport.Width = 50
        'dgvCD_col_Simbol
        Me.dgvCD_col_Simbol.DataPropertyName = "Simbol"
        Me.dgvCD_col_Simbol.HeaderText = "Simbol"
        Me.dgvCD_col_Simbol.Name = "dgvCD_col_Simbol"
        Me.dgvCD_col_Simbol.ReadOnly = True
        Me.dgvCD_col_Simbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Simbol.ToolTipText = "Simbol"
        Me.dgvCD_col_Simbol.Width = 60
        'dgvCD_col_DenumireAlternativa
        Me.dgvCD_col_DenumireAlternativa.DataPropertyName = "DenumireAlternativa"
        Me.dgvCD_col_DenumireAlternativa.HeaderText = "Denumire"
        Me.dgvCD_col_DenumireAlternativa.Name = "dgvCD_col_DenumireAlternativa"
        Me.dgvCD_col_DenumireAlternativa.ReadOnly = True
        Me.dgvCD_col_DenumireAlternativa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_DenumireAlternativa.ToolTipText = "Denumire"
        Me.dgvCD_col_DenumireAlternativa.Width = 250
        'dgvCD_col_UM
        Me.dgvCD_col_UM.DataPropertyName = "UM"
        Me.dgvCD_col_UM.HeaderText = "UM"
        Me.dgvCD_col_UM.Name = "dgvCD_col_UM"
        Me.dgvCD_col_UM.ReadOnly = True
        Me.dgvCD_col_UM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_UM.ToolTipText = "UM"
        Me.dgvCD_col_UM.Width = 50
        'dgvCD_col_Ofertat
        Me.dgvCD_col_Ofertat.DataPropertyName = "TotalOfertat"
        Me.dgvCD_col_Ofertat.HeaderText = "Ofertat"
        Me.dgvCD_col_Ofertat.Name = "dgvCD_col_Ofertat"
        Me.dgvCD_col_Ofertat.ReadOnly = True
        Me.dgvCD_col_Ofertat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Ofertat.ToolTipText = "Ofertat"
        Me.dgvCD_col_Ofertat.Width = 75
        'dgvCD_col_RtAntDB
        Me.dgvCD_col_RtAntDB.DataPropertyName = "RtAntDB"
        Me.dgvCD_col_RtAntDB.HeaderText = "Renuntat Anterior"
        Me.dgvCD_col_RtAntDB.Name = "dgvCD_col_RtAntDB"
        Me.dgvCD_col_RtAntDB.ReadOnly = True
        Me.dgvCD_col_RtAntDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RtAntDB.ToolTipText = "Renuntat Anterior"
        Me.dgvCD_col_RtAntDB.Width = 75
        'dgvCD_col_RtDB
        Me.dgvCD_col_RtDB.DataPropertyName = "RtDB"
        Me.dgvCD_col_RtDB.HeaderText = "Renuntat"
        Me.dgvCD_col_RtDB.Name = "dgvCD_col_RtDB"
        Me.dgvCD_col_RtDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RtDB.ToolTipText = "Renuntat"
        Me.dgvCD_col_RtDB.Width = 75
        'dgvCD_col_RzAntDB
        Me.dgvCD_col_RzAntDB.DataPropertyName = "RzAntDB"
        Me.dgvCD_col_RzAntDB.HeaderText = "Realizat Anterior"
        Me.dgvCD_col_RzAntDB.Name = "dgvCD_col_RzAntDB"
        Me.dgvCD_col_RzAntDB.ReadOnly = True
        Me.dgvCD_col_RzAntDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RzAntDB.ToolTipText = "Realizat Anterior"
        Me.dgvCD_col_RzAntDB.Width = 75
        'dgvCD_col_RzDB
        Me.dgvCD_col_RzDB.DataPropertyName = "RzDB"
        Me.dgvCD_col_RzDB.HeaderText = "Realizat"
        Me.dgvCD_col_RzDB.Name = "dgvCD_col_RzDB"
        Me.dgvCD_col_RzDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RzDB.ToolTipText = "Realizat"
        Me.dgvCD_col_RzDB.Width = 75
        'dgvCD_col_Rest
        Me.dgvCD_col_Rest.DataPropertyName = "Rest"
        Me.dgvCD_col_Rest.HeaderText = "Rest"
        Me.dgvCD_col_Rest.Name = "dgvCD_col_Rest"
        Me.dgvCD_col_Rest.ReadOnly = True
        Me.dgvCD_col_Rest.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Rest.ToolTipText = "Rest"
        Me.dgvCD_col_Rest.Width = 75
        'dgvCD_col_Adaugat
        Me.dgvCD_col_Adaugat.DataPropertyName = "TotalAdaugat"
        Me.dgvCD_col_Adaugat.HeaderText = "Suplimentat"
        Me.dgvCD_col_Adaugat.Name = "dgvCD_col_Adaugat"
        Me.dgvCD_col_Adaugat.ReadOnly = True
        'tpEchipamente
        Me.tpEchipamente.Controls.Add(Me.dgvEchipamenteAtasate)
        Me.tpEchipamente.Controls.Add(Me.pnlSumare)
        Me.tpEchipamente.Controls.Add(Me.Splitter1)
        Me.tpEchipamente.Controls.Add(Me.trvInvestitiiEchip)
        Me.tpEchipamente.Location = New System.Drawing.Point(4, 22)
        Me.tpEchipamente.Name = "tpEchipamente"
        Me.tpEchipamente.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEchipamente.Size = New System.Drawing.Size(1242, 504)
        Me.tpEchipamente.TabIndex = 1
        Me.tpEchipamente.Text = "Echipamente"
        Me.tpEchipamente.UseVisualStyleBackColor = True
        'dgvEchipamenteAtasate
        Me.dgvEchipamenteAtasate.AfiseazaButonExport = True
        Me.dgvEchipamenteAtasate.AfiseazaButonExportPermanent = False
        Me.dgvEchipamenteAtasate.AllowUserToAddRows = False
        Me.dgvEchipamenteAtasate.AllowUserToDeleteRows = False
        Me.dgvEchipamenteAtasate.AutoGerenareColoane = False
        Me.dgvEchipamenteAtasate.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvEchipamenteAtasate.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvEchipamenteAtasate.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEchipamenteAtasate.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvEchipamenteAtasate.ColumnHeadersHeight = 46
        Me.dgvEchipamenteAtasate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_Pozitie, Me.dgvtbc_Denumire, Me.dgvtbc_UM, Me.dgvtbc_Ofertat, Me.dgvtbc_RenuntatAnterior, Me.dgvtbc_Renuntat, Me.dgvtbc_RealizatAnterior, Me.dgvtbc_Realizat, Me.dgvtbc_Rest, Me.dgvtbc_Adaugat})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEchipamenteAtasate.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvEchipamenteAtasate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvEchipamenteAtasate.GridColor = System.Drawing.Color.Silver
        Me.dgvEchipamenteAtasate.Location = New System.Drawing.Point(211, 3)
        Me.dgvEchipamenteAtasate.Name = "dgvEchipamenteAtasate"
        Me.dgvEchipamenteAtasate.PermiteEditareaMultipla = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEchipamenteAtasate.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvEchipamenteAtasate.RowTemplate.Height = 30
        Me.dgvEchipamenteAtasate.Size = New System.Drawing.Size(1028, 416)
        Me.dgvEchipamenteAtasate.TabIndex = 99
        'dgvtbc_Pozitie
        Me.dgvtbc_Pozitie.DataPropertyName = "Pozitie"
        Me.dgvtbc_Pozitie.HeaderText = "Poz."
        Me.dgvtbc_Pozitie.Name = "dgvtbc_Pozitie"
        Me.dgvtbc_Pozitie.ReadOnly = True
        Me.dgvtbc_Pozitie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Pozitie.Width = 30
        'dgvtbc_Denumire
        Me.dgvtbc_Denumire.DataPropertyName = "Denumire"
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_Denumire.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvtbc_Denumire.HeaderText = "Denumire"
        Me.dgvtbc_Denumire.Name = "dgvtbc_Denumire"
        Me.dgvtbc_Denumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Denumire.Width = 250
        'dgvtbc_UM
        Me.dgvtbc_UM.DataPropertyName = "UM"
        Me.dgvtbc_UM.HeaderText = "UM"
        Me.dgvtbc_UM.Name = "dgvtbc_UM"
        Me.dgvtbc_UM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_UM.Width = 60
        'dgvtbc_Ofertat
        Me.dgvtbc_Ofertat.DataPropertyName = "Ofertat"
        Me.dgvtbc_Ofertat.HeaderText = "Ofertat"
        Me.dgvtbc_Ofertat.Name = "dgvtbc_Ofertat"
        Me.dgvtbc_Ofertat.ReadOnly = True
        'dgvtbc_RenuntatAnterior
        Me.dgvtbc_RenuntatAnterior.DataPropertyName = "RenuntatAnterior"
        Me.dgvtbc_RenuntatAnterior.HeaderText = "Renuntat Anterior"
        Me.dgvtbc_RenuntatAnterior.Name = "dgvtbc_RenuntatAnterior"
        Me.dgvtbc_RenuntatAnterior.ReadOnly = True
        Me.dgvtbc_RenuntatAnterior.Width = 50
        'dgvtbc_Renuntat
        Me.dgvtbc_Renuntat.DataPropertyName = "Renuntat"
        Me.dgvtbc_Renuntat.HeaderText = "Renuntat"
        Me.dgvtbc_Renuntat.Name = "dgvtbc_Renuntat"
        Me.dgvtbc_Renuntat.Width = 50
        'dgvtbc_RealizatAnterior
        Me.dgvtbc_RealizatAnterior.DataPropertyName = "RealizatAnterior"
        Me.dgvtbc_RealizatAnterior.HeaderText = "Realizat Anterior"
        Me.dgvtbc_RealizatAnterior.Name = "dgvtbc_RealizatAnterior"
        Me.dgvtbc_RealizatAnterior.ReadOnly = True
        Me.dgvtbc_RealizatAnterior.Width = 50
        'dgvtbc_Realizat
        Me.dgvtbc_Realizat.DataPropertyName = "Realizat"
        Me.dgvtbc_Realizat.HeaderText = "Realizat"
        Me.dgvtbc_Realizat.Name = "dgvtbc_Realizat"
        Me.dgvtbc_Realizat.Width = 50
        'dgvtbc_Rest
        Me.dgvtbc_Rest.DataPropertyName = "Rest"
        Me.dgvtbc_Rest.HeaderText = "Rest de realizat"
        Me.dgvtbc_Rest.Name = "dgvtbc_Rest"
        Me.dgvtbc_Rest.ReadOnly = True
        Me.dgvtbc_Rest.Width = 50
        'dgvtbc_Adaugat
        Me.dgvtbc_Adaugat.DataPropertyName = "Adaugat"
        Me.dgvtbc_Adaugat.HeaderText = "Suplimentat"
        Me.dgvtbc_Adaugat.Name = "dgvtbc_Adaugat"
        Me.dgvtbc_Adaugat.Width = 50
        'pnlSumare
        Me.pnlSumare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSumare.Controls.Add(Me.txtCursEuro)
        Me.pnlSumare.Controls.Add(Me.lblCursEuro)
        Me.pnlSumare.Controls.Add(Me.Label2)
        Me.pnlSumare.Controls.Add(Me.Label1)
        Me.pnlSumare.Controls.Add(Me.lblTransportLei)
        Me.pnlSumare.Controls.Add(Me.txtValoareEuro)
        Me.pnlSumare.Controls.Add(Me.txtTransportLei)
        Me.pnlSumare.Controls.Add(Me.txtPieseEuro)
        Me.pnlSumare.Controls.Add(Me.txtPretEuro)
        Me.pnlSumare.Controls.Add(Me.lblPieseLei)
        Me.pnlSumare.Controls.Add(Me.txtPieseLei)
        Me.pnlSumare.Controls.Add(Me.txtTransportEuro)
        Me.pnlSumare.Controls.Add(Me.txtPretLei)
        Me.pnlSumare.Controls.Add(Me.lblTotalLei)
        Me.pnlSumare.Controls.Add(Me.txtValoareLei)
        Me.pnlSumare.Controls.Add(Me.lblValoareLei)
        Me.pnlSumare.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSumare.Location = New System.Drawing.Point(211, 419)
        Me.pnlSumare.Name = "pnlSumare"
        Me.pnlSumare.Size = New System.Drawing.Size(1028, 82)
        Me.pnlSumare.TabIndex = 101
        'txtCursEuro
        Me.txtCursEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtCursEuro.BackColor = System.Drawing.Color.White
        Me.txtCursEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCursEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCursEuro.Location = New System.Drawing.Point(739, 42)
        Me.txtCursEuro.Name = "txtCursEuro"
        Me.txtCursEuro.NumberFormat = "#,##0.00"
        Me.txtCursEuro.ReadOnly = True
        Me.txtCursEuro.Size = New System.Drawing.Size(81, 20)
        Me.txtCursEuro.TabIndex = 59
        Me.txtCursEuro.TabStop = False
        Me.txtCursEuro.Text = "0,00"
        Me.txtCursEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCursEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'lblCursEuro
        Me.lblCursEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCursEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCursEuro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCursEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCursEuro.ForeColor = System.Drawing.Color.Black
        Me.lblCursEuro.Location = New System.Drawing.Point(739, 23)
        Me.lblCursEuro.Name = "lblCursEuro"
        Me.lblCursEuro.Size = New System.Drawing.Size(81, 20)
        Me.lblCursEuro.TabIndex = 58
        Me.lblCursEuro.Text = "Curs euro"
        Me.lblCursEuro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(201, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "euro"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label1
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(201, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "lei"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblTransportLei
        Me.lblTransportLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTransportLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransportLei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTransportLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransportLei.ForeColor = System.Drawing.Color.Black
        Me.lblTransportLei.Location = New System.Drawing.Point(490, 12)
        Me.lblTransportLei.Name = "lblTransportLei"
        Me.lblTransportLei.Size = New System.Drawing.Size(116, 20)
        Me.lblTransportLei.TabIndex = 45
        Me.lblTransportLei.Text = "Transport"
        Me.lblTransportLei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'txtValoareEuro
        Me.txtValoareEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtValoareEuro.BackColor = System.Drawing.Color.White
        Me.txtValoareEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareEuro.Location = New System.Drawing.Point(246, 50)
        Me.txtValoareEuro.Name = "txtValoareEuro"
        Me.txtValoareEuro.NumberFormat = "#,##0.00"
        Me.txtValoareEuro.ReadOnly = True
        Me.txtValoareEuro.Size = New System.Drawing.Size(116, 20)
        Me.txtValoareEuro.TabIndex = 52
        Me.txtValoareEuro.TabStop = False
        Me.txtValoareEuro.Text = "0,00"
        Me.txtValoareEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'txtTransportLei
        Me.txtTransportLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTransportLei.BackColor = System.Drawing.Color.White
        Me.txtTransportLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransportLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportLei.Location = New System.Drawing.Point(490, 31)
        Me.txtTransportLei.Name = "txtTransportLei"
        Me.txtTransportLei.NumberFormat = "#,##0.00"
        Me.txtTransportLei.ReadOnly = True
        Me.txtTransportLei.Size = New System.Drawing.Size(116, 20)
        Me.txtTransportLei.TabIndex = 46
        Me.txtTransportLei.TabStop = False
        Me.txtTransportLei.Text = "0,00"
        Me.txtTransportLei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTransportLei.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'txtPieseEuro
        Me.txtPieseEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPieseEuro.BackColor = System.Drawing.Color.White
        Me.txtPieseEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPieseEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPieseEuro.Location = New System.Drawing.Point(368, 50)
        Me.txtPieseEuro.Name = "txtPieseEuro"
        Me.txtPieseEuro.NumberFormat = "#,##0.00"
        Me.txtPieseEuro.ReadOnly = True
        Me.txtPieseEuro.Size = New System.Drawing.Size(116, 20)
        Me.txtPieseEuro.TabIndex = 37
        Me.txtPieseEuro.TabStop = False
        Me.txtPieseEuro.Text = "0,00"
        Me.txtPieseEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPieseEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'txtPretEuro
        Me.txtPretEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPretEuro.BackColor = System.Drawing.Color.White
        Me.txtPretEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretEuro.Location = New System.Drawing.Point(616, 50)
        Me.txtPretEuro.Name = "txtPretEuro"
        Me.txtPretEuro.NumberFormat = "#,##0.00"
        Me.txtPretEuro.ReadOnly = True
        Me.txtPretEuro.Size = New System.Drawing.Size(116, 20)
        Me.txtPretEuro.TabIndex = 36
        Me.txtPretEuro.TabStop = False
        Me.txtPretEuro.Text = "0,00"
        Me.txtPretEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'lblPieseLei
        Me.lblPieseLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPieseLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPieseLei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPieseLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPieseLei.ForeColor = System.Drawing.Color.Black
        Me.lblPieseLei.Location = New System.Drawing.Point(368, 12)
        Me.lblPieseLei.Name = "lblPieseLei"
        Me.lblPieseLei.Size = New System.Drawing.Size(116, 20)
        Me.lblPieseLei.TabIndex = 41
        Me.lblPieseLei.Text = "Piese"
        Me.lblPieseLei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'txtPieseLei
        Me.txtPieseLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPieseLei.BackColor = System.Drawing.Color.White
        Me.txtPieseLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPieseLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPieseLei.Location = New System.Drawing.Point(368, 31)
        Me.txtPieseLei.Name = "txtPieseLei"
        Me.txtPieseLei.NumberFormat = "#,##0.00"
        Me.txtPieseLei.ReadOnly = True
        Me.txtPieseLei.Size = New System.Drawing.Size(116, 20)
        Me.txtPieseLei.TabIndex = 42
        Me.txtPieseLei.TabStop = False
        Me.txtPieseLei.Text = "0,00"
        Me.txtPieseLei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPieseLei.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'txtTransportEuro
        Me.txtTransportEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTransportEuro.BackColor = System.Drawing.Color.White
        Me.txtTransportEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransportEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportEuro.Location = New System.Drawing.Point(490, 50)
        Me.txtTransportEuro.Name = "txtTransportEuro"
        Me.txtTransportEuro.NumberFormat = "#,##0.00"
        Me.txtTransportEuro.ReadOnly = True
        Me.txtTransportEuro.Size = New System.Drawing.Size(116, 20)
        Me.txtTransportEuro.TabIndex = 38
        Me.txtTransportEuro.TabStop = False
        Me.txtTransportEuro.Text = "0,00"
        Me.txtTransportEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTransportEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'txtPretLei
        Me.txtPretLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPretLei.BackColor = System.Drawing.Color.White
        Me.txtPretLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretLei.Location = New System.Drawing.Point(616, 31)
        Me.txtPretLei.Name = "txtPretLei"
        Me.txtPretLei.NumberFormat = "#,##0.00"
        Me.txtPretLei.ReadOnly = True
        Me.txtPretLei.Size = New System.Drawing.Size(116, 20)
        Me.txtPretLei.TabIndex = 40
        Me.txtPretLei.TabStop = False
        Me.txtPretLei.Text = "0,00"
        Me.txtPretLei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretLei.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'lblTotalLei
        Me.lblTotalLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTotalLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalLei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotalLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalLei.ForeColor = System.Drawing.Color.Black
        Me.lblTotalLei.Location = New System.Drawing.Point(616, 12)
        Me.lblTotalLei.Name = "lblTotalLei"
        Me.lblTotalLei.Size = New System.Drawing.Size(116, 20)
        Me.lblTotalLei.TabIndex = 39
        Me.lblTotalLei.Text = "Total"
        Me.lblTotalLei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'txtValoareLei
        Me.txtValoareLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtValoareLei.BackColor = System.Drawing.Color.White
        Me.txtValoareLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareLei.Location = New System.Drawing.Point(246, 31)
        Me.txtValoareLei.Name = "txtValoareLei"
        Me.txtValoareLei.NumberFormat = "#,##0.00"
        Me.txtValoareLei.ReadOnly = True
        Me.txtValoareLei.Size = New System.Drawing.Size(116, 20)
        Me.txtValoareLei.TabIndex = 50
        Me.txtValoareLei.TabStop = False
        Me.txtValoareLei.Text = "0,00"
        Me.txtValoareLei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareLei.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        'lblValoareLei
        Me.lblValoareLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblValoareLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareLei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblValoareLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValoareLei.ForeColor = System.Drawing.Color.Black
        Me.lblValoareLei.Location = New System.Drawing.Point(246, 12)
        Me.lblValoareLei.Name = "lblValoareLei"
        Me.lblValoareLei.Size = New System.Drawing.Size(116, 20)
        Me.lblValoareLei.TabIndex = 49
        Me.lblValoareLei.Text = "Valoare"
        Me.lblValoareLei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Splitter1
        Me.Splitter1.Location = New System.Drawing.Point(205, 3)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(6, 498)
        Me.Splitter1.TabIndex = 100
        Me.Splitter1.TabStop = False
        'trvInvestitiiEchip
        Me.trvInvestitiiEchip.AfiseazaPozitieConcatenat = False
        Me.trvInvestitiiEchip.AfiseazaPozitieInParinte = False
        Me.trvInvestitiiEchip.AfiseazaSimbol = False
        Me.trvInvestitiiEchip.AfiseazaWBS = False
        Me.trvInvestitiiEchip.AllowDrop = True
        Me.trvInvestitiiEchip.AutoCheckFii = False
        Me.trvInvestitiiEchip.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitiiEchip.codParinteTop = CType(0, Long)
        Me.trvInvestitiiEchip.ContextMenuStrip = Me.cmsTreeEchipamente
        Me.trvInvestitiiEchip.Dock = System.Windows.Forms.DockStyle.Left
        Me.trvInvestitiiEchip.ImageIndex = 0
        Me.trvInvestitiiEchip.IncarcareTreeComplet = True
        Me.trvInvestitiiEchip.Indent = 20
        Me.trvInvestitiiEchip.ItemHeight = 25
        Me.trvInvestitiiEchip.Location = New System.Drawing.Point(3, 3)
        Me.trvInvestitiiEchip.Name = "trvInvestitiiEchip"
        Me.trvInvestitiiEchip.NiveluriAscunse = ""
        Me.trvInvestitiiEchip.OrdonareNoduriInParinte = "Pozitie"
        Me.trvInvestitiiEchip.PierdeSelectiaLaClick = False
        Me.trvInvestitiiEchip.SelectedDataSourceNode = Nothing
        Me.trvInvestitiiEchip.SelectedImageIndex = 0
        Me.trvInvestitiiEchip.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvInvestitiiEchip.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitiiEchip.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitiiEchip.SelectNodeAfterEdit = True
        Me.trvInvestitiiEchip.SelectNodeOnMouseDown = True
        Me.trvInvestitiiEchip.Size = New System.Drawing.Size(202, 498)
        Me.trvInvestitiiEchip.TabIndex = 98
        'cmsTreeEchipamente
        Me.cmsTreeEchipamente.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAtasareListaEchipamente, Me.tsmiDetasareListaEchipamente, Me.tsmiEditareDecontListaEchipamente})
        Me.cmsTreeEchipamente.Name = "cmsTree"
        Me.cmsTreeEchipamente.Size = New System.Drawing.Size(216, 70)
        'tsmiAtasareListaEchipamente
        Me.tsmiAtasareListaEchipamente.Name = "tsmiAtasareListaEchipamente"
        Me.tsmiAtasareListaEchipamente.Size = New System.Drawing.Size(215, 22)
        Me.tsmiAtasareListaEchipamente.Text = "Atasare lista echipamente"
        'tsmiDetasareListaEchipamente
        Me.tsmiDetasareListaEchipamente.Name = "tsmiDetasareListaEchipamente"
        Me.tsmiDetasareListaEchipamente.Size = New System.Drawing.Size(215, 22)
        Me.tsmiDetasareListaEchipamente.Text = "Detasare lista echipamente"
        'tsmiEditareDecontListaEchipamente
        Me.tsmiEditareDecontListaEchipamente.Name = "tsmiEditareDecontListaEchipamente"
        Me.tsmiEditareDecontListaEchipamente.Size = New System.Drawing.Size(215, 22)
        Me.tsmiEditareDecontListaEchipamente.Text = "Editare decont"
        'cmsCapTabelEchip
        Me.cmsCapTabelEchip.Name = "cmsCapTabelCD"
        Me.cmsCapTabelEchip.Size = New System.Drawing.Size(61, 4)
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Pozitie"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Poz."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 30
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Denumire"
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 250
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn3.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 60
        'DataGridViewTextBoxColumn4
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Ofertat"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ofertat"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        'DataGridViewTextBoxColumn5
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "RenuntatAnterior"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Renuntat Anterior"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        'DataGridViewTextBoxColumn6
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Renuntat"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Renuntat"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        'DataGridViewTextBoxColumn7
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "RealizatAnterior"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Realizat Anterior"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        'DataGridViewTextBoxColumn8
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Realizat"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Realizat"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 50
        'DataGridViewTextBoxColumn9
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Rest"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rest de realizat"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 50
        'DataGridViewTextBoxColumn10
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Adaugat"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Suplimentat"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        'frmSituatiiPlata
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1250, 591)
        Me.Controls.Add(Me.tcDevize)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.tsSituatiePlata)
        Me.Name = "frmSituatiiPlata"
        Me.ShowIcon = False
        Me.tsSituatiePlata.ResumeLayout(False)
        Me.tsSituatiePlata.PerformLayout()
        Me.cmsOptiuniCalculare.ResumeLayout(False)
        Me.cmsCantitati.ResumeLayout(False)
        Me.cmsTreeDevize.ResumeLayout(False)
        CType(Me.dvwCorpDecont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTotaluriDeviz.ResumeLayout(False)
        CType(Me.dgvTotaluriDeviz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTotaluri.ResumeLayout(False)
        Me.cmsTotaluriAfiseazaLinii.ResumeLayout(False)
        Me.cmsTotaluriAfiseazaColoane.ResumeLayout(False)
        CType(Me.dvwTotaluri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcDevize.ResumeLayout(False)
        Me.tpDevize.ResumeLayout(False)
        CType(Me.dgvCorpDeviz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEchipamente.ResumeLayout(False)
        CType(Me.dgvEchipamenteAtasate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSumare.ResumeLayout(False)
        Me.pnlSumare.PerformLayout()
        Me.cmsTreeEchipamente.ResumeLayout(False)
        CType(Me.dvwEchipamenteDecont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
