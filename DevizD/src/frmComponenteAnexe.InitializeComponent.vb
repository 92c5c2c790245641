Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

#Region "Methods"

#Region "Initializare componente"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComponenteAnexe))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmsTree = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificareTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergereTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGolire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPasteTree = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificareGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergereGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPrevizualizare = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPasteGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.DataSourceTreeView1 = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.DataGridViewExport1 = New GarneTo.Utilitare.DataGridViewExport
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnAdaugare = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpUM = New GarneTo.Utilitare.TabPageFilled
        Me.scUM = New System.Windows.Forms.SplitContainer
        Me.trvUM = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvUM = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolCodUm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolSimbolUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDenumireUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpIndiciRecapitulatie = New GarneTo.Utilitare.TabPageFilled
        Me.scIndiciRecapitulatie = New System.Windows.Forms.SplitContainer
        Me.trvIndiciRecapitulatie = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvIndiciRecapitulatie = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolCodIndiceRecapitulatie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDenumireIndiceRecapitulatie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolValoareIndiceRecapitulatie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolAplicatMaterial = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolAplicatManopera = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolAplicatUtilaj = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolAplicatTransport = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolAplicatGreutateMateriale = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolAplicatOreManopera = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tpParteneri = New GarneTo.Utilitare.TabPageFilled
        Me.scParteneri = New System.Windows.Forms.SplitContainer
        Me.trvParteneri = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvParteneri = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolcodPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDenumirePartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolAdresaPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolAtributePartener = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgcolBancaPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolCNPContactPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolCodFiscalPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolCodPostalPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolContPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolContactPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolEmailPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolFaxPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolLocalitatePartener = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgcolMobilPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolRegComPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolTelefonPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpFiseTehnice = New GarneTo.Utilitare.TabPageFilled
        Me.scFiseTehnice = New System.Windows.Forms.SplitContainer
        Me.trvFiseTehnice = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvFiseTehnice = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolcodFisaTehnica = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolcodColectieFisa = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgcolDenumireFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolAlteFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolAltePrFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolConditiiGFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolConditiiGPrFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolConditiiSFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolConditiiSPrFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolParametriiFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolParametriiPrFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolSpecificatiiFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolSpecificatiiPrFisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpDocumenteExterne = New GarneTo.Utilitare.TabPageFilled
        Me.scDocumenteExterne = New System.Windows.Forms.SplitContainer
        Me.trvDocumenteExterne = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvDocumenteExterne = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolcodDocument = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolcodColectieDocument = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgcolTitluDocument = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolCaleDocument = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpCategMijlTr = New GarneTo.Utilitare.TabPageFilled
        Me.scCategMijlTr = New System.Windows.Forms.SplitContainer
        Me.trvCategMijlTr = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvCategMijlTr = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolcodTipAuto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDenumireAuto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpNoteSubsol = New GarneTo.Utilitare.TabPageFilled
        Me.scNoteSubsol = New System.Windows.Forms.SplitContainer
        Me.trvNoteSubsol = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.scGridNoteSubsol = New System.Windows.Forms.SplitContainer
        Me.dgvNoteSubsol = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolcodNota = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolcodColectieNota = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgcolDenumireNota = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDetaliiNota = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rtbNota = New frmComponenteAnexe.NoteRichTextBox
        Me.tpCheiCautare = New GarneTo.Utilitare.TabPageFilled
        Me.scCheiCautare = New System.Windows.Forms.SplitContainer
        Me.trvCheiCautare = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvCheiCautare = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolCheieCautare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolTabelaCautare = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.tpCriteriiFiltrare = New GarneTo.Utilitare.TabPageFilled
        Me.spCriteriiFiltrare = New System.Windows.Forms.SplitContainer
        Me.trvCriteriiFiltrare = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvCriteriiFiltrare = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolNumeCheieFiltrare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolNumeFiltrare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpParametrii = New GarneTo.Utilitare.TabPageFilled
        Me.scParametrii = New System.Windows.Forms.SplitContainer
        Me.trvParametrii = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.dgvParametrii = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolSimbolParametrii = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDenumireParametrii = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolUMParametrii = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolFormulaParametrii = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpRapoarte = New GarneTo.Utilitare.TabPageFilled
        Me.dgvRapoarte = New GarneTo.Utilitare.DataGridViewExport
        Me.tsbCautare = New System.Windows.Forms.ToolStrip
        Me.cmbOptiuni = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.txtCauta = New System.Windows.Forms.ToolStripTextBox
        Me.btnCautare = New System.Windows.Forms.ToolStripButton
        Me.dgcolDenumireRapoarte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDescriereRapoarte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsTree.SuspendLayout()
        Me.cmsGrid.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridViewExport1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpUM.SuspendLayout()
        Me.scUM.Panel1.SuspendLayout()
        Me.scUM.Panel2.SuspendLayout()
        Me.scUM.SuspendLayout()
        CType(Me.dgvUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpIndiciRecapitulatie.SuspendLayout()
        Me.scIndiciRecapitulatie.Panel1.SuspendLayout()
        Me.scIndiciRecapitulatie.Panel2.SuspendLayout()
        Me.scIndiciRecapitulatie.SuspendLayout()
        CType(Me.dgvIndiciRecapitulatie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpParteneri.SuspendLayout()
        Me.scParteneri.Panel1.SuspendLayout()
        Me.scParteneri.Panel2.SuspendLayout()
        Me.scParteneri.SuspendLayout()
        CType(Me.dgvParteneri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFiseTehnice.SuspendLayout()
        Me.scFiseTehnice.Panel1.SuspendLayout()
        Me.scFiseTehnice.Panel2.SuspendLayout()
        Me.scFiseTehnice.SuspendLayout()
        CType(Me.dgvFiseTehnice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDocumenteExterne.SuspendLayout()
        Me.scDocumenteExterne.Panel1.SuspendLayout()
        Me.scDocumenteExterne.Panel2.SuspendLayout()
        Me.scDocumenteExterne.SuspendLayout()
        CType(Me.dgvDocumenteExterne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCategMijlTr.SuspendLayout()
        Me.scCategMijlTr.Panel1.SuspendLayout()
        Me.scCategMijlTr.Panel2.SuspendLayout()
        Me.scCategMijlTr.SuspendLayout()
        CType(Me.dgvCategMijlTr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpNoteSubsol.SuspendLayout()
        Me.scNoteSubsol.Panel1.SuspendLayout()
        Me.scNoteSubsol.Panel2.SuspendLayout()
        Me.scNoteSubsol.SuspendLayout()
        Me.scGridNoteSubsol.Panel1.SuspendLayout()
        Me.scGridNoteSubsol.Panel2.SuspendLayout()
        Me.scGridNoteSubsol.SuspendLayout()
        CType(Me.dgvNoteSubsol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCheiCautare.SuspendLayout()
        Me.scCheiCautare.Panel1.SuspendLayout()
        Me.scCheiCautare.Panel2.SuspendLayout()
        Me.scCheiCautare.SuspendLayout()
        CType(Me.dgvCheiCautare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCriteriiFiltrare.SuspendLayout()
        Me.spCriteriiFiltrare.Panel1.SuspendLayout()
        Me.spCriteriiFiltrare.Panel2.SuspendLayout()
        Me.spCriteriiFiltrare.SuspendLayout()
        CType(Me.dgvCriteriiFiltrare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpParametrii.SuspendLayout()
        Me.scParametrii.Panel1.SuspendLayout()
        Me.scParametrii.Panel2.SuspendLayout()
        Me.scParametrii.SuspendLayout()
        CType(Me.dgvParametrii, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRapoarte.SuspendLayout()
        CType(Me.dgvRapoarte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsbCautare.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsTree
        '
        Me.cmsTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareTree, Me.tsmiModificareTree, Me.tsmiStergereTree, Me.tsmiGolire, Me.tsmiPasteTree})
        Me.cmsTree.Name = "cmsTree"
        Me.cmsTree.Size = New System.Drawing.Size(158, 114)
        '
        'tsmiAdaugareTree
        '
        Me.tsmiAdaugareTree.Name = "tsmiAdaugareTree"
        Me.tsmiAdaugareTree.Size = New System.Drawing.Size(157, 22)
        Me.tsmiAdaugareTree.Text = "Adaugare"
        '
        'tsmiModificareTree
        '
        Me.tsmiModificareTree.Name = "tsmiModificareTree"
        Me.tsmiModificareTree.Size = New System.Drawing.Size(157, 22)
        Me.tsmiModificareTree.Text = "Modificare"
        '
        'tsmiStergereTree
        '
        Me.tsmiStergereTree.Name = "tsmiStergereTree"
        Me.tsmiStergereTree.Size = New System.Drawing.Size(157, 22)
        Me.tsmiStergereTree.Text = "Stergere"
        '
        'tsmiGolire
        '
        Me.tsmiGolire.Name = "tsmiGolire"
        Me.tsmiGolire.Size = New System.Drawing.Size(157, 22)
        Me.tsmiGolire.Text = "Golire categorie"
        '
        'tsmiPasteTree
        '
        Me.tsmiPasteTree.Name = "tsmiPasteTree"
        Me.tsmiPasteTree.Size = New System.Drawing.Size(157, 22)
        Me.tsmiPasteTree.Text = "Paste"
        '
        'cmsGrid
        '
        Me.cmsGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareGrid, Me.tsmiModificareGrid, Me.tsmiStergereGrid, Me.tsmiPrevizualizare, Me.ToolStripSeparator1, Me.tsmiCut, Me.tsmiCopy, Me.tsmiPasteGrid})
        Me.cmsGrid.Name = "ContextMenuStrip1"
        Me.cmsGrid.Size = New System.Drawing.Size(174, 164)
        '
        'tsmiAdaugareGrid
        '
        Me.tsmiAdaugareGrid.Name = "tsmiAdaugareGrid"
        Me.tsmiAdaugareGrid.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmiAdaugareGrid.Size = New System.Drawing.Size(173, 22)
        Me.tsmiAdaugareGrid.Text = "Adaugare"
        '
        'tsmiModificareGrid
        '
        Me.tsmiModificareGrid.Name = "tsmiModificareGrid"
        Me.tsmiModificareGrid.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.tsmiModificareGrid.Size = New System.Drawing.Size(173, 22)
        Me.tsmiModificareGrid.Text = "Modificare"
        '
        'tsmiStergereGrid
        '
        Me.tsmiStergereGrid.Name = "tsmiStergereGrid"
        Me.tsmiStergereGrid.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiStergereGrid.Size = New System.Drawing.Size(173, 22)
        Me.tsmiStergereGrid.Text = "Stergere"
        '
        'tsmiPrevizualizare
        '
        Me.tsmiPrevizualizare.Name = "tsmiPrevizualizare"
        Me.tsmiPrevizualizare.Size = New System.Drawing.Size(173, 22)
        Me.tsmiPrevizualizare.Text = "Previzualizare"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(170, 6)
        '
        'tsmiCut
        '
        Me.tsmiCut.Name = "tsmiCut"
        Me.tsmiCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmiCut.Size = New System.Drawing.Size(173, 22)
        Me.tsmiCut.Text = "Cut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopy.Size = New System.Drawing.Size(173, 22)
        Me.tsmiCopy.Text = "Copy"
        '
        'tsmiPasteGrid
        '
        Me.tsmiPasteGrid.Name = "tsmiPasteGrid"
        Me.tsmiPasteGrid.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmiPasteGrid.Size = New System.Drawing.Size(173, 22)
        Me.tsmiPasteGrid.Text = "Paste"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(708, 426)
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
        Me.btnCancel.Location = New System.Drawing.Point(789, 426)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataSourceTreeView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridViewExport1)
        Me.SplitContainer1.Size = New System.Drawing.Size(752, 263)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 1
        '
        'DataSourceTreeView1
        '
        Me.DataSourceTreeView1.AfiseazaPozitieConcatenat = False
        Me.DataSourceTreeView1.AfiseazaSimbol = False
        Me.DataSourceTreeView1.AfiseazaWBS = False
        Me.DataSourceTreeView1.AutoCheckFii = False
        Me.DataSourceTreeView1.codParinteTop = CType(0, Long)
        Me.DataSourceTreeView1.ContextMenuStrip = Me.cmsTree
        Me.DataSourceTreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataSourceTreeView1.Location = New System.Drawing.Point(0, 0)
        Me.DataSourceTreeView1.Name = "DataSourceTreeView1"
        Me.DataSourceTreeView1.OrdonareNoduriInParinte = Nothing
        Me.DataSourceTreeView1.PierdeSelectiaLaClick = False
        Me.DataSourceTreeView1.SelectedDataSourceNode = Nothing
        Me.DataSourceTreeView1.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.DataSourceTreeView1.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.DataSourceTreeView1.SelectedNodeKeepsNodeIcon = False
        Me.DataSourceTreeView1.SelectNodeAfterEdit = True
        Me.DataSourceTreeView1.SelectNodeOnMouseDown = False
        Me.DataSourceTreeView1.Size = New System.Drawing.Size(250, 263)
        Me.DataSourceTreeView1.TabIndex = 0
        '
        'DataGridViewExport1
        '
        Me.DataGridViewExport1.AllowUserToAddRows = False
        Me.DataGridViewExport1.AllowUserToDeleteRows = False
        Me.DataGridViewExport1.AutoGenerateColumns = False
        Me.DataGridViewExport1.AutoGerenareColoane = False
        Me.DataGridViewExport1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewExport1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewComboBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.DataGridViewExport1.ContextMenuStrip = Me.cmsGrid
        Me.DataGridViewExport1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewExport1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewExport1.Name = "DataGridViewExport1"
        Me.DataGridViewExport1.Size = New System.Drawing.Size(498, 263)
        Me.DataGridViewExport1.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Cheie"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cheie"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewComboBoxColumn1.DataPropertyName = "Tabela"
        Me.DataGridViewComboBoxColumn1.HeaderText = "Tabela"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Data"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(870, 426)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 4
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnAdaugare
        '
        Me.btnAdaugare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdaugare.Location = New System.Drawing.Point(627, 426)
        Me.btnAdaugare.Name = "btnAdaugare"
        Me.btnAdaugare.Size = New System.Drawing.Size(75, 23)
        Me.btnAdaugare.TabIndex = 3
        Me.btnAdaugare.Text = "Adaugare"
        Me.btnAdaugare.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpUM)
        Me.TabControl1.Controls.Add(Me.tpIndiciRecapitulatie)
        Me.TabControl1.Controls.Add(Me.tpParteneri)
        Me.TabControl1.Controls.Add(Me.tpFiseTehnice)
        Me.TabControl1.Controls.Add(Me.tpDocumenteExterne)
        Me.TabControl1.Controls.Add(Me.tpCategMijlTr)
        Me.TabControl1.Controls.Add(Me.tpNoteSubsol)
        Me.TabControl1.Controls.Add(Me.tpCheiCautare)
        Me.TabControl1.Controls.Add(Me.tpCriteriiFiltrare)
        Me.TabControl1.Controls.Add(Me.tpParametrii)
        Me.TabControl1.Controls.Add(Me.tpRapoarte)
        Me.TabControl1.Location = New System.Drawing.Point(12, 33)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(933, 386)
        Me.TabControl1.TabIndex = 0
        '
        'tpUM
        '
        Me.tpUM.Controls.Add(Me.scUM)
        Me.tpUM.Filled = False
        Me.tpUM.Location = New System.Drawing.Point(4, 22)
        Me.tpUM.Modificat = False
        Me.tpUM.Name = "tpUM"
        Me.tpUM.Padding = New System.Windows.Forms.Padding(3)
        Me.tpUM.Size = New System.Drawing.Size(925, 360)
        Me.tpUM.TabIndex = 0
        Me.tpUM.Text = "UM"
        '
        'scUM
        '
        Me.scUM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scUM.Location = New System.Drawing.Point(3, 3)
        Me.scUM.Name = "scUM"
        '
        'scUM.Panel1
        '
        Me.scUM.Panel1.Controls.Add(Me.trvUM)
        '
        'scUM.Panel2
        '
        Me.scUM.Panel2.Controls.Add(Me.dgvUM)
        Me.scUM.Size = New System.Drawing.Size(919, 354)
        Me.scUM.SplitterDistance = 245
        Me.scUM.TabIndex = 0
        '
        'trvUM
        '
        Me.trvUM.AfiseazaPozitieConcatenat = False
        Me.trvUM.AfiseazaSimbol = False
        Me.trvUM.AfiseazaWBS = False
        Me.trvUM.AutoCheckFii = False
        Me.trvUM.codParinteTop = CType(0, Long)
        Me.trvUM.ContextMenuStrip = Me.cmsTree
        Me.trvUM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvUM.HideSelection = False
        Me.trvUM.Location = New System.Drawing.Point(0, 0)
        Me.trvUM.Name = "trvUM"
        Me.trvUM.OrdonareNoduriInParinte = Nothing
        Me.trvUM.PierdeSelectiaLaClick = False
        Me.trvUM.SelectedDataSourceNode = Nothing
        Me.trvUM.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvUM.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvUM.SelectedNodeKeepsNodeIcon = False
        Me.trvUM.SelectNodeAfterEdit = True
        Me.trvUM.SelectNodeOnMouseDown = False
        Me.trvUM.Size = New System.Drawing.Size(245, 354)
        Me.trvUM.TabIndex = 1
        '
        'dgvUM
        '
        Me.dgvUM.AllowUserToAddRows = False
        Me.dgvUM.AllowUserToDeleteRows = False
        Me.dgvUM.AutoGerenareColoane = False
        Me.dgvUM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolCodUm, Me.dgcolSimbolUM, Me.dgcolDenumireUM})
        Me.dgvUM.ContextMenuStrip = Me.cmsGrid
        Me.dgvUM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUM.Location = New System.Drawing.Point(0, 0)
        Me.dgvUM.Name = "dgvUM"
        Me.dgvUM.Size = New System.Drawing.Size(670, 354)
        Me.dgvUM.TabIndex = 0
        '
        'dgcolCodUm
        '
        Me.dgcolCodUm.DataPropertyName = "codUM"
        Me.dgcolCodUm.HeaderText = "codUM"
        Me.dgcolCodUm.Name = "dgcolCodUm"
        Me.dgcolCodUm.ReadOnly = True
        Me.dgcolCodUm.Visible = False
        '
        'dgcolSimbolUM
        '
        Me.dgcolSimbolUM.DataPropertyName = "Simbol"
        Me.dgcolSimbolUM.HeaderText = "Simbol"
        Me.dgcolSimbolUM.MaxInputLength = 20
        Me.dgcolSimbolUM.Name = "dgcolSimbolUM"
        Me.dgcolSimbolUM.Width = 200
        '
        'dgcolDenumireUM
        '
        Me.dgcolDenumireUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolDenumireUM.DataPropertyName = "Denumire"
        Me.dgcolDenumireUM.HeaderText = "Explicatie"
        Me.dgcolDenumireUM.MaxInputLength = 255
        Me.dgcolDenumireUM.Name = "dgcolDenumireUM"
        '
        'tpIndiciRecapitulatie
        '
        Me.tpIndiciRecapitulatie.Controls.Add(Me.scIndiciRecapitulatie)
        Me.tpIndiciRecapitulatie.Filled = False
        Me.tpIndiciRecapitulatie.Location = New System.Drawing.Point(4, 22)
        Me.tpIndiciRecapitulatie.Modificat = False
        Me.tpIndiciRecapitulatie.Name = "tpIndiciRecapitulatie"
        Me.tpIndiciRecapitulatie.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIndiciRecapitulatie.Size = New System.Drawing.Size(925, 360)
        Me.tpIndiciRecapitulatie.TabIndex = 9
        Me.tpIndiciRecapitulatie.Text = "Indici de recapitulatii"
        Me.tpIndiciRecapitulatie.UseVisualStyleBackColor = True
        '
        'scIndiciRecapitulatie
        '
        Me.scIndiciRecapitulatie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scIndiciRecapitulatie.Location = New System.Drawing.Point(3, 3)
        Me.scIndiciRecapitulatie.Name = "scIndiciRecapitulatie"
        '
        'scIndiciRecapitulatie.Panel1
        '
        Me.scIndiciRecapitulatie.Panel1.Controls.Add(Me.trvIndiciRecapitulatie)
        '
        'scIndiciRecapitulatie.Panel2
        '
        Me.scIndiciRecapitulatie.Panel2.Controls.Add(Me.dgvIndiciRecapitulatie)
        Me.scIndiciRecapitulatie.Size = New System.Drawing.Size(919, 354)
        Me.scIndiciRecapitulatie.SplitterDistance = 245
        Me.scIndiciRecapitulatie.TabIndex = 1
        '
        'trvIndiciRecapitulatie
        '
        Me.trvIndiciRecapitulatie.AfiseazaPozitieConcatenat = False
        Me.trvIndiciRecapitulatie.AfiseazaSimbol = False
        Me.trvIndiciRecapitulatie.AfiseazaWBS = False
        Me.trvIndiciRecapitulatie.AutoCheckFii = False
        Me.trvIndiciRecapitulatie.codParinteTop = CType(0, Long)
        Me.trvIndiciRecapitulatie.ContextMenuStrip = Me.cmsTree
        Me.trvIndiciRecapitulatie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvIndiciRecapitulatie.HideSelection = False
        Me.trvIndiciRecapitulatie.Location = New System.Drawing.Point(0, 0)
        Me.trvIndiciRecapitulatie.Name = "trvIndiciRecapitulatie"
        Me.trvIndiciRecapitulatie.OrdonareNoduriInParinte = Nothing
        Me.trvIndiciRecapitulatie.PierdeSelectiaLaClick = False
        Me.trvIndiciRecapitulatie.SelectedDataSourceNode = Nothing
        Me.trvIndiciRecapitulatie.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvIndiciRecapitulatie.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvIndiciRecapitulatie.SelectedNodeKeepsNodeIcon = False
        Me.trvIndiciRecapitulatie.SelectNodeAfterEdit = True
        Me.trvIndiciRecapitulatie.SelectNodeOnMouseDown = False
        Me.trvIndiciRecapitulatie.Size = New System.Drawing.Size(245, 354)
        Me.trvIndiciRecapitulatie.TabIndex = 1
        '
        'dgvIndiciRecapitulatie
        '
        Me.dgvIndiciRecapitulatie.AllowUserToAddRows = False
        Me.dgvIndiciRecapitulatie.AllowUserToDeleteRows = False
        Me.dgvIndiciRecapitulatie.AutoGerenareColoane = False
        Me.dgvIndiciRecapitulatie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIndiciRecapitulatie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolCodIndiceRecapitulatie, Me.dgcolDenumireIndiceRecapitulatie, Me.dgcolValoareIndiceRecapitulatie, Me.dgcolAplicatMaterial, Me.dgcolAplicatManopera, Me.dgcolAplicatUtilaj, Me.dgcolAplicatTransport, Me.dgcolAplicatGreutateMateriale, Me.dgcolAplicatOreManopera})
        Me.dgvIndiciRecapitulatie.ContextMenuStrip = Me.cmsGrid
        Me.dgvIndiciRecapitulatie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvIndiciRecapitulatie.Location = New System.Drawing.Point(0, 0)
        Me.dgvIndiciRecapitulatie.Name = "dgvIndiciRecapitulatie"
        Me.dgvIndiciRecapitulatie.Size = New System.Drawing.Size(670, 354)
        Me.dgvIndiciRecapitulatie.TabIndex = 0
        '
        'dgcolCodIndiceRecapitulatie
        '
        Me.dgcolCodIndiceRecapitulatie.DataPropertyName = "codIndice"
        Me.dgcolCodIndiceRecapitulatie.HeaderText = "codIndice"
        Me.dgcolCodIndiceRecapitulatie.Name = "dgcolCodIndiceRecapitulatie"
        Me.dgcolCodIndiceRecapitulatie.Visible = False
        '
        'dgcolDenumireIndiceRecapitulatie
        '
        Me.dgcolDenumireIndiceRecapitulatie.DataPropertyName = "Denumire"
        Me.dgcolDenumireIndiceRecapitulatie.HeaderText = "Denumire"
        Me.dgcolDenumireIndiceRecapitulatie.Name = "dgcolDenumireIndiceRecapitulatie"
        Me.dgcolDenumireIndiceRecapitulatie.Width = 250
        '
        'dgcolValoareIndiceRecapitulatie
        '
        Me.dgcolValoareIndiceRecapitulatie.DataPropertyName = "Valoare"
        Me.dgcolValoareIndiceRecapitulatie.HeaderText = "Valoare"
        Me.dgcolValoareIndiceRecapitulatie.Name = "dgcolValoareIndiceRecapitulatie"
        '
        'dgcolAplicatMaterial
        '
        Me.dgcolAplicatMaterial.DataPropertyName = "Material"
        Me.dgcolAplicatMaterial.HeaderText = "Material"
        Me.dgcolAplicatMaterial.Name = "dgcolAplicatMaterial"
        Me.dgcolAplicatMaterial.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAplicatMaterial.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgcolAplicatManopera
        '
        Me.dgcolAplicatManopera.DataPropertyName = "Manopera"
        Me.dgcolAplicatManopera.HeaderText = "Manopera"
        Me.dgcolAplicatManopera.Name = "dgcolAplicatManopera"
        Me.dgcolAplicatManopera.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAplicatManopera.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgcolAplicatUtilaj
        '
        Me.dgcolAplicatUtilaj.DataPropertyName = "Utilaj"
        Me.dgcolAplicatUtilaj.HeaderText = "Utilaj"
        Me.dgcolAplicatUtilaj.Name = "dgcolAplicatUtilaj"
        Me.dgcolAplicatUtilaj.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAplicatUtilaj.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgcolAplicatTransport
        '
        Me.dgcolAplicatTransport.DataPropertyName = "Transport"
        Me.dgcolAplicatTransport.HeaderText = "Transport"
        Me.dgcolAplicatTransport.Name = "dgcolAplicatTransport"
        Me.dgcolAplicatTransport.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAplicatTransport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgcolAplicatGreutateMateriale
        '
        Me.dgcolAplicatGreutateMateriale.DataPropertyName = "GreutateMaterial"
        Me.dgcolAplicatGreutateMateriale.HeaderText = "Greutate materiale"
        Me.dgcolAplicatGreutateMateriale.Name = "dgcolAplicatGreutateMateriale"
        Me.dgcolAplicatGreutateMateriale.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAplicatGreutateMateriale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgcolAplicatOreManopera
        '
        Me.dgcolAplicatOreManopera.DataPropertyName = "OreManopera"
        Me.dgcolAplicatOreManopera.HeaderText = "Ore manopera"
        Me.dgcolAplicatOreManopera.Name = "dgcolAplicatOreManopera"
        Me.dgcolAplicatOreManopera.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAplicatOreManopera.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'tpParteneri
        '
        Me.tpParteneri.Controls.Add(Me.scParteneri)
        Me.tpParteneri.Filled = False
        Me.tpParteneri.Location = New System.Drawing.Point(4, 22)
        Me.tpParteneri.Modificat = False
        Me.tpParteneri.Name = "tpParteneri"
        Me.tpParteneri.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParteneri.Size = New System.Drawing.Size(925, 360)
        Me.tpParteneri.TabIndex = 1
        Me.tpParteneri.Text = "Parteneri"
        Me.tpParteneri.UseVisualStyleBackColor = True
        '
        'scParteneri
        '
        Me.scParteneri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scParteneri.Location = New System.Drawing.Point(3, 3)
        Me.scParteneri.Name = "scParteneri"
        '
        'scParteneri.Panel1
        '
        Me.scParteneri.Panel1.Controls.Add(Me.trvParteneri)
        '
        'scParteneri.Panel2
        '
        Me.scParteneri.Panel2.Controls.Add(Me.dgvParteneri)
        Me.scParteneri.Size = New System.Drawing.Size(919, 354)
        Me.scParteneri.SplitterDistance = 305
        Me.scParteneri.TabIndex = 1
        '
        'trvParteneri
        '
        Me.trvParteneri.AfiseazaPozitieConcatenat = False
        Me.trvParteneri.AfiseazaSimbol = False
        Me.trvParteneri.AfiseazaWBS = False
        Me.trvParteneri.AutoCheckFii = False
        Me.trvParteneri.codParinteTop = CType(0, Long)
        Me.trvParteneri.ContextMenuStrip = Me.cmsTree
        Me.trvParteneri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvParteneri.HideSelection = False
        Me.trvParteneri.Location = New System.Drawing.Point(0, 0)
        Me.trvParteneri.Name = "trvParteneri"
        Me.trvParteneri.OrdonareNoduriInParinte = Nothing
        Me.trvParteneri.PierdeSelectiaLaClick = False
        Me.trvParteneri.SelectedDataSourceNode = Nothing
        Me.trvParteneri.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvParteneri.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvParteneri.SelectedNodeKeepsNodeIcon = False
        Me.trvParteneri.SelectNodeAfterEdit = True
        Me.trvParteneri.SelectNodeOnMouseDown = False
        Me.trvParteneri.Size = New System.Drawing.Size(305, 354)
        Me.trvParteneri.TabIndex = 1
        '
        'dgvParteneri
        '
        Me.dgvParteneri.AllowUserToAddRows = False
        Me.dgvParteneri.AllowUserToDeleteRows = False
        Me.dgvParteneri.AutoGerenareColoane = False
        Me.dgvParteneri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParteneri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolcodPartener, Me.dgcolDenumirePartener, Me.dgcolAdresaPartener, Me.dgcolAtributePartener, Me.dgcolBancaPartener, Me.dgcolCNPContactPartener, Me.dgcolCodFiscalPartener, Me.dgcolCodPostalPartener, Me.dgcolContPartener, Me.dgcolContactPartener, Me.dgcolEmailPartener, Me.dgcolFaxPartener, Me.dgcolLocalitatePartener, Me.dgcolMobilPartener, Me.dgcolRegComPartener, Me.dgcolTelefonPartener})
        Me.dgvParteneri.ContextMenuStrip = Me.cmsGrid
        Me.dgvParteneri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvParteneri.Location = New System.Drawing.Point(0, 0)
        Me.dgvParteneri.Name = "dgvParteneri"
        Me.dgvParteneri.Size = New System.Drawing.Size(610, 354)
        Me.dgvParteneri.TabIndex = 1
        '
        'dgcolcodPartener
        '
        Me.dgcolcodPartener.DataPropertyName = "codPartener"
        Me.dgcolcodPartener.HeaderText = "codPartener"
        Me.dgcolcodPartener.Name = "dgcolcodPartener"
        Me.dgcolcodPartener.ReadOnly = True
        Me.dgcolcodPartener.Visible = False
        '
        'dgcolDenumirePartener
        '
        Me.dgcolDenumirePartener.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolDenumirePartener.DataPropertyName = "Denumire"
        Me.dgcolDenumirePartener.HeaderText = "Denumire"
        Me.dgcolDenumirePartener.Name = "dgcolDenumirePartener"
        '
        'dgcolAdresaPartener
        '
        Me.dgcolAdresaPartener.DataPropertyName = "Adresa"
        Me.dgcolAdresaPartener.HeaderText = "Adresa"
        Me.dgcolAdresaPartener.Name = "dgcolAdresaPartener"
        Me.dgcolAdresaPartener.Visible = False
        '
        'dgcolAtributePartener
        '
        Me.dgcolAtributePartener.DataPropertyName = "Atribute"
        Me.dgcolAtributePartener.HeaderText = "Atribute"
        Me.dgcolAtributePartener.Name = "dgcolAtributePartener"
        Me.dgcolAtributePartener.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAtributePartener.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcolAtributePartener.Visible = False
        '
        'dgcolBancaPartener
        '
        Me.dgcolBancaPartener.DataPropertyName = "Banca"
        Me.dgcolBancaPartener.HeaderText = "Banca"
        Me.dgcolBancaPartener.Name = "dgcolBancaPartener"
        Me.dgcolBancaPartener.Visible = False
        '
        'dgcolCNPContactPartener
        '
        Me.dgcolCNPContactPartener.DataPropertyName = "CNPContact"
        Me.dgcolCNPContactPartener.HeaderText = "CNP"
        Me.dgcolCNPContactPartener.Name = "dgcolCNPContactPartener"
        Me.dgcolCNPContactPartener.Visible = False
        '
        'dgcolCodFiscalPartener
        '
        Me.dgcolCodFiscalPartener.DataPropertyName = "CodFiscal"
        Me.dgcolCodFiscalPartener.HeaderText = "Cod fiscal"
        Me.dgcolCodFiscalPartener.Name = "dgcolCodFiscalPartener"
        Me.dgcolCodFiscalPartener.Visible = False
        '
        'dgcolCodPostalPartener
        '
        Me.dgcolCodPostalPartener.DataPropertyName = "CodPostal"
        Me.dgcolCodPostalPartener.HeaderText = "Cod postal"
        Me.dgcolCodPostalPartener.Name = "dgcolCodPostalPartener"
        Me.dgcolCodPostalPartener.Visible = False
        '
        'dgcolContPartener
        '
        Me.dgcolContPartener.DataPropertyName = "Cont"
        Me.dgcolContPartener.HeaderText = "Cont"
        Me.dgcolContPartener.Name = "dgcolContPartener"
        Me.dgcolContPartener.Visible = False
        '
        'dgcolContactPartener
        '
        Me.dgcolContactPartener.DataPropertyName = "Contact"
        Me.dgcolContactPartener.HeaderText = "Contact"
        Me.dgcolContactPartener.Name = "dgcolContactPartener"
        Me.dgcolContactPartener.Visible = False
        '
        'dgcolEmailPartener
        '
        Me.dgcolEmailPartener.DataPropertyName = "Email"
        Me.dgcolEmailPartener.HeaderText = "E-mail"
        Me.dgcolEmailPartener.Name = "dgcolEmailPartener"
        Me.dgcolEmailPartener.Visible = False
        '
        'dgcolFaxPartener
        '
        Me.dgcolFaxPartener.DataPropertyName = "Fax"
        Me.dgcolFaxPartener.HeaderText = "Fax"
        Me.dgcolFaxPartener.Name = "dgcolFaxPartener"
        Me.dgcolFaxPartener.Visible = False
        '
        'dgcolLocalitatePartener
        '
        Me.dgcolLocalitatePartener.DataPropertyName = "Localitate"
        Me.dgcolLocalitatePartener.HeaderText = "Localitate"
        Me.dgcolLocalitatePartener.Name = "dgcolLocalitatePartener"
        Me.dgcolLocalitatePartener.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolLocalitatePartener.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgcolMobilPartener
        '
        Me.dgcolMobilPartener.DataPropertyName = "Mobil"
        Me.dgcolMobilPartener.HeaderText = "Mobil"
        Me.dgcolMobilPartener.Name = "dgcolMobilPartener"
        Me.dgcolMobilPartener.Visible = False
        '
        'dgcolRegComPartener
        '
        Me.dgcolRegComPartener.DataPropertyName = "RegCom"
        Me.dgcolRegComPartener.HeaderText = "Registrul Comertului"
        Me.dgcolRegComPartener.Name = "dgcolRegComPartener"
        Me.dgcolRegComPartener.Visible = False
        '
        'dgcolTelefonPartener
        '
        Me.dgcolTelefonPartener.DataPropertyName = "Telefon"
        Me.dgcolTelefonPartener.HeaderText = "Telefon"
        Me.dgcolTelefonPartener.Name = "dgcolTelefonPartener"
        Me.dgcolTelefonPartener.Visible = False
        '
        'tpFiseTehnice
        '
        Me.tpFiseTehnice.Controls.Add(Me.scFiseTehnice)
        Me.tpFiseTehnice.Filled = False
        Me.tpFiseTehnice.Location = New System.Drawing.Point(4, 22)
        Me.tpFiseTehnice.Modificat = False
        Me.tpFiseTehnice.Name = "tpFiseTehnice"
        Me.tpFiseTehnice.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFiseTehnice.Size = New System.Drawing.Size(925, 360)
        Me.tpFiseTehnice.TabIndex = 7
        Me.tpFiseTehnice.Text = "Fise tehnice"
        Me.tpFiseTehnice.UseVisualStyleBackColor = True
        '
        'scFiseTehnice
        '
        Me.scFiseTehnice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scFiseTehnice.Location = New System.Drawing.Point(3, 3)
        Me.scFiseTehnice.Name = "scFiseTehnice"
        '
        'scFiseTehnice.Panel1
        '
        Me.scFiseTehnice.Panel1.Controls.Add(Me.trvFiseTehnice)
        '
        'scFiseTehnice.Panel2
        '
        Me.scFiseTehnice.Panel2.Controls.Add(Me.dgvFiseTehnice)
        Me.scFiseTehnice.Size = New System.Drawing.Size(919, 354)
        Me.scFiseTehnice.SplitterDistance = 304
        Me.scFiseTehnice.TabIndex = 1
        '
        'trvFiseTehnice
        '
        Me.trvFiseTehnice.AfiseazaPozitieConcatenat = False
        Me.trvFiseTehnice.AfiseazaSimbol = False
        Me.trvFiseTehnice.AfiseazaWBS = False
        Me.trvFiseTehnice.AutoCheckFii = False
        Me.trvFiseTehnice.codParinteTop = CType(-1, Long)
        Me.trvFiseTehnice.ContextMenuStrip = Me.cmsTree
        Me.trvFiseTehnice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvFiseTehnice.HideSelection = False
        Me.trvFiseTehnice.Location = New System.Drawing.Point(0, 0)
        Me.trvFiseTehnice.Name = "trvFiseTehnice"
        Me.trvFiseTehnice.OrdonareNoduriInParinte = Nothing
        Me.trvFiseTehnice.PierdeSelectiaLaClick = False
        Me.trvFiseTehnice.SelectedDataSourceNode = Nothing
        Me.trvFiseTehnice.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvFiseTehnice.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvFiseTehnice.SelectedNodeKeepsNodeIcon = False
        Me.trvFiseTehnice.SelectNodeAfterEdit = True
        Me.trvFiseTehnice.SelectNodeOnMouseDown = False
        Me.trvFiseTehnice.Size = New System.Drawing.Size(304, 354)
        Me.trvFiseTehnice.TabIndex = 1
        '
        'dgvFiseTehnice
        '
        Me.dgvFiseTehnice.AllowUserToAddRows = False
        Me.dgvFiseTehnice.AllowUserToDeleteRows = False
        Me.dgvFiseTehnice.AutoGerenareColoane = False
        Me.dgvFiseTehnice.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFiseTehnice.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolcodFisaTehnica, Me.dgcolcodColectieFisa, Me.dgcolDenumireFisa, Me.dgcolAlteFisa, Me.dgcolAltePrFisa, Me.dgcolConditiiGFisa, Me.dgcolConditiiGPrFisa, Me.dgcolConditiiSFisa, Me.dgcolConditiiSPrFisa, Me.dgcolParametriiFisa, Me.dgcolParametriiPrFisa, Me.dgcolSpecificatiiFisa, Me.dgcolSpecificatiiPrFisa})
        Me.dgvFiseTehnice.ContextMenuStrip = Me.cmsGrid
        Me.dgvFiseTehnice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFiseTehnice.Location = New System.Drawing.Point(0, 0)
        Me.dgvFiseTehnice.Name = "dgvFiseTehnice"
        Me.dgvFiseTehnice.Size = New System.Drawing.Size(611, 354)
        Me.dgvFiseTehnice.TabIndex = 1
        '
        'dgcolcodFisaTehnica
        '
        Me.dgcolcodFisaTehnica.DataPropertyName = "codFisaTehnica"
        Me.dgcolcodFisaTehnica.HeaderText = "codFisaTehnica"
        Me.dgcolcodFisaTehnica.Name = "dgcolcodFisaTehnica"
        Me.dgcolcodFisaTehnica.ReadOnly = True
        Me.dgcolcodFisaTehnica.Visible = False
        '
        'dgcolcodColectieFisa
        '
        Me.dgcolcodColectieFisa.DataPropertyName = "codColectie"
        Me.dgcolcodColectieFisa.HeaderText = "Colectie"
        Me.dgcolcodColectieFisa.Name = "dgcolcodColectieFisa"
        Me.dgcolcodColectieFisa.Visible = False
        '
        'dgcolDenumireFisa
        '
        Me.dgcolDenumireFisa.DataPropertyName = "Denumire"
        Me.dgcolDenumireFisa.HeaderText = "Denumire"
        Me.dgcolDenumireFisa.Name = "dgcolDenumireFisa"
        Me.dgcolDenumireFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolDenumireFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolDenumireFisa.Width = 560
        '
        'dgcolAlteFisa
        '
        Me.dgcolAlteFisa.DataPropertyName = "Alte"
        Me.dgcolAlteFisa.HeaderText = "Alte"
        Me.dgcolAlteFisa.Name = "dgcolAlteFisa"
        Me.dgcolAlteFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAlteFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolAlteFisa.Visible = False
        '
        'dgcolAltePrFisa
        '
        Me.dgcolAltePrFisa.DataPropertyName = "AltePr"
        Me.dgcolAltePrFisa.HeaderText = "Alte Pr"
        Me.dgcolAltePrFisa.Name = "dgcolAltePrFisa"
        Me.dgcolAltePrFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolAltePrFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolAltePrFisa.Visible = False
        '
        'dgcolConditiiGFisa
        '
        Me.dgcolConditiiGFisa.DataPropertyName = "ConditiiG"
        Me.dgcolConditiiGFisa.HeaderText = "Conditii G"
        Me.dgcolConditiiGFisa.Name = "dgcolConditiiGFisa"
        Me.dgcolConditiiGFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolConditiiGFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolConditiiGFisa.Visible = False
        '
        'dgcolConditiiGPrFisa
        '
        Me.dgcolConditiiGPrFisa.DataPropertyName = "ConditiiGPr"
        Me.dgcolConditiiGPrFisa.HeaderText = "ConditiiGPr"
        Me.dgcolConditiiGPrFisa.Name = "dgcolConditiiGPrFisa"
        Me.dgcolConditiiGPrFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolConditiiGPrFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolConditiiGPrFisa.Visible = False
        '
        'dgcolConditiiSFisa
        '
        Me.dgcolConditiiSFisa.DataPropertyName = "ConditiiS"
        Me.dgcolConditiiSFisa.HeaderText = "Conditii S"
        Me.dgcolConditiiSFisa.Name = "dgcolConditiiSFisa"
        Me.dgcolConditiiSFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolConditiiSFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolConditiiSFisa.Visible = False
        '
        'dgcolConditiiSPrFisa
        '
        Me.dgcolConditiiSPrFisa.DataPropertyName = "ConditiiSPr"
        Me.dgcolConditiiSPrFisa.HeaderText = "ConditiiSPr"
        Me.dgcolConditiiSPrFisa.Name = "dgcolConditiiSPrFisa"
        Me.dgcolConditiiSPrFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolConditiiSPrFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolConditiiSPrFisa.Visible = False
        '
        'dgcolParametriiFisa
        '
        Me.dgcolParametriiFisa.DataPropertyName = "Parametrii"
        Me.dgcolParametriiFisa.HeaderText = "Parametrii"
        Me.dgcolParametriiFisa.Name = "dgcolParametriiFisa"
        Me.dgcolParametriiFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolParametriiFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolParametriiFisa.Visible = False
        '
        'dgcolParametriiPrFisa
        '
        Me.dgcolParametriiPrFisa.DataPropertyName = "ParametriiPr"
        Me.dgcolParametriiPrFisa.HeaderText = "Parametrii Pr"
        Me.dgcolParametriiPrFisa.Name = "dgcolParametriiPrFisa"
        Me.dgcolParametriiPrFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolParametriiPrFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolParametriiPrFisa.Visible = False
        '
        'dgcolSpecificatiiFisa
        '
        Me.dgcolSpecificatiiFisa.DataPropertyName = "Specificatii"
        Me.dgcolSpecificatiiFisa.HeaderText = "Specificatii"
        Me.dgcolSpecificatiiFisa.Name = "dgcolSpecificatiiFisa"
        Me.dgcolSpecificatiiFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolSpecificatiiFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolSpecificatiiFisa.Visible = False
        '
        'dgcolSpecificatiiPrFisa
        '
        Me.dgcolSpecificatiiPrFisa.DataPropertyName = "SpecificatiiPr"
        Me.dgcolSpecificatiiPrFisa.HeaderText = "Specificatii Pr"
        Me.dgcolSpecificatiiPrFisa.Name = "dgcolSpecificatiiPrFisa"
        Me.dgcolSpecificatiiPrFisa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolSpecificatiiPrFisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolSpecificatiiPrFisa.Visible = False
        '
        'tpDocumenteExterne
        '
        Me.tpDocumenteExterne.Controls.Add(Me.scDocumenteExterne)
        Me.tpDocumenteExterne.Filled = False
        Me.tpDocumenteExterne.Location = New System.Drawing.Point(4, 22)
        Me.tpDocumenteExterne.Modificat = False
        Me.tpDocumenteExterne.Name = "tpDocumenteExterne"
        Me.tpDocumenteExterne.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDocumenteExterne.Size = New System.Drawing.Size(925, 360)
        Me.tpDocumenteExterne.TabIndex = 6
        Me.tpDocumenteExterne.Text = "Documente externe"
        Me.tpDocumenteExterne.UseVisualStyleBackColor = True
        '
        'scDocumenteExterne
        '
        Me.scDocumenteExterne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scDocumenteExterne.Location = New System.Drawing.Point(3, 3)
        Me.scDocumenteExterne.Name = "scDocumenteExterne"
        '
        'scDocumenteExterne.Panel1
        '
        Me.scDocumenteExterne.Panel1.Controls.Add(Me.trvDocumenteExterne)
        '
        'scDocumenteExterne.Panel2
        '
        Me.scDocumenteExterne.Panel2.Controls.Add(Me.dgvDocumenteExterne)
        Me.scDocumenteExterne.Size = New System.Drawing.Size(919, 354)
        Me.scDocumenteExterne.SplitterDistance = 304
        Me.scDocumenteExterne.TabIndex = 1
        '
        'trvDocumenteExterne
        '
        Me.trvDocumenteExterne.AfiseazaPozitieConcatenat = False
        Me.trvDocumenteExterne.AfiseazaSimbol = False
        Me.trvDocumenteExterne.AfiseazaWBS = False
        Me.trvDocumenteExterne.AutoCheckFii = False
        Me.trvDocumenteExterne.codParinteTop = CType(-1, Long)
        Me.trvDocumenteExterne.ContextMenuStrip = Me.cmsTree
        Me.trvDocumenteExterne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvDocumenteExterne.HideSelection = False
        Me.trvDocumenteExterne.Location = New System.Drawing.Point(0, 0)
        Me.trvDocumenteExterne.Name = "trvDocumenteExterne"
        Me.trvDocumenteExterne.OrdonareNoduriInParinte = Nothing
        Me.trvDocumenteExterne.PierdeSelectiaLaClick = False
        Me.trvDocumenteExterne.SelectedDataSourceNode = Nothing
        Me.trvDocumenteExterne.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvDocumenteExterne.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvDocumenteExterne.SelectedNodeKeepsNodeIcon = False
        Me.trvDocumenteExterne.SelectNodeAfterEdit = True
        Me.trvDocumenteExterne.SelectNodeOnMouseDown = False
        Me.trvDocumenteExterne.Size = New System.Drawing.Size(304, 354)
        Me.trvDocumenteExterne.TabIndex = 1
        '
        'dgvDocumenteExterne
        '
        Me.dgvDocumenteExterne.AllowUserToAddRows = False
        Me.dgvDocumenteExterne.AllowUserToDeleteRows = False
        Me.dgvDocumenteExterne.AutoGerenareColoane = False
        Me.dgvDocumenteExterne.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDocumenteExterne.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolcodDocument, Me.dgcolcodColectieDocument, Me.dgcolTitluDocument, Me.dgcolCaleDocument})
        Me.dgvDocumenteExterne.ContextMenuStrip = Me.cmsGrid
        Me.dgvDocumenteExterne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDocumenteExterne.Location = New System.Drawing.Point(0, 0)
        Me.dgvDocumenteExterne.Name = "dgvDocumenteExterne"
        Me.dgvDocumenteExterne.Size = New System.Drawing.Size(611, 354)
        Me.dgvDocumenteExterne.TabIndex = 1
        '
        'dgcolcodDocument
        '
        Me.dgcolcodDocument.DataPropertyName = "codDocument"
        Me.dgcolcodDocument.HeaderText = "codDocument"
        Me.dgcolcodDocument.Name = "dgcolcodDocument"
        Me.dgcolcodDocument.ReadOnly = True
        Me.dgcolcodDocument.Visible = False
        '
        'dgcolcodColectieDocument
        '
        Me.dgcolcodColectieDocument.DataPropertyName = "codColectie"
        Me.dgcolcodColectieDocument.HeaderText = "Colectie"
        Me.dgcolcodColectieDocument.Name = "dgcolcodColectieDocument"
        Me.dgcolcodColectieDocument.Visible = False
        '
        'dgcolTitluDocument
        '
        Me.dgcolTitluDocument.DataPropertyName = "Titlu"
        Me.dgcolTitluDocument.HeaderText = "Denumire"
        Me.dgcolTitluDocument.Name = "dgcolTitluDocument"
        Me.dgcolTitluDocument.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolTitluDocument.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolTitluDocument.Width = 568
        '
        'dgcolCaleDocument
        '
        Me.dgcolCaleDocument.DataPropertyName = "Cale"
        Me.dgcolCaleDocument.HeaderText = "Cale"
        Me.dgcolCaleDocument.Name = "dgcolCaleDocument"
        Me.dgcolCaleDocument.ReadOnly = True
        Me.dgcolCaleDocument.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolCaleDocument.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolCaleDocument.Visible = False
        '
        'tpCategMijlTr
        '
        Me.tpCategMijlTr.Controls.Add(Me.scCategMijlTr)
        Me.tpCategMijlTr.Filled = False
        Me.tpCategMijlTr.Location = New System.Drawing.Point(4, 22)
        Me.tpCategMijlTr.Modificat = False
        Me.tpCategMijlTr.Name = "tpCategMijlTr"
        Me.tpCategMijlTr.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCategMijlTr.Size = New System.Drawing.Size(925, 360)
        Me.tpCategMijlTr.TabIndex = 5
        Me.tpCategMijlTr.Text = "Categorii ale mijloacelor de transport"
        Me.tpCategMijlTr.UseVisualStyleBackColor = True
        '
        'scCategMijlTr
        '
        Me.scCategMijlTr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scCategMijlTr.Location = New System.Drawing.Point(3, 3)
        Me.scCategMijlTr.Name = "scCategMijlTr"
        '
        'scCategMijlTr.Panel1
        '
        Me.scCategMijlTr.Panel1.Controls.Add(Me.trvCategMijlTr)
        '
        'scCategMijlTr.Panel2
        '
        Me.scCategMijlTr.Panel2.Controls.Add(Me.dgvCategMijlTr)
        Me.scCategMijlTr.Size = New System.Drawing.Size(919, 354)
        Me.scCategMijlTr.SplitterDistance = 304
        Me.scCategMijlTr.TabIndex = 1
        '
        'trvCategMijlTr
        '
        Me.trvCategMijlTr.AfiseazaPozitieConcatenat = False
        Me.trvCategMijlTr.AfiseazaSimbol = False
        Me.trvCategMijlTr.AfiseazaWBS = False
        Me.trvCategMijlTr.AutoCheckFii = False
        Me.trvCategMijlTr.codParinteTop = CType(0, Long)
        Me.trvCategMijlTr.ContextMenuStrip = Me.cmsTree
        Me.trvCategMijlTr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvCategMijlTr.HideSelection = False
        Me.trvCategMijlTr.Location = New System.Drawing.Point(0, 0)
        Me.trvCategMijlTr.Name = "trvCategMijlTr"
        Me.trvCategMijlTr.OrdonareNoduriInParinte = Nothing
        Me.trvCategMijlTr.PierdeSelectiaLaClick = False
        Me.trvCategMijlTr.SelectedDataSourceNode = Nothing
        Me.trvCategMijlTr.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvCategMijlTr.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvCategMijlTr.SelectedNodeKeepsNodeIcon = False
        Me.trvCategMijlTr.SelectNodeAfterEdit = True
        Me.trvCategMijlTr.SelectNodeOnMouseDown = False
        Me.trvCategMijlTr.Size = New System.Drawing.Size(304, 354)
        Me.trvCategMijlTr.TabIndex = 1
        '
        'dgvCategMijlTr
        '
        Me.dgvCategMijlTr.AllowUserToAddRows = False
        Me.dgvCategMijlTr.AllowUserToDeleteRows = False
        Me.dgvCategMijlTr.AutoGerenareColoane = False
        Me.dgvCategMijlTr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCategMijlTr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolcodTipAuto, Me.dgcolDenumireAuto})
        Me.dgvCategMijlTr.ContextMenuStrip = Me.cmsGrid
        Me.dgvCategMijlTr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCategMijlTr.Location = New System.Drawing.Point(0, 0)
        Me.dgvCategMijlTr.Name = "dgvCategMijlTr"
        Me.dgvCategMijlTr.Size = New System.Drawing.Size(611, 354)
        Me.dgvCategMijlTr.TabIndex = 1
        '
        'dgcolcodTipAuto
        '
        Me.dgcolcodTipAuto.DataPropertyName = "codTipAuto"
        Me.dgcolcodTipAuto.HeaderText = "codTipAuto"
        Me.dgcolcodTipAuto.Name = "dgcolcodTipAuto"
        Me.dgcolcodTipAuto.ReadOnly = True
        Me.dgcolcodTipAuto.Visible = False
        '
        'dgcolDenumireAuto
        '
        Me.dgcolDenumireAuto.DataPropertyName = "Denumire"
        Me.dgcolDenumireAuto.HeaderText = "Denumire"
        Me.dgcolDenumireAuto.Name = "dgcolDenumireAuto"
        '
        'tpNoteSubsol
        '
        Me.tpNoteSubsol.Controls.Add(Me.scNoteSubsol)
        Me.tpNoteSubsol.Filled = False
        Me.tpNoteSubsol.Location = New System.Drawing.Point(4, 22)
        Me.tpNoteSubsol.Modificat = False
        Me.tpNoteSubsol.Name = "tpNoteSubsol"
        Me.tpNoteSubsol.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNoteSubsol.Size = New System.Drawing.Size(925, 360)
        Me.tpNoteSubsol.TabIndex = 4
        Me.tpNoteSubsol.Text = "Note de subsol"
        Me.tpNoteSubsol.UseVisualStyleBackColor = True
        '
        'scNoteSubsol
        '
        Me.scNoteSubsol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scNoteSubsol.Location = New System.Drawing.Point(3, 3)
        Me.scNoteSubsol.Name = "scNoteSubsol"
        '
        'scNoteSubsol.Panel1
        '
        Me.scNoteSubsol.Panel1.Controls.Add(Me.trvNoteSubsol)
        '
        'scNoteSubsol.Panel2
        '
        Me.scNoteSubsol.Panel2.Controls.Add(Me.scGridNoteSubsol)
        Me.scNoteSubsol.Size = New System.Drawing.Size(919, 354)
        Me.scNoteSubsol.SplitterDistance = 304
        Me.scNoteSubsol.TabIndex = 1
        '
        'trvNoteSubsol
        '
        Me.trvNoteSubsol.AfiseazaPozitieConcatenat = False
        Me.trvNoteSubsol.AfiseazaSimbol = False
        Me.trvNoteSubsol.AfiseazaWBS = False
        Me.trvNoteSubsol.AutoCheckFii = False
        Me.trvNoteSubsol.codParinteTop = CType(-1, Long)
        Me.trvNoteSubsol.ContextMenuStrip = Me.cmsTree
        Me.trvNoteSubsol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvNoteSubsol.HideSelection = False
        Me.trvNoteSubsol.Location = New System.Drawing.Point(0, 0)
        Me.trvNoteSubsol.Name = "trvNoteSubsol"
        Me.trvNoteSubsol.OrdonareNoduriInParinte = Nothing
        Me.trvNoteSubsol.PierdeSelectiaLaClick = False
        Me.trvNoteSubsol.SelectedDataSourceNode = Nothing
        Me.trvNoteSubsol.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvNoteSubsol.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvNoteSubsol.SelectedNodeKeepsNodeIcon = False
        Me.trvNoteSubsol.SelectNodeAfterEdit = True
        Me.trvNoteSubsol.SelectNodeOnMouseDown = False
        Me.trvNoteSubsol.Size = New System.Drawing.Size(304, 354)
        Me.trvNoteSubsol.TabIndex = 1
        '
        'scGridNoteSubsol
        '
        Me.scGridNoteSubsol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scGridNoteSubsol.Location = New System.Drawing.Point(0, 0)
        Me.scGridNoteSubsol.Name = "scGridNoteSubsol"
        Me.scGridNoteSubsol.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scGridNoteSubsol.Panel1
        '
        Me.scGridNoteSubsol.Panel1.Controls.Add(Me.dgvNoteSubsol)
        '
        'scGridNoteSubsol.Panel2
        '
        Me.scGridNoteSubsol.Panel2.Controls.Add(Me.rtbNota)
        Me.scGridNoteSubsol.Size = New System.Drawing.Size(611, 354)
        Me.scGridNoteSubsol.SplitterDistance = 176
        Me.scGridNoteSubsol.TabIndex = 2
        '
        'dgvNoteSubsol
        '
        Me.dgvNoteSubsol.AllowUserToAddRows = False
        Me.dgvNoteSubsol.AllowUserToDeleteRows = False
        Me.dgvNoteSubsol.AutoGerenareColoane = False
        Me.dgvNoteSubsol.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvNoteSubsol.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolcodNota, Me.dgcolcodColectieNota, Me.dgcolDenumireNota, Me.dgcolDetaliiNota})
        Me.dgvNoteSubsol.ContextMenuStrip = Me.cmsGrid
        Me.dgvNoteSubsol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvNoteSubsol.Location = New System.Drawing.Point(0, 0)
        Me.dgvNoteSubsol.Name = "dgvNoteSubsol"
        Me.dgvNoteSubsol.Size = New System.Drawing.Size(611, 176)
        Me.dgvNoteSubsol.TabIndex = 1
        '
        'dgcolcodNota
        '
        Me.dgcolcodNota.DataPropertyName = "codNota"
        Me.dgcolcodNota.HeaderText = "codNota"
        Me.dgcolcodNota.Name = "dgcolcodNota"
        Me.dgcolcodNota.ReadOnly = True
        Me.dgcolcodNota.Visible = False
        '
        'dgcolcodColectieNota
        '
        Me.dgcolcodColectieNota.DataPropertyName = "codColectie"
        Me.dgcolcodColectieNota.HeaderText = "Colectie"
        Me.dgcolcodColectieNota.Name = "dgcolcodColectieNota"
        Me.dgcolcodColectieNota.Visible = False
        '
        'dgcolDenumireNota
        '
        Me.dgcolDenumireNota.DataPropertyName = "Denumire"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgcolDenumireNota.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgcolDenumireNota.HeaderText = "Denumire"
        Me.dgcolDenumireNota.Name = "dgcolDenumireNota"
        Me.dgcolDenumireNota.Width = 300
        '
        'dgcolDetaliiNota
        '
        Me.dgcolDetaliiNota.DataPropertyName = "Detalii"
        Me.dgcolDetaliiNota.HeaderText = "Nota"
        Me.dgcolDetaliiNota.Name = "dgcolDetaliiNota"
        Me.dgcolDetaliiNota.ReadOnly = True
        '
        'rtbNota
        '
        Me.rtbNota.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbNota.Location = New System.Drawing.Point(0, 0)
        Me.rtbNota.Name = "rtbNota"
        Me.rtbNota.Size = New System.Drawing.Size(611, 174)
        Me.rtbNota.TabIndex = 0
        Me.rtbNota.Text = ""
        '
        'tpCheiCautare
        '
        Me.tpCheiCautare.Controls.Add(Me.scCheiCautare)
        Me.tpCheiCautare.Filled = False
        Me.tpCheiCautare.Location = New System.Drawing.Point(4, 22)
        Me.tpCheiCautare.Modificat = False
        Me.tpCheiCautare.Name = "tpCheiCautare"
        Me.tpCheiCautare.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCheiCautare.Size = New System.Drawing.Size(925, 360)
        Me.tpCheiCautare.TabIndex = 3
        Me.tpCheiCautare.Text = "Chei de cautare"
        Me.tpCheiCautare.UseVisualStyleBackColor = True
        '
        'scCheiCautare
        '
        Me.scCheiCautare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scCheiCautare.Location = New System.Drawing.Point(3, 3)
        Me.scCheiCautare.Name = "scCheiCautare"
        '
        'scCheiCautare.Panel1
        '
        Me.scCheiCautare.Panel1.Controls.Add(Me.trvCheiCautare)
        '
        'scCheiCautare.Panel2
        '
        Me.scCheiCautare.Panel2.Controls.Add(Me.dgvCheiCautare)
        Me.scCheiCautare.Size = New System.Drawing.Size(919, 354)
        Me.scCheiCautare.SplitterDistance = 304
        Me.scCheiCautare.TabIndex = 1
        '
        'trvCheiCautare
        '
        Me.trvCheiCautare.AfiseazaPozitieConcatenat = False
        Me.trvCheiCautare.AfiseazaSimbol = False
        Me.trvCheiCautare.AfiseazaWBS = False
        Me.trvCheiCautare.AutoCheckFii = False
        Me.trvCheiCautare.codParinteTop = CType(0, Long)
        Me.trvCheiCautare.ContextMenuStrip = Me.cmsTree
        Me.trvCheiCautare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvCheiCautare.HideSelection = False
        Me.trvCheiCautare.Location = New System.Drawing.Point(0, 0)
        Me.trvCheiCautare.Name = "trvCheiCautare"
        Me.trvCheiCautare.OrdonareNoduriInParinte = Nothing
        Me.trvCheiCautare.PierdeSelectiaLaClick = False
        Me.trvCheiCautare.SelectedDataSourceNode = Nothing
        Me.trvCheiCautare.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvCheiCautare.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvCheiCautare.SelectedNodeKeepsNodeIcon = False
        Me.trvCheiCautare.SelectNodeAfterEdit = True
        Me.trvCheiCautare.SelectNodeOnMouseDown = False
        Me.trvCheiCautare.Size = New System.Drawing.Size(304, 354)
        Me.trvCheiCautare.TabIndex = 0
        '
        'dgvCheiCautare
        '
        Me.dgvCheiCautare.AllowUserToAddRows = False
        Me.dgvCheiCautare.AllowUserToDeleteRows = False
        Me.dgvCheiCautare.AutoGenerateColumns = False
        Me.dgvCheiCautare.AutoGerenareColoane = False
        Me.dgvCheiCautare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCheiCautare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolCheieCautare, Me.dgcolTabelaCautare})
        Me.dgvCheiCautare.ContextMenuStrip = Me.cmsGrid
        Me.dgvCheiCautare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCheiCautare.Location = New System.Drawing.Point(0, 0)
        Me.dgvCheiCautare.Name = "dgvCheiCautare"
        Me.dgvCheiCautare.Size = New System.Drawing.Size(611, 354)
        Me.dgvCheiCautare.TabIndex = 1
        '
        'dgcolCheieCautare
        '
        Me.dgcolCheieCautare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolCheieCautare.DataPropertyName = "Cheie"
        Me.dgcolCheieCautare.HeaderText = "Cheie"
        Me.dgcolCheieCautare.Name = "dgcolCheieCautare"
        '
        'dgcolTabelaCautare
        '
        Me.dgcolTabelaCautare.DataPropertyName = "Tabela"
        Me.dgcolTabelaCautare.HeaderText = "Tabela"
        Me.dgcolTabelaCautare.Name = "dgcolTabelaCautare"
        Me.dgcolTabelaCautare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolTabelaCautare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcolTabelaCautare.Visible = False
        '
        'tpCriteriiFiltrare
        '
        Me.tpCriteriiFiltrare.Controls.Add(Me.spCriteriiFiltrare)
        Me.tpCriteriiFiltrare.Filled = False
        Me.tpCriteriiFiltrare.Location = New System.Drawing.Point(4, 22)
        Me.tpCriteriiFiltrare.Modificat = False
        Me.tpCriteriiFiltrare.Name = "tpCriteriiFiltrare"
        Me.tpCriteriiFiltrare.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCriteriiFiltrare.Size = New System.Drawing.Size(925, 360)
        Me.tpCriteriiFiltrare.TabIndex = 8
        Me.tpCriteriiFiltrare.Text = "Chei de filtrare"
        Me.tpCriteriiFiltrare.UseVisualStyleBackColor = True
        '
        'spCriteriiFiltrare
        '
        Me.spCriteriiFiltrare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spCriteriiFiltrare.Location = New System.Drawing.Point(3, 3)
        Me.spCriteriiFiltrare.Name = "spCriteriiFiltrare"
        '
        'spCriteriiFiltrare.Panel1
        '
        Me.spCriteriiFiltrare.Panel1.Controls.Add(Me.trvCriteriiFiltrare)
        '
        'spCriteriiFiltrare.Panel2
        '
        Me.spCriteriiFiltrare.Panel2.Controls.Add(Me.dgvCriteriiFiltrare)
        Me.spCriteriiFiltrare.Size = New System.Drawing.Size(919, 354)
        Me.spCriteriiFiltrare.SplitterDistance = 304
        Me.spCriteriiFiltrare.TabIndex = 2
        '
        'trvCriteriiFiltrare
        '
        Me.trvCriteriiFiltrare.AfiseazaPozitieConcatenat = False
        Me.trvCriteriiFiltrare.AfiseazaSimbol = False
        Me.trvCriteriiFiltrare.AfiseazaWBS = False
        Me.trvCriteriiFiltrare.AutoCheckFii = False
        Me.trvCriteriiFiltrare.codParinteTop = CType(0, Long)
        Me.trvCriteriiFiltrare.ContextMenuStrip = Me.cmsTree
        Me.trvCriteriiFiltrare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvCriteriiFiltrare.HideSelection = False
        Me.trvCriteriiFiltrare.Location = New System.Drawing.Point(0, 0)
        Me.trvCriteriiFiltrare.Name = "trvCriteriiFiltrare"
        Me.trvCriteriiFiltrare.OrdonareNoduriInParinte = Nothing
        Me.trvCriteriiFiltrare.PierdeSelectiaLaClick = False
        Me.trvCriteriiFiltrare.SelectedDataSourceNode = Nothing
        Me.trvCriteriiFiltrare.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvCriteriiFiltrare.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvCriteriiFiltrare.SelectedNodeKeepsNodeIcon = False
        Me.trvCriteriiFiltrare.SelectNodeAfterEdit = True
        Me.trvCriteriiFiltrare.SelectNodeOnMouseDown = False
        Me.trvCriteriiFiltrare.Size = New System.Drawing.Size(304, 354)
        Me.trvCriteriiFiltrare.TabIndex = 0
        '
        'dgvCriteriiFiltrare
        '
        Me.dgvCriteriiFiltrare.AllowUserToAddRows = False
        Me.dgvCriteriiFiltrare.AllowUserToDeleteRows = False
        Me.dgvCriteriiFiltrare.AutoGerenareColoane = False
        Me.dgvCriteriiFiltrare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCriteriiFiltrare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolNumeCheieFiltrare, Me.dgcolNumeFiltrare})
        Me.dgvCriteriiFiltrare.ContextMenuStrip = Me.cmsGrid
        Me.dgvCriteriiFiltrare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCriteriiFiltrare.Location = New System.Drawing.Point(0, 0)
        Me.dgvCriteriiFiltrare.Name = "dgvCriteriiFiltrare"
        Me.dgvCriteriiFiltrare.Size = New System.Drawing.Size(611, 354)
        Me.dgvCriteriiFiltrare.TabIndex = 1
        '
        'dgcolNumeCheieFiltrare
        '
        Me.dgcolNumeCheieFiltrare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolNumeCheieFiltrare.DataPropertyName = "Cheie"
        Me.dgcolNumeCheieFiltrare.HeaderText = "Cheie"
        Me.dgcolNumeCheieFiltrare.Name = "dgcolNumeCheieFiltrare"
        Me.dgcolNumeCheieFiltrare.Visible = False
        '
        'dgcolNumeFiltrare
        '
        Me.dgcolNumeFiltrare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolNumeFiltrare.DataPropertyName = "NumeFiltrare"
        Me.dgcolNumeFiltrare.HeaderText = "Nume filtrare"
        Me.dgcolNumeFiltrare.Name = "dgcolNumeFiltrare"
        '
        'tpParametrii
        '
        Me.tpParametrii.Controls.Add(Me.scParametrii)
        Me.tpParametrii.Filled = False
        Me.tpParametrii.Location = New System.Drawing.Point(4, 22)
        Me.tpParametrii.Modificat = False
        Me.tpParametrii.Name = "tpParametrii"
        Me.tpParametrii.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParametrii.Size = New System.Drawing.Size(925, 360)
        Me.tpParametrii.TabIndex = 10
        Me.tpParametrii.Text = "Parametri"
        Me.tpParametrii.UseVisualStyleBackColor = True
        '
        'scParametrii
        '
        Me.scParametrii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scParametrii.Location = New System.Drawing.Point(3, 3)
        Me.scParametrii.Name = "scParametrii"
        '
        'scParametrii.Panel1
        '
        Me.scParametrii.Panel1.Controls.Add(Me.trvParametrii)
        '
        'scParametrii.Panel2
        '
        Me.scParametrii.Panel2.Controls.Add(Me.dgvParametrii)
        Me.scParametrii.Size = New System.Drawing.Size(919, 354)
        Me.scParametrii.SplitterDistance = 304
        Me.scParametrii.TabIndex = 3
        '
        'trvParametrii
        '
        Me.trvParametrii.AfiseazaPozitieConcatenat = False
        Me.trvParametrii.AfiseazaSimbol = False
        Me.trvParametrii.AfiseazaWBS = False
        Me.trvParametrii.AutoCheckFii = False
        Me.trvParametrii.codParinteTop = CType(-1, Long)
        Me.trvParametrii.ContextMenuStrip = Me.cmsTree
        Me.trvParametrii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvParametrii.HideSelection = False
        Me.trvParametrii.Location = New System.Drawing.Point(0, 0)
        Me.trvParametrii.Name = "trvParametrii"
        Me.trvParametrii.OrdonareNoduriInParinte = Nothing
        Me.trvParametrii.PierdeSelectiaLaClick = False
        Me.trvParametrii.SelectedDataSourceNode = Nothing
        Me.trvParametrii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvParametrii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvParametrii.SelectedNodeKeepsNodeIcon = False
        Me.trvParametrii.SelectNodeAfterEdit = True
        Me.trvParametrii.SelectNodeOnMouseDown = False
        Me.trvParametrii.Size = New System.Drawing.Size(304, 354)
        Me.trvParametrii.TabIndex = 0
        '
        'dgvParametrii
        '
        Me.dgvParametrii.AllowUserToAddRows = False
        Me.dgvParametrii.AllowUserToDeleteRows = False
        Me.dgvParametrii.AutoGerenareColoane = False
        Me.dgvParametrii.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParametrii.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolSimbolParametrii, Me.dgcolDenumireParametrii, Me.dgcolUMParametrii, Me.dgcolFormulaParametrii})
        Me.dgvParametrii.ContextMenuStrip = Me.cmsGrid
        Me.dgvParametrii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvParametrii.Location = New System.Drawing.Point(0, 0)
        Me.dgvParametrii.Name = "dgvParametrii"
        Me.dgvParametrii.ReadOnly = True
        Me.dgvParametrii.Size = New System.Drawing.Size(611, 354)
        Me.dgvParametrii.TabIndex = 1
        '
        'dgcolSimbolParametrii
        '
        Me.dgcolSimbolParametrii.DataPropertyName = "Simbol"
        Me.dgcolSimbolParametrii.HeaderText = "Simbol"
        Me.dgcolSimbolParametrii.Name = "dgcolSimbolParametrii"
        Me.dgcolSimbolParametrii.ReadOnly = True
        '
        'dgcolDenumireParametrii
        '
        Me.dgcolDenumireParametrii.DataPropertyName = "Denumire"
        Me.dgcolDenumireParametrii.HeaderText = "Denumire"
        Me.dgcolDenumireParametrii.Name = "dgcolDenumireParametrii"
        Me.dgcolDenumireParametrii.ReadOnly = True
        Me.dgcolDenumireParametrii.Width = 150
        '
        'dgcolUMParametrii
        '
        Me.dgcolUMParametrii.DataPropertyName = "UM"
        Me.dgcolUMParametrii.HeaderText = "UM"
        Me.dgcolUMParametrii.Name = "dgcolUMParametrii"
        Me.dgcolUMParametrii.ReadOnly = True
        '
        'dgcolFormulaParametrii
        '
        Me.dgcolFormulaParametrii.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolFormulaParametrii.DataPropertyName = "Formula"
        Me.dgcolFormulaParametrii.HeaderText = "Formula predefinita"
        Me.dgcolFormulaParametrii.Name = "dgcolFormulaParametrii"
        Me.dgcolFormulaParametrii.ReadOnly = True
        '
        'tpRapoarte
        '
        Me.tpRapoarte.Controls.Add(Me.dgvRapoarte)
        Me.tpRapoarte.Filled = False
        Me.tpRapoarte.Location = New System.Drawing.Point(4, 22)
        Me.tpRapoarte.Modificat = False
        Me.tpRapoarte.Name = "tpRapoarte"
        Me.tpRapoarte.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRapoarte.Size = New System.Drawing.Size(925, 360)
        Me.tpRapoarte.TabIndex = 11
        Me.tpRapoarte.Text = "Rapoarte"
        Me.tpRapoarte.UseVisualStyleBackColor = True
        '
        'dgvRapoarte
        '
        Me.dgvRapoarte.AllowUserToAddRows = False
        Me.dgvRapoarte.AllowUserToDeleteRows = False
        Me.dgvRapoarte.AutoGenerateColumns = False
        Me.dgvRapoarte.AutoGerenareColoane = False
        Me.dgvRapoarte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRapoarte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDenumireRapoarte, Me.dgcolDescriereRapoarte})
        Me.dgvRapoarte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRapoarte.Location = New System.Drawing.Point(3, 3)
        Me.dgvRapoarte.Name = "dgvRapoarte"
        Me.dgvRapoarte.Size = New System.Drawing.Size(919, 354)
        Me.dgvRapoarte.TabIndex = 1
        '
        'tsbCautare
        '
        Me.tsbCautare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmbOptiuni, Me.ToolStripSeparator2, Me.txtCauta, Me.btnCautare})
        Me.tsbCautare.Location = New System.Drawing.Point(0, 0)
        Me.tsbCautare.Name = "tsbCautare"
        Me.tsbCautare.Size = New System.Drawing.Size(957, 25)
        Me.tsbCautare.TabIndex = 5
        Me.tsbCautare.Text = "ToolStrip1"
        '
        'cmbOptiuni
        '
        Me.cmbOptiuni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOptiuni.Items.AddRange(New Object() {"incepe cu...", "contin...", "incepe cu... si contin...", "se termina cu...", "exact"})
        Me.cmbOptiuni.Name = "cmbOptiuni"
        Me.cmbOptiuni.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'txtCauta
        '
        Me.txtCauta.Name = "txtCauta"
        Me.txtCauta.Size = New System.Drawing.Size(160, 25)
        '
        'btnCautare
        '
        Me.btnCautare.BackgroundImage = My.Resources.Resources.Editare_Cautare_2
        Me.btnCautare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCautare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.btnCautare.Image = CType(resources.GetObject("btnCautare.Image"), System.Drawing.Image)
        Me.btnCautare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCautare.Name = "btnCautare"
        Me.btnCautare.Size = New System.Drawing.Size(23, 22)
        Me.btnCautare.Text = "Cauta"
        '
        'dgcolDenumireRapoarte
        '
        Me.dgcolDenumireRapoarte.DataPropertyName = "Denumire"
        Me.dgcolDenumireRapoarte.HeaderText = "Denumire"
        Me.dgcolDenumireRapoarte.Name = "dgcolDenumireRapoarte"
        Me.dgcolDenumireRapoarte.ReadOnly = True
        Me.dgcolDenumireRapoarte.Width = 150
        '
        'dgcolDescriereRapoarte
        '
        Me.dgcolDescriereRapoarte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolDescriereRapoarte.DataPropertyName = "DescriereAlternativa"
        Me.dgcolDescriereRapoarte.HeaderText = "Descriere"
        Me.dgcolDescriereRapoarte.Name = "dgcolDescriereRapoarte"
        Me.dgcolDescriereRapoarte.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgcolDescriereRapoarte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmComponenteAnexe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(957, 465)
        Me.Controls.Add(Me.tsbCautare)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnAdaugare)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.MinimumSize = New System.Drawing.Size(688, 377)
        Me.Name = "frmComponenteAnexe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurare componente anexe"
        Me.cmsTree.ResumeLayout(False)
        Me.cmsGrid.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridViewExport1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpUM.ResumeLayout(False)
        Me.scUM.Panel1.ResumeLayout(False)
        Me.scUM.Panel2.ResumeLayout(False)
        Me.scUM.ResumeLayout(False)
        CType(Me.dgvUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpIndiciRecapitulatie.ResumeLayout(False)
        Me.scIndiciRecapitulatie.Panel1.ResumeLayout(False)
        Me.scIndiciRecapitulatie.Panel2.ResumeLayout(False)
        Me.scIndiciRecapitulatie.ResumeLayout(False)
        CType(Me.dgvIndiciRecapitulatie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpParteneri.ResumeLayout(False)
        Me.scParteneri.Panel1.ResumeLayout(False)
        Me.scParteneri.Panel2.ResumeLayout(False)
        Me.scParteneri.ResumeLayout(False)
        CType(Me.dgvParteneri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFiseTehnice.ResumeLayout(False)
        Me.scFiseTehnice.Panel1.ResumeLayout(False)
        Me.scFiseTehnice.Panel2.ResumeLayout(False)
        Me.scFiseTehnice.ResumeLayout(False)
        CType(Me.dgvFiseTehnice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDocumenteExterne.ResumeLayout(False)
        Me.scDocumenteExterne.Panel1.ResumeLayout(False)
        Me.scDocumenteExterne.Panel2.ResumeLayout(False)
        Me.scDocumenteExterne.ResumeLayout(False)
        CType(Me.dgvDocumenteExterne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCategMijlTr.ResumeLayout(False)
        Me.scCategMijlTr.Panel1.ResumeLayout(False)
        Me.scCategMijlTr.Panel2.ResumeLayout(False)
        Me.scCategMijlTr.ResumeLayout(False)
        CType(Me.dgvCategMijlTr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpNoteSubsol.ResumeLayout(False)
        Me.scNoteSubsol.Panel1.ResumeLayout(False)
        Me.scNoteSubsol.Panel2.ResumeLayout(False)
        Me.scNoteSubsol.ResumeLayout(False)
        Me.scGridNoteSubsol.Panel1.ResumeLayout(False)
        Me.scGridNoteSubsol.Panel2.ResumeLayout(False)
        Me.scGridNoteSubsol.ResumeLayout(False)
        CType(Me.dgvNoteSubsol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCheiCautare.ResumeLayout(False)
        Me.scCheiCautare.Panel1.ResumeLayout(False)
        Me.scCheiCautare.Panel2.ResumeLayout(False)
        Me.scCheiCautare.ResumeLayout(False)
        CType(Me.dgvCheiCautare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCriteriiFiltrare.ResumeLayout(False)
        Me.spCriteriiFiltrare.Panel1.ResumeLayout(False)
        Me.spCriteriiFiltrare.Panel2.ResumeLayout(False)
        Me.spCriteriiFiltrare.ResumeLayout(False)
        CType(Me.dgvCriteriiFiltrare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpParametrii.ResumeLayout(False)
        Me.scParametrii.Panel1.ResumeLayout(False)
        Me.scParametrii.Panel2.ResumeLayout(False)
        Me.scParametrii.ResumeLayout(False)
        CType(Me.dgvParametrii, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRapoarte.ResumeLayout(False)
        CType(Me.dgvRapoarte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsbCautare.ResumeLayout(False)
        Me.tsbCautare.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

#End Region

End Class
