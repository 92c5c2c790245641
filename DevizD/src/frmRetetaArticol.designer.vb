Partial Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRetetaArticol))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmsGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInlocuire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergere = New System.Windows.Forms.ToolStripMenuItem
        Me.tssOpCopy = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.tssCopyLista = New System.Windows.Forms.ToolStripSeparator
        Me.ListaAnexaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tssListaCant = New System.Windows.Forms.ToolStripSeparator
        Me.ltbCantitate = New GarneTo.Utilitare.LabelTextBox
        Me.mainMenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FisierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalvare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalvareCa = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReinitializare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNou = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouListaMateriale = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouListaUtilaje = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiIesire = New System.Windows.Forms.ToolStripMenuItem
        Me.EditareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmsVarianteVizibile = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareNormaVar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReinitializareVar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEliminareNormaVar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalvareNormaVar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalvareNormaCaVar = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsColoane = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSimbol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSimbolResursa = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDenumireResursa = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUmResursa = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiAfisVarViz = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGraficConsumuri = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsCmbZoom = New System.Windows.Forms.ToolStripComboBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgvVarianteVizibile = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvcolcodVarianta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvcolSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvcolDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvcolUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolNumarPuncte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Vizibil = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvReteta = New GarneTo.Utilitare.DataGridViewExport
        Me.cpGrafic = New GarneTo.Utilitare.ColapPanel
        Me.panGrafic = New System.Windows.Forms.Panel
        Me.Chart1 = New CristiPotlog.ChartControl.Chart
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbtnCut = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCopy = New System.Windows.Forms.ToolStripButton
        Me.tsbtnPaste = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnCopyToClipboard = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnSus = New System.Windows.Forms.ToolStripButton
        Me.tsbtnJos = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbShowGrafic = New System.Windows.Forms.ToolStripButton
        Me.tsbShowNorme = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbRecalculare = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalvare = New System.Windows.Forms.ToolStripButton
        Me.tsbSalvareCa = New System.Windows.Forms.ToolStripButton
        Me.btnExit = New System.Windows.Forms.ToolStripButton
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGrid.SuspendLayout()
        Me.mainMenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.cmsVarianteVizibile.SuspendLayout()
        Me.cmsColoane.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvVarianteVizibile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvReteta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cpGrafic.SuspendLayout()
        Me.panGrafic.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(618, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 77
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(537, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 76
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        '
        'cmsGrid
        '
        Me.cmsGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugare, Me.tsmiInlocuire, Me.tsmiModificare, Me.tsmiStergere, Me.tssOpCopy, Me.tsmiCut, Me.tsmiCopy, Me.tsmiPaste, Me.tssCopyLista, Me.ListaAnexaToolStripMenuItem, Me.tssListaCant, Me.ltbCantitate})
        Me.cmsGrid.Name = "cmsGrid"
        Me.cmsGrid.Size = New System.Drawing.Size(286, 227)
        '
        'tsmiAdaugare
        '
        Me.tsmiAdaugare.Name = "tsmiAdaugare"
        Me.tsmiAdaugare.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmiAdaugare.Size = New System.Drawing.Size(285, 22)
        Me.tsmiAdaugare.Text = "Adaugare"
        '
        'tsmiInlocuire
        '
        Me.tsmiInlocuire.Name = "tsmiInlocuire"
        Me.tsmiInlocuire.Size = New System.Drawing.Size(285, 22)
        Me.tsmiInlocuire.Text = "Inlocuire"
        '
        'tsmiModificare
        '
        Me.tsmiModificare.Name = "tsmiModificare"
        Me.tsmiModificare.Size = New System.Drawing.Size(285, 22)
        Me.tsmiModificare.Text = "Modificare"
        '
        'tsmiStergere
        '
        Me.tsmiStergere.Name = "tsmiStergere"
        Me.tsmiStergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiStergere.Size = New System.Drawing.Size(285, 22)
        Me.tsmiStergere.Text = "Stergere"
        '
        'tssOpCopy
        '
        Me.tssOpCopy.Name = "tssOpCopy"
        Me.tssOpCopy.Size = New System.Drawing.Size(282, 6)
        '
        'tsmiCut
        '
        Me.tsmiCut.Name = "tsmiCut"
        Me.tsmiCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmiCut.Size = New System.Drawing.Size(285, 22)
        Me.tsmiCut.Text = "Cut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopy.Size = New System.Drawing.Size(285, 22)
        Me.tsmiCopy.Text = "Copy"
        '
        'tsmiPaste
        '
        Me.tsmiPaste.Name = "tsmiPaste"
        Me.tsmiPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmiPaste.Size = New System.Drawing.Size(285, 22)
        Me.tsmiPaste.Text = "Paste"
        '
        'tssCopyLista
        '
        Me.tssCopyLista.Name = "tssCopyLista"
        Me.tssCopyLista.Size = New System.Drawing.Size(282, 6)
        '
        'ListaAnexaToolStripMenuItem
        '
        Me.ListaAnexaToolStripMenuItem.Name = "ListaAnexaToolStripMenuItem"
        Me.ListaAnexaToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.ListaAnexaToolStripMenuItem.Text = "Lista anexa"
        '
        'tssListaCant
        '
        Me.tssListaCant.Name = "tssListaCant"
        Me.tssListaCant.Size = New System.Drawing.Size(282, 6)
        '
        'ltbCantitate
        '
        Me.ltbCantitate.BackColor = System.Drawing.Color.Transparent
        Me.ltbCantitate.Name = "ltbCantitate"
        Me.ltbCantitate.Size = New System.Drawing.Size(225, 26)
        Me.ltbCantitate.Text = "LabelTextBox1"
        Me.ltbCantitate.TextLabelPanou = "Cantitate:"
        Me.ltbCantitate.TextPanou = ""
        '
        'mainMenuStrip1
        '
        Me.mainMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FisierToolStripMenuItem, Me.EditareToolStripMenuItem})
        Me.mainMenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.mainMenuStrip1.Name = "mainMenuStrip1"
        Me.mainMenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.mainMenuStrip1.TabIndex = 84
        Me.mainMenuStrip1.Text = "MenuStrip1"
        '
        'FisierToolStripMenuItem
        '
        Me.FisierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSalvare, Me.tsmiSalvareCa, Me.tsmiReinitializare, Me.tsmiNou, Me.tsmiIesire})
        Me.FisierToolStripMenuItem.Name = "FisierToolStripMenuItem"
        Me.FisierToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.FisierToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.FisierToolStripMenuItem.Text = "Fisier"
        '
        'tsmiSalvare
        '
        Me.tsmiSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsmiSalvare.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiSalvare.Name = "tsmiSalvare"
        Me.tsmiSalvare.Size = New System.Drawing.Size(188, 70)
        Me.tsmiSalvare.Text = "Salvare"
        '
        'tsmiSalvareCa
        '
        Me.tsmiSalvareCa.Image = My.Resources.Resources.General_SalvareCa
        Me.tsmiSalvareCa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiSalvareCa.Name = "tsmiSalvareCa"
        Me.tsmiSalvareCa.Size = New System.Drawing.Size(188, 70)
        Me.tsmiSalvareCa.Text = "Salvare ca ..."
        '
        'tsmiReinitializare
        '
        Me.tsmiReinitializare.Image = My.Resources.Resources.aaaaaa___ReINI
        Me.tsmiReinitializare.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiReinitializare.Name = "tsmiReinitializare"
        Me.tsmiReinitializare.Size = New System.Drawing.Size(188, 70)
        Me.tsmiReinitializare.Text = "Reinitializare"
        '
        'tsmiNou
        '
        Me.tsmiNou.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNouMaterial, Me.tsmiNouManopera, Me.tsmiNouUtilaj, Me.tsmiNouTransport, Me.tsmiNouListaMateriale, Me.tsmiNouListaUtilaje})
        Me.tsmiNou.Image = My.Resources.Resources.aaaaaa___Nou
        Me.tsmiNou.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNou.Name = "tsmiNou"
        Me.tsmiNou.Size = New System.Drawing.Size(188, 70)
        Me.tsmiNou.Text = "Nou"
        '
        'tsmiNouMaterial
        '
        Me.tsmiNouMaterial.Image = My.Resources.Resources.Resurse_Adaugare_1_Material
        Me.tsmiNouMaterial.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNouMaterial.Name = "tsmiNouMaterial"
        Me.tsmiNouMaterial.Size = New System.Drawing.Size(166, 38)
        Me.tsmiNouMaterial.Text = "Material"
        '
        'tsmiNouManopera
        '
        Me.tsmiNouManopera.Image = My.Resources.Resources.Resurse_Adaugare_2_Manopera
        Me.tsmiNouManopera.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNouManopera.Name = "tsmiNouManopera"
        Me.tsmiNouManopera.Size = New System.Drawing.Size(166, 38)
        Me.tsmiNouManopera.Text = "Manopera"
        '
        'tsmiNouUtilaj
        '
        Me.tsmiNouUtilaj.Image = My.Resources.Resources.Resurse_Adaugare_3_Utilaj
        Me.tsmiNouUtilaj.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNouUtilaj.Name = "tsmiNouUtilaj"
        Me.tsmiNouUtilaj.Size = New System.Drawing.Size(166, 38)
        Me.tsmiNouUtilaj.Text = "Utilaj"
        '
        'tsmiNouTransport
        '
        Me.tsmiNouTransport.Image = My.Resources.Resources.Resurse_Adaugare_4_Transport
        Me.tsmiNouTransport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNouTransport.Name = "tsmiNouTransport"
        Me.tsmiNouTransport.Size = New System.Drawing.Size(166, 38)
        Me.tsmiNouTransport.Text = "Transport"
        '
        'tsmiNouListaMateriale
        '
        Me.tsmiNouListaMateriale.Image = My.Resources.Resources.Resurse_5_ListaResurse
        Me.tsmiNouListaMateriale.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNouListaMateriale.Name = "tsmiNouListaMateriale"
        Me.tsmiNouListaMateriale.Size = New System.Drawing.Size(166, 38)
        Me.tsmiNouListaMateriale.Text = "Lista materiale"
        '
        'tsmiNouListaUtilaje
        '
        Me.tsmiNouListaUtilaje.Image = My.Resources.Resources.Resurse_5_ListaResurse
        Me.tsmiNouListaUtilaje.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNouListaUtilaje.Name = "tsmiNouListaUtilaje"
        Me.tsmiNouListaUtilaje.Size = New System.Drawing.Size(166, 38)
        Me.tsmiNouListaUtilaje.Text = "Lista utilaje"
        '
        'tsmiIesire
        '
        Me.tsmiIesire.Image = My.Resources.Resources.General_Iesire
        Me.tsmiIesire.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiIesire.Name = "tsmiIesire"
        Me.tsmiIesire.Size = New System.Drawing.Size(188, 70)
        Me.tsmiIesire.Text = "Iesire"
        '
        'EditareToolStripMenuItem
        '
        Me.EditareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator3, Me.DeleteToolStripMenuItem})
        Me.EditareToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.EditareToolStripMenuItem.MergeIndex = 1
        Me.EditareToolStripMenuItem.Name = "EditareToolStripMenuItem"
        Me.EditareToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.EditareToolStripMenuItem.Text = "Editare"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = My.Resources.Resources.Editare_CUT
        Me.CutToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(221, 70)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.Editare_COPY
        Me.CopyToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(221, 70)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Enabled = False
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.Editare_PASTE
        Me.PasteToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(221, 70)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.Editare_DELETE
        Me.DeleteToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(221, 70)
        Me.DeleteToolStripMenuItem.Text = "Stergere"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnOK)
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 537)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(792, 36)
        Me.Panel3.TabIndex = 88
        '
        'cmsVarianteVizibile
        '
        Me.cmsVarianteVizibile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNormaVar, Me.tsmiReinitializareVar, Me.tsmiEliminareNormaVar, Me.tsmiSalvareNormaVar, Me.tsmiSalvareNormaCaVar})
        Me.cmsVarianteVizibile.Name = "cmsVarianteVizibile"
        Me.cmsVarianteVizibile.Size = New System.Drawing.Size(216, 114)
        '
        'tsmiAdaugareNormaVar
        '
        Me.tsmiAdaugareNormaVar.Name = "tsmiAdaugareNormaVar"
        Me.tsmiAdaugareNormaVar.Size = New System.Drawing.Size(215, 22)
        Me.tsmiAdaugareNormaVar.Text = "Adaugare norma la editor"
        '
        'tsmiReinitializareVar
        '
        Me.tsmiReinitializareVar.Name = "tsmiReinitializareVar"
        Me.tsmiReinitializareVar.Size = New System.Drawing.Size(215, 22)
        Me.tsmiReinitializareVar.Text = "Reinitializare"
        '
        'tsmiEliminareNormaVar
        '
        Me.tsmiEliminareNormaVar.Name = "tsmiEliminareNormaVar"
        Me.tsmiEliminareNormaVar.Size = New System.Drawing.Size(215, 22)
        Me.tsmiEliminareNormaVar.Text = "Eliminare norma din editor"
        '
        'tsmiSalvareNormaVar
        '
        Me.tsmiSalvareNormaVar.Name = "tsmiSalvareNormaVar"
        Me.tsmiSalvareNormaVar.Size = New System.Drawing.Size(215, 22)
        Me.tsmiSalvareNormaVar.Text = "Salvare"
        '
        'tsmiSalvareNormaCaVar
        '
        Me.tsmiSalvareNormaCaVar.Name = "tsmiSalvareNormaCaVar"
        Me.tsmiSalvareNormaCaVar.Size = New System.Drawing.Size(215, 22)
        Me.tsmiSalvareNormaCaVar.Text = "Salvare ca..."
        '
        'cmsColoane
        '
        Me.cmsColoane.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSimbol, Me.tsmiDenumire, Me.tsmiUM, Me.ToolStripSeparator4, Me.tsmiSimbolResursa, Me.tsmiDenumireResursa, Me.tsmiUmResursa, Me.ToolStripSeparator7, Me.tsmiAfisVarViz, Me.tsmiGraficConsumuri, Me.ToolStripSeparator5, Me.tsCmbZoom})
        Me.cmsColoane.Name = "cmsColoane"
        Me.cmsColoane.ShowCheckMargin = True
        Me.cmsColoane.ShowImageMargin = False
        Me.cmsColoane.Size = New System.Drawing.Size(190, 225)
        '
        'tsmiSimbol
        '
        Me.tsmiSimbol.Checked = True
        Me.tsmiSimbol.CheckOnClick = True
        Me.tsmiSimbol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiSimbol.Name = "tsmiSimbol"
        Me.tsmiSimbol.Size = New System.Drawing.Size(189, 22)
        Me.tsmiSimbol.Text = "Antet - simbol"
        '
        'tsmiDenumire
        '
        Me.tsmiDenumire.Checked = True
        Me.tsmiDenumire.CheckOnClick = True
        Me.tsmiDenumire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiDenumire.Name = "tsmiDenumire"
        Me.tsmiDenumire.Size = New System.Drawing.Size(189, 22)
        Me.tsmiDenumire.Text = "Antet - denumire"
        '
        'tsmiUM
        '
        Me.tsmiUM.Checked = True
        Me.tsmiUM.CheckOnClick = True
        Me.tsmiUM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiUM.Name = "tsmiUM"
        Me.tsmiUM.Size = New System.Drawing.Size(189, 22)
        Me.tsmiUM.Text = "Antet - UM"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(186, 6)
        '
        'tsmiSimbolResursa
        '
        Me.tsmiSimbolResursa.Checked = True
        Me.tsmiSimbolResursa.CheckOnClick = True
        Me.tsmiSimbolResursa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiSimbolResursa.Name = "tsmiSimbolResursa"
        Me.tsmiSimbolResursa.Size = New System.Drawing.Size(189, 22)
        Me.tsmiSimbolResursa.Text = "Coloana - simbol"
        '
        'tsmiDenumireResursa
        '
        Me.tsmiDenumireResursa.Checked = True
        Me.tsmiDenumireResursa.CheckOnClick = True
        Me.tsmiDenumireResursa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiDenumireResursa.Name = "tsmiDenumireResursa"
        Me.tsmiDenumireResursa.Size = New System.Drawing.Size(189, 22)
        Me.tsmiDenumireResursa.Text = "Coloana - denumire"
        '
        'tsmiUmResursa
        '
        Me.tsmiUmResursa.Checked = True
        Me.tsmiUmResursa.CheckOnClick = True
        Me.tsmiUmResursa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiUmResursa.Name = "tsmiUmResursa"
        Me.tsmiUmResursa.Size = New System.Drawing.Size(189, 22)
        Me.tsmiUmResursa.Text = "Coloana - UM"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(186, 6)
        '
        'tsmiAfisVarViz
        '
        Me.tsmiAfisVarViz.Name = "tsmiAfisVarViz"
        Me.tsmiAfisVarViz.Size = New System.Drawing.Size(189, 22)
        Me.tsmiAfisVarViz.Text = "Lista normelor"
        Me.tsmiAfisVarViz.ToolTipText = "Afiseaza sau ascunde tabelul cu variante pentru care doresc vizualizarea"
        '
        'tsmiGraficConsumuri
        '
        Me.tsmiGraficConsumuri.Name = "tsmiGraficConsumuri"
        Me.tsmiGraficConsumuri.Size = New System.Drawing.Size(189, 22)
        Me.tsmiGraficConsumuri.Text = "Graficul consumurilor"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(186, 6)
        '
        'tsCmbZoom
        '
        Me.tsCmbZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tsCmbZoom.Items.AddRange(New Object() {"25%", "50%", "75%", "100%", "125%", "150%", "175%", "200%", "250%", "300%"})
        Me.tsCmbZoom.Name = "tsCmbZoom"
        Me.tsCmbZoom.Size = New System.Drawing.Size(121, 23)
        Me.tsCmbZoom.ToolTipText = "Zoom"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 60)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvVarianteVizibile)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvReteta)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cpGrafic)
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 477)
        Me.SplitContainer1.SplitterDistance = 149
        Me.SplitContainer1.TabIndex = 90
        '
        'dgvVarianteVizibile
        '
        Me.dgvVarianteVizibile.AfiseazaButonExport = False
        Me.dgvVarianteVizibile.AfiseazaButonExportPermanent = False
        Me.dgvVarianteVizibile.AllowUserToAddRows = False
        Me.dgvVarianteVizibile.AllowUserToDeleteRows = False
        Me.dgvVarianteVizibile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvVarianteVizibile.AutoGenerateColumns = False
        Me.dgvVarianteVizibile.AutoGerenareColoane = False
        Me.dgvVarianteVizibile.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVarianteVizibile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvVarianteVizibile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVarianteVizibile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvcolcodVarianta, Me.dgvcolSimbol, Me.dgvcolDenumire, Me.dgvcolUM, Me.dgcolNumarPuncte, Me.Vizibil})
        Me.dgvVarianteVizibile.ContextMenuStrip = Me.cmsVarianteVizibile
        Me.dgvVarianteVizibile.Location = New System.Drawing.Point(3, 3)
        Me.dgvVarianteVizibile.Name = "dgvVarianteVizibile"
        Me.dgvVarianteVizibile.RowTemplate.Height = 40
        Me.dgvVarianteVizibile.Size = New System.Drawing.Size(786, 143)
        Me.dgvVarianteVizibile.TabIndex = 4
        '
        'dgvcolcodVarianta
        '
        Me.dgvcolcodVarianta.DataPropertyName = "codVarianta"
        Me.dgvcolcodVarianta.HeaderText = "codVarianta"
        Me.dgvcolcodVarianta.Name = "dgvcolcodVarianta"
        Me.dgvcolcodVarianta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvcolcodVarianta.Visible = False
        '
        'dgvcolSimbol
        '
        Me.dgvcolSimbol.DataPropertyName = "Simbol"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgvcolSimbol.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvcolSimbol.HeaderText = ""
        Me.dgvcolSimbol.Name = "dgvcolSimbol"
        Me.dgvcolSimbol.ReadOnly = True
        Me.dgvcolSimbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvcolSimbol.Width = 50
        '
        'dgvcolDenumire
        '
        Me.dgvcolDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvcolDenumire.DataPropertyName = "Denumire"
        Me.dgvcolDenumire.HeaderText = "Denumire"
        Me.dgvcolDenumire.Name = "dgvcolDenumire"
        Me.dgvcolDenumire.ReadOnly = True
        Me.dgvcolDenumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvcolUM
        '
        Me.dgvcolUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgvcolUM.DataPropertyName = "UM"
        Me.dgvcolUM.HeaderText = "UM"
        Me.dgvcolUM.Name = "dgvcolUM"
        Me.dgvcolUM.ReadOnly = True
        Me.dgvcolUM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvcolUM.Width = 32
        '
        'dgcolNumarPuncte
        '
        Me.dgcolNumarPuncte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolNumarPuncte.DataPropertyName = "NumarPuncte"
        Me.dgcolNumarPuncte.HeaderText = "Numar puncte"
        Me.dgcolNumarPuncte.Name = "dgcolNumarPuncte"
        Me.dgcolNumarPuncte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolNumarPuncte.Width = 92
        '
        'Vizibil
        '
        Me.Vizibil.DataPropertyName = "Vizibil"
        Me.Vizibil.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Vizibil.HeaderText = "Vizibil"
        Me.Vizibil.Name = "Vizibil"
        Me.Vizibil.ReadOnly = True
        Me.Vizibil.Width = 45
        '
        'dgvReteta
        '
        Me.dgvReteta.AfiseazaButonExport = False
        Me.dgvReteta.AfiseazaButonExportPermanent = False
        Me.dgvReteta.AllowUserToAddRows = False
        Me.dgvReteta.AllowUserToDeleteRows = False
        Me.dgvReteta.AllowUserToResizeColumns = False
        Me.dgvReteta.AutoGerenareColoane = True
        Me.dgvReteta.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReteta.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvReteta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReteta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvReteta.Location = New System.Drawing.Point(0, 0)
        Me.dgvReteta.Name = "dgvReteta"
        Me.dgvReteta.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvReteta.RowTemplate.Height = 40
        Me.dgvReteta.Size = New System.Drawing.Size(792, 301)
        Me.dgvReteta.TabIndex = 0
        '
        'cpGrafic
        '
        Me.cpGrafic.Collapsed = True
        Me.cpGrafic.Controls.Add(Me.panGrafic)
        Me.cpGrafic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cpGrafic.enableCollapseButton = False
        Me.cpGrafic.HeightWhenCollapsed = 23
        Me.cpGrafic.HeightWhenOpen = 184
        Me.cpGrafic.labelBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cpGrafic.labelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpGrafic.LabelForeColor = System.Drawing.SystemColors.ControlText
        Me.cpGrafic.Location = New System.Drawing.Point(0, 301)
        Me.cpGrafic.MinimumHeightWhenOpen = 0
        Me.cpGrafic.Name = "cpGrafic"
        Me.cpGrafic.OpenUp = True
        Me.cpGrafic.ShowTitle = True
        Me.cpGrafic.Size = New System.Drawing.Size(792, 23)
        Me.cpGrafic.TabIndex = 2
        Me.cpGrafic.Title = ""
        Me.cpGrafic.Visible = False
        '
        'panGrafic
        '
        Me.panGrafic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panGrafic.AutoScroll = True
        Me.panGrafic.Controls.Add(Me.Chart1)
        Me.panGrafic.Location = New System.Drawing.Point(3, 28)
        Me.panGrafic.Name = "panGrafic"
        Me.panGrafic.Size = New System.Drawing.Size(786, 0)
        Me.panGrafic.TabIndex = 3
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Series.Fill.UseFill = False
        Me.Chart1.Series.Line.Weight = 3.0!
        Me.Chart1.Series.Title.PozY = 0
        Me.Chart1.Size = New System.Drawing.Size(774, 0)
        Me.Chart1.TabIndex = 1
        Me.Chart1.Title.PozY = 0
        Me.Chart1.XAxis.Scale.Maximum = New Date(2008, 5, 8, 0, 0, 0, 0)
        Me.Chart1.XAxis.Scale.Minimum = New Date(2008, 5, 8, 0, 0, 0, 0)
        Me.Chart1.XAxis.Scale.MinimumScalePosition = 60
        Me.Chart1.XAxis.Scale.ScaleFactor = 0.0R
        Me.Chart1.XAxis.Title.PozY = 0
        Me.Chart1.YAxis.Scale.MajorUnit = CType(20, Long)
        Me.Chart1.YAxis.Scale.MinorUnit = CType(5, Long)
        Me.Chart1.YAxis.Title.PozY = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnCut, Me.tsbtnCopy, Me.tsbtnPaste, Me.tsbtnDelete, Me.ToolStripSeparator8, Me.tsbtnCopyToClipboard, Me.ToolStripSeparator1, Me.tsbtnSus, Me.tsbtnJos, Me.ToolStripSeparator12, Me.tsbShowGrafic, Me.tsbShowNorme, Me.ToolStripSeparator13, Me.tsbRecalculare, Me.ToolStripSeparator2, Me.tsbSalvare, Me.tsbSalvareCa, Me.btnExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(792, 36)
        Me.ToolStrip1.TabIndex = 91
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnCut
        '
        Me.tsbtnCut.AutoSize = False
        Me.tsbtnCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCut.Image = My.Resources.Resources.Editare_CUT
        Me.tsbtnCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCut.Name = "tsbtnCut"
        Me.tsbtnCut.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCut.Text = "Cut"
        '
        'tsbtnCopy
        '
        Me.tsbtnCopy.AutoSize = False
        Me.tsbtnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCopy.Image = My.Resources.Resources.Editare_COPY
        Me.tsbtnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCopy.Name = "tsbtnCopy"
        Me.tsbtnCopy.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCopy.Text = "Copy"
        '
        'tsbtnPaste
        '
        Me.tsbtnPaste.AutoSize = False
        Me.tsbtnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPaste.Image = My.Resources.Resources.Editare_PASTE
        Me.tsbtnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPaste.Name = "tsbtnPaste"
        Me.tsbtnPaste.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnPaste.Text = "Paste"
        '
        'tsbtnDelete
        '
        Me.tsbtnDelete.AutoSize = False
        Me.tsbtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnDelete.Image = My.Resources.Resources.Editare_DELETE
        Me.tsbtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDelete.Name = "tsbtnDelete"
        Me.tsbtnDelete.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnDelete.Text = "Stergere"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnCopyToClipboard
        '
        Me.tsbtnCopyToClipboard.AutoSize = False
        Me.tsbtnCopyToClipboard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCopyToClipboard.Image = My.Resources.Resources.copy
        Me.tsbtnCopyToClipboard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCopyToClipboard.Name = "tsbtnCopyToClipboard"
        Me.tsbtnCopyToClipboard.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCopyToClipboard.Text = "Copy to Clipboard"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnSus
        '
        Me.tsbtnSus.AutoSize = False
        Me.tsbtnSus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSus.Image = My.Resources.Resources.Editare_Move_UP
        Me.tsbtnSus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSus.Name = "tsbtnSus"
        Me.tsbtnSus.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSus.Text = "Muta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sus"
        '
        'tsbtnJos
        '
        Me.tsbtnJos.AutoSize = False
        Me.tsbtnJos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnJos.Image = My.Resources.Resources.Editare_Move_DOWN
        Me.tsbtnJos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnJos.Name = "tsbtnJos"
        Me.tsbtnJos.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnJos.Text = "Muta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "jos"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 36)
        '
        'tsbShowGrafic
        '
        Me.tsbShowGrafic.AutoSize = False
        Me.tsbShowGrafic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbShowGrafic.Image = My.Resources.Resources.aaaaaa___Grafic
        Me.tsbShowGrafic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowGrafic.Name = "tsbShowGrafic"
        Me.tsbShowGrafic.Size = New System.Drawing.Size(36, 36)
        Me.tsbShowGrafic.Text = "Afiseaza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "grafic consum"
        Me.tsbShowGrafic.ToolTipText = "Afiseaza graficul de consum al resurselor"
        '
        'tsbShowNorme
        '
        Me.tsbShowNorme.AutoSize = False
        Me.tsbShowNorme.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbShowNorme.Image = My.Resources.Resources.aaaaaa___reteta
        Me.tsbShowNorme.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowNorme.Name = "tsbShowNorme"
        Me.tsbShowNorme.Size = New System.Drawing.Size(36, 36)
        Me.tsbShowNorme.Text = "Afiseaza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "lista norme"
        Me.tsbShowNorme.ToolTipText = "Afiseaza lista de norme din editor"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 36)
        '
        'tsbRecalculare
        '
        Me.tsbRecalculare.AutoSize = False
        Me.tsbRecalculare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRecalculare.Image = My.Resources.Resources.Vizualizare_Calculare_Refresh
        Me.tsbRecalculare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRecalculare.Name = "tsbRecalculare"
        Me.tsbRecalculare.Size = New System.Drawing.Size(36, 36)
        Me.tsbRecalculare.Text = "Recalculare"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'tsbSalvare
        '
        Me.tsbSalvare.AutoSize = False
        Me.tsbSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsbSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalvare.Name = "tsbSalvare"
        Me.tsbSalvare.Size = New System.Drawing.Size(36, 36)
        Me.tsbSalvare.Text = "Salvare"
        '
        'tsbSalvareCa
        '
        Me.tsbSalvareCa.AutoSize = False
        Me.tsbSalvareCa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSalvareCa.Image = My.Resources.Resources.General_SalvareCa
        Me.tsbSalvareCa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalvareCa.Name = "tsbSalvareCa"
        Me.tsbSalvareCa.Size = New System.Drawing.Size(36, 36)
        Me.tsbSalvareCa.Text = "Salvare ca..."
        '
        'btnExit
        '
        Me.btnExit.AutoSize = False
        Me.btnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExit.Image = My.Resources.Resources.General_Iesire
        Me.btnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(36, 36)
        Me.btnExit.Text = "Iesire"
        Me.btnExit.ToolTipText = "Iesire"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "codVarianta"
        Me.DataGridViewTextBoxColumn1.HeaderText = "codVarianta"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Simbol"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = ""
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn4.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "NumarPuncte"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Numar puncte"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmRetetaArticol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.mainMenuStrip1)
        Me.Controls.Add(Me.Panel3)
        Me.MainMenuStrip = Me.mainMenuStrip1
        Me.Name = "frmRetetaArticol"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editor norma"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsGrid.ResumeLayout(False)
        Me.mainMenuStrip1.ResumeLayout(False)
        Me.mainMenuStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.cmsVarianteVizibile.ResumeLayout(False)
        Me.cmsColoane.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvVarianteVizibile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvReteta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpGrafic.ResumeLayout(False)
        Me.panGrafic.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
