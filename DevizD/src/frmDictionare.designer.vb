Partial Class frmDictionare
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDictionare))
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmsDictionare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareDictionar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRedenumireDictionar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergereDictionar = New System.Windows.Forms.ToolStripMenuItem
        Me.PreiaTermeniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaTermeniInvestitiiTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaTermeniIndicatoareTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaTermeniResurseTree = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.dgvAliasuri = New GarneTo.Utilitare.DataGridViewExport
        Me.cmsTermeni = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugatermen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaTermeniGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaTermeniInvestitiiGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaTermeniIndicatoareGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaTermeniResurseGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaDenumireaOriginala = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInlocuire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergeTermen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiFiltru = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFiltruIncepeCuValoare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFiltruContineValoare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFiltruIncepeCuSiContineValoare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLblFiltruIncepe = New GarneTo.Utilitare.LabelTextBox
        Me.tsmiLblFiltruContine = New GarneTo.Utilitare.LabelTextBox
        Me.tsmiLblFiltruIncepeContine = New GarneTo.Utilitare.LabelTextBox
        Me.tsmiEliminareFiltruColoana = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEliminareFiltru = New System.Windows.Forms.ToolStripMenuItem
        Me.tsDictionar = New System.Windows.Forms.ToolStrip
        Me.tsbtnNormeCompuseDictionar = New System.Windows.Forms.ToolStripButton
        Me.tsbtnArticolDictionar = New System.Windows.Forms.ToolStripButton
        Me.tsbtnListaResurseDictionar = New System.Windows.Forms.ToolStripButton
        Me.tsbtnMaterialDictionar = New System.Windows.Forms.ToolStripButton
        Me.tsbtnManoperaDictionar = New System.Windows.Forms.ToolStripButton
        Me.tsbtnUtilajDictionar = New System.Windows.Forms.ToolStripButton
        Me.tsbtnTransportDictionar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.splContGrid = New System.Windows.Forms.SplitContainer
        Me.txtAlias = New System.Windows.Forms.TextBox
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.txtDenumireOriginala = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.trvDictionare = New System.Windows.Forms.TreeView
        Me.bkwTermeni = New System.ComponentModel.BackgroundWorker
        Me.bkwAduTermeniIndicatoare = New System.ComponentModel.BackgroundWorker
        Me.cmsCapTabel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.bkwAduTermeniInvestitii = New System.ComponentModel.BackgroundWorker
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_codTermen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_codDictionar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_codResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Dictionar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Resursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Tip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_TipStr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Predefinit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmsDictionare.SuspendLayout()
        CType(Me.dgvAliasuri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTermeni.SuspendLayout()
        Me.tsDictionar.SuspendLayout()
        Me.splContGrid.Panel1.SuspendLayout()
        Me.splContGrid.Panel2.SuspendLayout()
        Me.splContGrid.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsDictionare
        '
        Me.cmsDictionare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareDictionar, Me.tsmiRedenumireDictionar, Me.tsmiStergereDictionar, Me.PreiaTermeniToolStripMenuItem})
        Me.cmsDictionare.Name = "cmsDictionare"
        Me.cmsDictionare.Size = New System.Drawing.Size(189, 92)
        '
        'tsmiAdaugareDictionar
        '
        Me.tsmiAdaugareDictionar.Name = "tsmiAdaugareDictionar"
        Me.tsmiAdaugareDictionar.Size = New System.Drawing.Size(188, 22)
        Me.tsmiAdaugareDictionar.Text = "Adaugare dictionar"
        '
        'tsmiRedenumireDictionar
        '
        Me.tsmiRedenumireDictionar.Name = "tsmiRedenumireDictionar"
        Me.tsmiRedenumireDictionar.Size = New System.Drawing.Size(188, 22)
        Me.tsmiRedenumireDictionar.Text = "Redenumire dictionar"
        '
        'tsmiStergereDictionar
        '
        Me.tsmiStergereDictionar.Name = "tsmiStergereDictionar"
        Me.tsmiStergereDictionar.Size = New System.Drawing.Size(188, 22)
        Me.tsmiStergereDictionar.Text = "Stergere dictionar"
        '
        'PreiaTermeniToolStripMenuItem
        '
        Me.PreiaTermeniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreiaTermeniInvestitiiTree, Me.tsmiPreiaTermeniIndicatoareTree, Me.tsmiPreiaTermeniResurseTree})
        Me.PreiaTermeniToolStripMenuItem.Name = "PreiaTermeniToolStripMenuItem"
        Me.PreiaTermeniToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PreiaTermeniToolStripMenuItem.Text = "Preia termeni"
        '
        'tsmiPreiaTermeniInvestitiiTree
        '
        Me.tsmiPreiaTermeniInvestitiiTree.Name = "tsmiPreiaTermeniInvestitiiTree"
        Me.tsmiPreiaTermeniInvestitiiTree.Size = New System.Drawing.Size(133, 22)
        Me.tsmiPreiaTermeniInvestitiiTree.Text = "Investitii"
        '
        'tsmiPreiaTermeniIndicatoareTree
        '
        Me.tsmiPreiaTermeniIndicatoareTree.Name = "tsmiPreiaTermeniIndicatoareTree"
        Me.tsmiPreiaTermeniIndicatoareTree.Size = New System.Drawing.Size(133, 22)
        Me.tsmiPreiaTermeniIndicatoareTree.Text = "Indicatoare"
        '
        'tsmiPreiaTermeniResurseTree
        '
        Me.tsmiPreiaTermeniResurseTree.Enabled = False
        Me.tsmiPreiaTermeniResurseTree.Name = "tsmiPreiaTermeniResurseTree"
        Me.tsmiPreiaTermeniResurseTree.Size = New System.Drawing.Size(133, 22)
        Me.tsmiPreiaTermeniResurseTree.Text = "Resurse"
        Me.tsmiPreiaTermeniResurseTree.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(663, 14)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(582, 14)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'dgvAliasuri
        '
        Me.dgvAliasuri.AllowUserToAddRows = False
        Me.dgvAliasuri.AllowUserToDeleteRows = False
        Me.dgvAliasuri.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAliasuri.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAliasuri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAliasuri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_codTermen, Me.dgvtbc_codDictionar, Me.dgvtbc_codResursa, Me.dgvtbc_Dictionar, Me.dgvtbc_Simbol, Me.dgvtbc_Resursa, Me.dgvtbc_Denumire, Me.dgvtbc_Tip, Me.dgvtbc_TipStr, Me.dgvtbc_Predefinit})
        Me.dgvAliasuri.ContextMenuStrip = Me.cmsTermeni
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAliasuri.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAliasuri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAliasuri.GridColor = System.Drawing.Color.Silver
        Me.dgvAliasuri.Location = New System.Drawing.Point(0, 0)
        Me.dgvAliasuri.Name = "dgvAliasuri"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAliasuri.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAliasuri.Size = New System.Drawing.Size(750, 533)
        Me.dgvAliasuri.TabIndex = 0
        '
        'cmsTermeni
        '
        Me.cmsTermeni.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugatermen, Me.tsmiPreiaTermeniGrid, Me.tsmiPreiaDenumireaOriginala, Me.tsmiInlocuire, Me.tsmiStergeTermen, Me.ToolStripMenuItem1, Me.tsmiFiltru, Me.tsmiEliminareFiltruColoana, Me.tsmiEliminareFiltru})
        Me.cmsTermeni.Name = "cmsTermeni"
        Me.cmsTermeni.Size = New System.Drawing.Size(210, 186)
        '
        'tsmiAdaugatermen
        '
        Me.tsmiAdaugatermen.Name = "tsmiAdaugatermen"
        Me.tsmiAdaugatermen.Size = New System.Drawing.Size(209, 22)
        Me.tsmiAdaugatermen.Text = "Duplicare"
        '
        'tsmiPreiaTermeniGrid
        '
        Me.tsmiPreiaTermeniGrid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreiaTermeniInvestitiiGrid, Me.tsmiPreiaTermeniIndicatoareGrid, Me.tsmiPreiaTermeniResurseGrid})
        Me.tsmiPreiaTermeniGrid.Name = "tsmiPreiaTermeniGrid"
        Me.tsmiPreiaTermeniGrid.Size = New System.Drawing.Size(209, 22)
        Me.tsmiPreiaTermeniGrid.Text = "Preia termeni"
        '
        'tsmiPreiaTermeniInvestitiiGrid
        '
        Me.tsmiPreiaTermeniInvestitiiGrid.Name = "tsmiPreiaTermeniInvestitiiGrid"
        Me.tsmiPreiaTermeniInvestitiiGrid.Size = New System.Drawing.Size(133, 22)
        Me.tsmiPreiaTermeniInvestitiiGrid.Text = "Investitii"
        '
        'tsmiPreiaTermeniIndicatoareGrid
        '
        Me.tsmiPreiaTermeniIndicatoareGrid.Name = "tsmiPreiaTermeniIndicatoareGrid"
        Me.tsmiPreiaTermeniIndicatoareGrid.Size = New System.Drawing.Size(133, 22)
        Me.tsmiPreiaTermeniIndicatoareGrid.Text = "Indicatoare"
        '
        'tsmiPreiaTermeniResurseGrid
        '
        Me.tsmiPreiaTermeniResurseGrid.Enabled = False
        Me.tsmiPreiaTermeniResurseGrid.Name = "tsmiPreiaTermeniResurseGrid"
        Me.tsmiPreiaTermeniResurseGrid.Size = New System.Drawing.Size(133, 22)
        Me.tsmiPreiaTermeniResurseGrid.Text = "Resurse"
        Me.tsmiPreiaTermeniResurseGrid.Visible = False
        '
        'tsmiPreiaDenumireaOriginala
        '
        Me.tsmiPreiaDenumireaOriginala.Name = "tsmiPreiaDenumireaOriginala"
        Me.tsmiPreiaDenumireaOriginala.Size = New System.Drawing.Size(209, 22)
        Me.tsmiPreiaDenumireaOriginala.Text = "Preia denumirea originala"
        '
        'tsmiInlocuire
        '
        Me.tsmiInlocuire.Name = "tsmiInlocuire"
        Me.tsmiInlocuire.Size = New System.Drawing.Size(209, 22)
        Me.tsmiInlocuire.Text = "Inlocuire"
        '
        'tsmiStergeTermen
        '
        Me.tsmiStergeTermen.Name = "tsmiStergeTermen"
        Me.tsmiStergeTermen.Size = New System.Drawing.Size(209, 22)
        Me.tsmiStergeTermen.Text = "Sterge termen"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(206, 6)
        '
        'tsmiFiltru
        '
        Me.tsmiFiltru.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFiltruIncepeCuValoare, Me.tsmiFiltruContineValoare, Me.tsmiFiltruIncepeCuSiContineValoare, Me.tsmiLblFiltruIncepe, Me.tsmiLblFiltruContine, Me.tsmiLblFiltruIncepeContine})
        Me.tsmiFiltru.Name = "tsmiFiltru"
        Me.tsmiFiltru.Size = New System.Drawing.Size(209, 22)
        Me.tsmiFiltru.Text = "Filtru"
        '
        'tsmiFiltruIncepeCuValoare
        '
        Me.tsmiFiltruIncepeCuValoare.Name = "tsmiFiltruIncepeCuValoare"
        Me.tsmiFiltruIncepeCuValoare.Size = New System.Drawing.Size(338, 22)
        Me.tsmiFiltruIncepeCuValoare.Text = "Incepe cu ... Valoare"
        Me.tsmiFiltruIncepeCuValoare.Visible = False
        '
        'tsmiFiltruContineValoare
        '
        Me.tsmiFiltruContineValoare.Name = "tsmiFiltruContineValoare"
        Me.tsmiFiltruContineValoare.Size = New System.Drawing.Size(338, 22)
        Me.tsmiFiltruContineValoare.Text = "Contine ... Valoare"
        Me.tsmiFiltruContineValoare.Visible = False
        '
        'tsmiFiltruIncepeCuSiContineValoare
        '
        Me.tsmiFiltruIncepeCuSiContineValoare.Name = "tsmiFiltruIncepeCuSiContineValoare"
        Me.tsmiFiltruIncepeCuSiContineValoare.Size = New System.Drawing.Size(338, 22)
        Me.tsmiFiltruIncepeCuSiContineValoare.Text = "Incepe cu ... si contine ... Valoare"
        Me.tsmiFiltruIncepeCuSiContineValoare.Visible = False
        '
        'tsmiLblFiltruIncepe
        '
        Me.tsmiLblFiltruIncepe.BackColor = System.Drawing.Color.Transparent
        Me.tsmiLblFiltruIncepe.Name = "tsmiLblFiltruIncepe"
        Me.tsmiLblFiltruIncepe.Size = New System.Drawing.Size(278, 26)
        Me.tsmiLblFiltruIncepe.TextLabelPanou = ""
        Me.tsmiLblFiltruIncepe.TextPanou = ""
        '
        'tsmiLblFiltruContine
        '
        Me.tsmiLblFiltruContine.BackColor = System.Drawing.Color.Transparent
        Me.tsmiLblFiltruContine.Name = "tsmiLblFiltruContine"
        Me.tsmiLblFiltruContine.Size = New System.Drawing.Size(225, 26)
        Me.tsmiLblFiltruContine.TextLabelPanou = ""
        Me.tsmiLblFiltruContine.TextPanou = ""
        '
        'tsmiLblFiltruIncepeContine
        '
        Me.tsmiLblFiltruIncepeContine.BackColor = System.Drawing.Color.Transparent
        Me.tsmiLblFiltruIncepeContine.Name = "tsmiLblFiltruIncepeContine"
        Me.tsmiLblFiltruIncepeContine.Size = New System.Drawing.Size(225, 26)
        Me.tsmiLblFiltruIncepeContine.Text = "LabelTextBox1"
        Me.tsmiLblFiltruIncepeContine.TextLabelPanou = ""
        Me.tsmiLblFiltruIncepeContine.TextPanou = ""
        '
        'tsmiEliminareFiltruColoana
        '
        Me.tsmiEliminareFiltruColoana.Name = "tsmiEliminareFiltruColoana"
        Me.tsmiEliminareFiltruColoana.Size = New System.Drawing.Size(209, 22)
        Me.tsmiEliminareFiltruColoana.Text = "Eliminare filtru coloana"
        '
        'tsmiEliminareFiltru
        '
        Me.tsmiEliminareFiltru.Name = "tsmiEliminareFiltru"
        Me.tsmiEliminareFiltru.Size = New System.Drawing.Size(209, 22)
        Me.tsmiEliminareFiltru.Text = "Eliminare filtru"
        '
        'tsDictionar
        '
        Me.tsDictionar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnNormeCompuseDictionar, Me.tsbtnArticolDictionar, Me.tsbtnListaResurseDictionar, Me.tsbtnMaterialDictionar, Me.tsbtnManoperaDictionar, Me.tsbtnUtilajDictionar, Me.tsbtnTransportDictionar, Me.ToolStripButton6, Me.ToolStripButton7})
        Me.tsDictionar.Location = New System.Drawing.Point(0, 0)
        Me.tsDictionar.Name = "tsDictionar"
        Me.tsDictionar.Size = New System.Drawing.Size(1099, 25)
        Me.tsDictionar.TabIndex = 101
        Me.tsDictionar.Text = "ToolStrip2"
        Me.tsDictionar.Visible = False
        '
        'tsbtnNormeCompuseDictionar
        '
        Me.tsbtnNormeCompuseDictionar.AutoSize = False
        Me.tsbtnNormeCompuseDictionar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnNormeCompuseDictionar.Image = CType(resources.GetObject("tsbtnNormeCompuseDictionar.Image"), System.Drawing.Image)
        Me.tsbtnNormeCompuseDictionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnNormeCompuseDictionar.Name = "tsbtnNormeCompuseDictionar"
        Me.tsbtnNormeCompuseDictionar.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnNormeCompuseDictionar.Text = "Norme compuse"
        Me.tsbtnNormeCompuseDictionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnNormeCompuseDictionar.Visible = False
        '
        'tsbtnArticolDictionar
        '
        Me.tsbtnArticolDictionar.AutoSize = False
        Me.tsbtnArticolDictionar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnArticolDictionar.Image = CType(resources.GetObject("tsbtnArticolDictionar.Image"), System.Drawing.Image)
        Me.tsbtnArticolDictionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnArticolDictionar.Name = "tsbtnArticolDictionar"
        Me.tsbtnArticolDictionar.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnArticolDictionar.Text = "Articol"
        Me.tsbtnArticolDictionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnArticolDictionar.Visible = False
        '
        'tsbtnListaResurseDictionar
        '
        Me.tsbtnListaResurseDictionar.AutoSize = False
        Me.tsbtnListaResurseDictionar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnListaResurseDictionar.Image = CType(resources.GetObject("tsbtnListaResurseDictionar.Image"), System.Drawing.Image)
        Me.tsbtnListaResurseDictionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnListaResurseDictionar.Name = "tsbtnListaResurseDictionar"
        Me.tsbtnListaResurseDictionar.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnListaResurseDictionar.Text = "Liste anexe"
        Me.tsbtnListaResurseDictionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnListaResurseDictionar.Visible = False
        '
        'tsbtnMaterialDictionar
        '
        Me.tsbtnMaterialDictionar.AutoSize = False
        Me.tsbtnMaterialDictionar.Checked = True
        Me.tsbtnMaterialDictionar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbtnMaterialDictionar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnMaterialDictionar.Image = CType(resources.GetObject("tsbtnMaterialDictionar.Image"), System.Drawing.Image)
        Me.tsbtnMaterialDictionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMaterialDictionar.Name = "tsbtnMaterialDictionar"
        Me.tsbtnMaterialDictionar.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnMaterialDictionar.Text = "Material"
        Me.tsbtnMaterialDictionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnMaterialDictionar.Visible = False
        '
        'tsbtnManoperaDictionar
        '
        Me.tsbtnManoperaDictionar.AutoSize = False
        Me.tsbtnManoperaDictionar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnManoperaDictionar.Image = CType(resources.GetObject("tsbtnManoperaDictionar.Image"), System.Drawing.Image)
        Me.tsbtnManoperaDictionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnManoperaDictionar.Name = "tsbtnManoperaDictionar"
        Me.tsbtnManoperaDictionar.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnManoperaDictionar.Text = "Manopera"
        Me.tsbtnManoperaDictionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnManoperaDictionar.Visible = False
        '
        'tsbtnUtilajDictionar
        '
        Me.tsbtnUtilajDictionar.AutoSize = False
        Me.tsbtnUtilajDictionar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnUtilajDictionar.Image = CType(resources.GetObject("tsbtnUtilajDictionar.Image"), System.Drawing.Image)
        Me.tsbtnUtilajDictionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnUtilajDictionar.Name = "tsbtnUtilajDictionar"
        Me.tsbtnUtilajDictionar.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnUtilajDictionar.Text = "Utilaj"
        Me.tsbtnUtilajDictionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnUtilajDictionar.Visible = False
        '
        'tsbtnTransportDictionar
        '
        Me.tsbtnTransportDictionar.AutoSize = False
        Me.tsbtnTransportDictionar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnTransportDictionar.Image = CType(resources.GetObject("tsbtnTransportDictionar.Image"), System.Drawing.Image)
        Me.tsbtnTransportDictionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnTransportDictionar.Name = "tsbtnTransportDictionar"
        Me.tsbtnTransportDictionar.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnTransportDictionar.Text = "Transport"
        Me.tsbtnTransportDictionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnTransportDictionar.Visible = False
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.AutoSize = False
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Salvare"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.AutoSize = False
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "Salvare Ca"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(285, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 621)
        Me.Splitter1.TabIndex = 103
        Me.Splitter1.TabStop = False
        '
        'splContGrid
        '
        Me.splContGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splContGrid.Location = New System.Drawing.Point(288, 0)
        Me.splContGrid.Name = "splContGrid"
        Me.splContGrid.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splContGrid.Panel1
        '
        Me.splContGrid.Panel1.Controls.Add(Me.txtAlias)
        Me.splContGrid.Panel1.Controls.Add(Me.Splitter2)
        Me.splContGrid.Panel1.Controls.Add(Me.txtDenumireOriginala)
        Me.splContGrid.Panel1.Controls.Add(Me.Label1)
        '
        'splContGrid.Panel2
        '
        Me.splContGrid.Panel2.Controls.Add(Me.pnlBottom)
        Me.splContGrid.Panel2.Controls.Add(Me.dgvAliasuri)
        Me.splContGrid.Size = New System.Drawing.Size(750, 621)
        Me.splContGrid.SplitterDistance = 84
        Me.splContGrid.TabIndex = 104
        '
        'txtAlias
        '
        Me.txtAlias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAlias.Location = New System.Drawing.Point(387, 0)
        Me.txtAlias.Multiline = True
        Me.txtAlias.Name = "txtAlias"
        Me.txtAlias.Size = New System.Drawing.Size(363, 84)
        Me.txtAlias.TabIndex = 1
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(382, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(5, 84)
        Me.Splitter2.TabIndex = 4
        Me.Splitter2.TabStop = False
        '
        'txtDenumireOriginala
        '
        Me.txtDenumireOriginala.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDenumireOriginala.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtDenumireOriginala.Location = New System.Drawing.Point(0, 0)
        Me.txtDenumireOriginala.Multiline = True
        Me.txtDenumireOriginala.Name = "txtDenumireOriginala"
        Me.txtDenumireOriginala.ReadOnly = True
        Me.txtDenumireOriginala.Size = New System.Drawing.Size(382, 84)
        Me.txtDenumireOriginala.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(379, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Alias"
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnOK)
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 484)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(750, 49)
        Me.pnlBottom.TabIndex = 7
        Me.pnlBottom.Visible = False
        '
        'trvDictionare
        '
        Me.trvDictionare.BackColor = System.Drawing.Color.WhiteSmoke
        Me.trvDictionare.ContextMenuStrip = Me.cmsDictionare
        Me.trvDictionare.Dock = System.Windows.Forms.DockStyle.Left
        Me.trvDictionare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trvDictionare.HideSelection = False
        Me.trvDictionare.Location = New System.Drawing.Point(0, 0)
        Me.trvDictionare.Name = "trvDictionare"
        Me.trvDictionare.Size = New System.Drawing.Size(285, 621)
        Me.trvDictionare.TabIndex = 105
        '
        'bkwTermeni
        '
        '
        'bkwAduTermeniIndicatoare
        '
        '
        'cmsCapTabel
        '
        Me.cmsCapTabel.Name = "cmsCapTabel"
        Me.cmsCapTabel.Size = New System.Drawing.Size(61, 4)
        '
        'bkwAduTermeniInvestitii
        '
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "codTermen"
        Me.DataGridViewTextBoxColumn1.HeaderText = "codTermen"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "codDictionar"
        Me.DataGridViewTextBoxColumn2.HeaderText = "codDictionar"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "codResursa"
        Me.DataGridViewTextBoxColumn3.HeaderText = "codResursa"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Dictionar"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "SimbolResursa"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cod/Simbol"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Resursa"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Denumire originala"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 240
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Denumire"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn7.HeaderText = "Alias"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 240
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Tip"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TipStr"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'dgvtbc_codTermen
        '
        Me.dgvtbc_codTermen.DataPropertyName = "codTermen"
        Me.dgvtbc_codTermen.HeaderText = "codTermen"
        Me.dgvtbc_codTermen.Name = "dgvtbc_codTermen"
        Me.dgvtbc_codTermen.ReadOnly = True
        Me.dgvtbc_codTermen.Visible = False
        '
        'dgvtbc_codDictionar
        '
        Me.dgvtbc_codDictionar.DataPropertyName = "codDictionar"
        Me.dgvtbc_codDictionar.HeaderText = "codDictionar"
        Me.dgvtbc_codDictionar.Name = "dgvtbc_codDictionar"
        Me.dgvtbc_codDictionar.ReadOnly = True
        Me.dgvtbc_codDictionar.Visible = False
        '
        'dgvtbc_codResursa
        '
        Me.dgvtbc_codResursa.DataPropertyName = "codResursa"
        Me.dgvtbc_codResursa.HeaderText = "codResursa"
        Me.dgvtbc_codResursa.Name = "dgvtbc_codResursa"
        Me.dgvtbc_codResursa.ReadOnly = True
        Me.dgvtbc_codResursa.Visible = False
        '
        'dgvtbc_Dictionar
        '
        Me.dgvtbc_Dictionar.HeaderText = "Dictionar"
        Me.dgvtbc_Dictionar.Name = "dgvtbc_Dictionar"
        Me.dgvtbc_Dictionar.ReadOnly = True
        Me.dgvtbc_Dictionar.Visible = False
        Me.dgvtbc_Dictionar.Width = 120
        '
        'dgvtbc_Simbol
        '
        Me.dgvtbc_Simbol.DataPropertyName = "SimbolResursa"
        Me.dgvtbc_Simbol.HeaderText = "Simbol"
        Me.dgvtbc_Simbol.Name = "dgvtbc_Simbol"
        Me.dgvtbc_Simbol.ReadOnly = True
        '
        'dgvtbc_Resursa
        '
        Me.dgvtbc_Resursa.DataPropertyName = "Resursa"
        Me.dgvtbc_Resursa.HeaderText = "Resursa"
        Me.dgvtbc_Resursa.Name = "dgvtbc_Resursa"
        Me.dgvtbc_Resursa.ReadOnly = True
        Me.dgvtbc_Resursa.Width = 240
        '
        'dgvtbc_Denumire
        '
        Me.dgvtbc_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbc_Denumire.HeaderText = "Denumire"
        Me.dgvtbc_Denumire.Name = "dgvtbc_Denumire"
        Me.dgvtbc_Denumire.Width = 240
        '
        'dgvtbc_Tip
        '
        Me.dgvtbc_Tip.DataPropertyName = "Tip"
        Me.dgvtbc_Tip.HeaderText = "Tip"
        Me.dgvtbc_Tip.Name = "dgvtbc_Tip"
        Me.dgvtbc_Tip.ReadOnly = True
        Me.dgvtbc_Tip.Visible = False
        Me.dgvtbc_Tip.Width = 80
        '
        'dgvtbc_TipStr
        '
        Me.dgvtbc_TipStr.DataPropertyName = "TipStr"
        Me.dgvtbc_TipStr.HeaderText = "Tip"
        Me.dgvtbc_TipStr.Name = "dgvtbc_TipStr"
        Me.dgvtbc_TipStr.ReadOnly = True
        Me.dgvtbc_TipStr.Visible = False
        Me.dgvtbc_TipStr.Width = 50
        '
        'dgvtbc_Predefinit
        '
        Me.dgvtbc_Predefinit.DataPropertyName = "Predefinit"
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        Me.dgvtbc_Predefinit.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvtbc_Predefinit.HeaderText = "P"
        Me.dgvtbc_Predefinit.Name = "dgvtbc_Predefinit"
        Me.dgvtbc_Predefinit.ReadOnly = True
        Me.dgvtbc_Predefinit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_Predefinit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgvtbc_Predefinit.Width = 20
        '
        'frmDictionare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1038, 621)
        Me.Controls.Add(Me.splContGrid)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.trvDictionare)
        Me.Controls.Add(Me.tsDictionar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDictionare"
        Me.Text = "Dictionare"
        Me.cmsDictionare.ResumeLayout(False)
        CType(Me.dgvAliasuri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTermeni.ResumeLayout(False)
        Me.tsDictionar.ResumeLayout(False)
        Me.tsDictionar.PerformLayout()
        Me.splContGrid.Panel1.ResumeLayout(False)
        Me.splContGrid.Panel1.PerformLayout()
        Me.splContGrid.Panel2.ResumeLayout(False)
        Me.splContGrid.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
