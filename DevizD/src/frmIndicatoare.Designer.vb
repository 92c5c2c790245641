Partial Class frmIndicatoare
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIndicatoare))
        Me.cmnTrvInd = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnAdaugareNorma = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnCut = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnStergere = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnRedenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInlocuire = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnReteta = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnRetetaNorma = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAddEditor = New DevizD.frmRetetaArticol.RetetaArticolTooStripMenuItem
        Me.cmnSpecificatii = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnPrintRetete = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUtilizare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCautare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAnulareCautare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTermeni = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDCGenerareCoduriHASP = New System.Windows.Forms.ToolStripMenuItem
        Me.DCGenerareCoduriHASP50milToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TiparireRetetaPdfPentruSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSincronizareDinAltIndicator = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSincronizareCuAcestIndicator = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.trvIndicatoare = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.imglstTreeIndicatoare_2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.panFormular = New System.Windows.Forms.Panel
        Me.cmbUM = New System.Windows.Forms.ComboBox
        Me.txtSimbol = New System.Windows.Forms.TextBox
        Me.txtDenumire = New System.Windows.Forms.TextBox
        Me.lblUM = New System.Windows.Forms.Label
        Me.lblSimbol = New System.Windows.Forms.Label
        Me.lblDenumire = New System.Windows.Forms.Label
        Me.btnOKTree = New System.Windows.Forms.Button
        Me.imglstTreeIndicatoare = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.dgvExplorer = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolImagine = New System.Windows.Forms.DataGridViewImageColumn
        Me.dgcolSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolValoareEstimata = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolNumarPuncte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolCod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolCodTree = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolCuloareFont = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.panBtnOkGrid = New System.Windows.Forms.Panel
        Me.btnCancelGrid = New System.Windows.Forms.Button
        Me.btnAddGrid = New System.Windows.Forms.Button
        Me.btnOKGrid = New System.Windows.Forms.Button
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.panSpecificatii = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.wbSpecificatii = New System.Windows.Forms.WebBrowser
        Me.lblSpecificatii = New System.Windows.Forms.Label
        Me.bgwIndicatoare = New System.ComponentModel.BackgroundWorker
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbtnCut = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCopy = New System.Windows.Forms.ToolStripButton
        Me.tsbtnPaste = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnExpand = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCollapse = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnFind = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCancelFind = New System.Windows.Forms.ToolStripButton
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton
        Me.tsbRecalculare = New System.Windows.Forms.ToolStripButton
        Me.ColapPanel1 = New GarneTo.Utilitare.ColapPanelCautare
        Me.cmnTrvInd.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.panFormular.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvExplorer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panBtnOkGrid.SuspendLayout()
        Me.panSpecificatii.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmnTrvInd
        '
        Me.cmnTrvInd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnAdd, Me.cmnAdaugareNorma, Me.ToolStripSeparator1, Me.cmnCut, Me.cmnCopy, Me.cmnPaste, Me.ToolStripSeparator2, Me.cmnStergere, Me.cmnRedenumire, Me.tsmiInlocuire, Me.ToolStripSeparator3, Me.cmnReteta, Me.cmnRetetaNorma, Me.tsmiAddEditor, Me.cmnSpecificatii, Me.cmnPrintRetete, Me.tsmiUtilizare, Me.tsmiCautare, Me.tsmiAnulareCautare, Me.tsmiTermeni, Me.cmsDCGenerareCoduriHASP, Me.DCGenerareCoduriHASP50milToolStripMenuItem, Me.TiparireRetetaPdfPentruSiteToolStripMenuItem, Me.tsmiSincronizareDinAltIndicator, Me.tsmiSincronizareCuAcestIndicator})
        Me.cmnTrvInd.Name = "cmnTrvInd"
        Me.cmnTrvInd.Size = New System.Drawing.Size(258, 506)
        '
        'cmnAdd
        '
        Me.cmnAdd.Image = My.Resources.Resources.Indicatoare_AddVarianta
        Me.cmnAdd.Name = "cmnAdd"
        Me.cmnAdd.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmnAdd.Size = New System.Drawing.Size(257, 22)
        Me.cmnAdd.Text = "A&daugare norma"
        '
        'cmnAdaugareNorma
        '
        Me.cmnAdaugareNorma.Image = My.Resources.Resources.Indicatoare_AddNormaCompusa
        Me.cmnAdaugareNorma.Name = "cmnAdaugareNorma"
        Me.cmnAdaugareNorma.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.cmnAdaugareNorma.Size = New System.Drawing.Size(257, 22)
        Me.cmnAdaugareNorma.Text = "Adaugare norma compusa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(254, 6)
        '
        'cmnCut
        '
        Me.cmnCut.Image = My.Resources.Resources.Editare_CUT
        Me.cmnCut.Name = "cmnCut"
        Me.cmnCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.cmnCut.Size = New System.Drawing.Size(257, 22)
        Me.cmnCut.Text = "Cut"
        '
        'cmnCopy
        '
        Me.cmnCopy.Image = My.Resources.Resources.Editare_COPY
        Me.cmnCopy.Name = "cmnCopy"
        Me.cmnCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.cmnCopy.Size = New System.Drawing.Size(257, 22)
        Me.cmnCopy.Text = "Copy"
        '
        'cmnPaste
        '
        Me.cmnPaste.Image = My.Resources.Resources.Editare_PASTE
        Me.cmnPaste.Name = "cmnPaste"
        Me.cmnPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.cmnPaste.Size = New System.Drawing.Size(257, 22)
        Me.cmnPaste.Text = "Paste"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(254, 6)
        '
        'cmnStergere
        '
        Me.cmnStergere.Image = My.Resources.Resources.Editare_DELETE
        Me.cmnStergere.Name = "cmnStergere"
        Me.cmnStergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.cmnStergere.Size = New System.Drawing.Size(257, 22)
        Me.cmnStergere.Text = "&Stergere"
        '
        'cmnRedenumire
        '
        Me.cmnRedenumire.Image = My.Resources.Resources.Editare_Redenumire
        Me.cmnRedenumire.Name = "cmnRedenumire"
        Me.cmnRedenumire.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmnRedenumire.Size = New System.Drawing.Size(257, 22)
        Me.cmnRedenumire.Text = "&Redenumire"
        '
        'tsmiInlocuire
        '
        Me.tsmiInlocuire.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmiInlocuire.Name = "tsmiInlocuire"
        Me.tsmiInlocuire.Size = New System.Drawing.Size(257, 22)
        Me.tsmiInlocuire.Text = "Inlocuire"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(254, 6)
        '
        'cmnReteta
        '
        Me.cmnReteta.Image = My.Resources.Resources.Diverse_Editare
        Me.cmnReteta.Name = "cmnReteta"
        Me.cmnReteta.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmnReteta.Size = New System.Drawing.Size(257, 22)
        Me.cmnReteta.Text = "Editare norma"
        '
        'cmnRetetaNorma
        '
        Me.cmnRetetaNorma.Image = My.Resources.Resources.Diverse_Editare
        Me.cmnRetetaNorma.Name = "cmnRetetaNorma"
        Me.cmnRetetaNorma.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.cmnRetetaNorma.Size = New System.Drawing.Size(257, 22)
        Me.cmnRetetaNorma.Text = "Editare norma compusa"
        '
        'tsmiAddEditor
        '
        Me.tsmiAddEditor.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiAddEditor.Name = "tsmiAddEditor"
        Me.tsmiAddEditor.Size = New System.Drawing.Size(257, 22)
        Me.tsmiAddEditor.Text = "Adaugare la editor"
        '
        'cmnSpecificatii
        '
        Me.cmnSpecificatii.Image = My.Resources.Resources.Diverse_Specificatii
        Me.cmnSpecificatii.Name = "cmnSpecificatii"
        Me.cmnSpecificatii.Size = New System.Drawing.Size(257, 22)
        Me.cmnSpecificatii.Text = "Specificatii tehnice"
        '
        'cmnPrintRetete
        '
        Me.cmnPrintRetete.Image = My.Resources.Resources.General_Printer
        Me.cmnPrintRetete.Name = "cmnPrintRetete"
        Me.cmnPrintRetete.Size = New System.Drawing.Size(257, 22)
        Me.cmnPrintRetete.Text = "Tiparire reteta"
        '
        'tsmiUtilizare
        '
        Me.tsmiUtilizare.Name = "tsmiUtilizare"
        Me.tsmiUtilizare.Size = New System.Drawing.Size(257, 22)
        Me.tsmiUtilizare.Text = "Utilizare"
        '
        'tsmiCautare
        '
        Me.tsmiCautare.Image = My.Resources.Resources.Editare_Cautare_1
        Me.tsmiCautare.Name = "tsmiCautare"
        Me.tsmiCautare.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.tsmiCautare.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCautare.Text = "Cautare"
        Me.tsmiCautare.Visible = False
        '
        'tsmiAnulareCautare
        '
        Me.tsmiAnulareCautare.Image = My.Resources.Resources.aaaaaa___SearchNo
        Me.tsmiAnulareCautare.Name = "tsmiAnulareCautare"
        Me.tsmiAnulareCautare.Size = New System.Drawing.Size(257, 22)
        Me.tsmiAnulareCautare.Text = "Anulare Cautare"
        Me.tsmiAnulareCautare.Visible = False
        '
        'tsmiTermeni
        '
        Me.tsmiTermeni.Name = "tsmiTermeni"
        Me.tsmiTermeni.Size = New System.Drawing.Size(257, 22)
        Me.tsmiTermeni.Text = "Termeni"
        Me.tsmiTermeni.Visible = False
        '
        'cmsDCGenerareCoduriHASP
        '
        Me.cmsDCGenerareCoduriHASP.Name = "cmsDCGenerareCoduriHASP"
        Me.cmsDCGenerareCoduriHASP.Size = New System.Drawing.Size(257, 22)
        Me.cmsDCGenerareCoduriHASP.Text = "DC Generare Coduri HASP"
        '
        'DCGenerareCoduriHASP50milToolStripMenuItem
        '
        Me.DCGenerareCoduriHASP50milToolStripMenuItem.Name = "DCGenerareCoduriHASP50milToolStripMenuItem"
        Me.DCGenerareCoduriHASP50milToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.DCGenerareCoduriHASP50milToolStripMenuItem.Text = "DC Generare coduri HASP<50mil"
        '
        'TiparireRetetaPdfPentruSiteToolStripMenuItem
        '
        Me.TiparireRetetaPdfPentruSiteToolStripMenuItem.Name = "TiparireRetetaPdfPentruSiteToolStripMenuItem"
        Me.TiparireRetetaPdfPentruSiteToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.TiparireRetetaPdfPentruSiteToolStripMenuItem.Text = "Tiparire reteta pdf pentru site"
        '
        'tsmiSincronizareDinAltIndicator
        '
        Me.tsmiSincronizareDinAltIndicator.Name = "tsmiSincronizareDinAltIndicator"
        Me.tsmiSincronizareDinAltIndicator.Size = New System.Drawing.Size(257, 22)
        Me.tsmiSincronizareDinAltIndicator.Text = "Sincronizare cu alt indicator"
        '
        'tsmiSincronizareCuAcestIndicator
        '
        Me.tsmiSincronizareCuAcestIndicator.Name = "tsmiSincronizareCuAcestIndicator"
        Me.tsmiSincronizareCuAcestIndicator.Size = New System.Drawing.Size(257, 22)
        Me.tsmiSincronizareCuAcestIndicator.Text = "Sincronizare cu acest indicator"
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Silver
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 433)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1077, 4)
        Me.Splitter1.TabIndex = 12
        Me.Splitter1.TabStop = False
        Me.Splitter1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.trvIndicatoare)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(303, 400)
        Me.Panel1.TabIndex = 13
        '
        'trvIndicatoare
        '
        Me.trvIndicatoare.AfiseazaPozitieConcatenat = False
        Me.trvIndicatoare.AfiseazaPozitieInParinte = False
        Me.trvIndicatoare.AfiseazaSimbol = False
        Me.trvIndicatoare.AfiseazaWBS = False
        Me.trvIndicatoare.AutoCheckFii = False
        Me.trvIndicatoare.BackColor = System.Drawing.SystemColors.Control
        Me.trvIndicatoare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvIndicatoare.codParinteTop = CType(-1, Long)
        Me.trvIndicatoare.ContextMenuStrip = Me.cmnTrvInd
        Me.trvIndicatoare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.trvIndicatoare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvIndicatoare.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trvIndicatoare.ForeColor = System.Drawing.Color.Black
        Me.trvIndicatoare.FullRowSelect = True
        Me.trvIndicatoare.HideSelection = False
        Me.trvIndicatoare.HotTracking = True
        Me.trvIndicatoare.ImageIndex = 0
        Me.trvIndicatoare.ImageList = Me.imglstTreeIndicatoare_2
        Me.trvIndicatoare.IncarcareTreeComplet = True
        Me.trvIndicatoare.Indent = 20
        Me.trvIndicatoare.ItemHeight = 25
        Me.trvIndicatoare.Location = New System.Drawing.Point(0, 0)
        Me.trvIndicatoare.Name = "trvIndicatoare"
        Me.trvIndicatoare.NiveluriAscunse = ""
        Me.trvIndicatoare.OrdonareNoduriInParinte = "Denumire"
        Me.trvIndicatoare.PathSeparator = "/"
        Me.trvIndicatoare.PierdeSelectiaLaClick = False
        Me.trvIndicatoare.SelectedDataSourceNode = Nothing
        Me.trvIndicatoare.SelectedImageIndex = 0
        Me.trvIndicatoare.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvIndicatoare.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvIndicatoare.SelectedNodeKeepsNodeIcon = False
        Me.trvIndicatoare.SelectNodeAfterEdit = False
        Me.trvIndicatoare.SelectNodeOnMouseDown = True
        Me.trvIndicatoare.Size = New System.Drawing.Size(301, 398)
        Me.trvIndicatoare.Sorted = True
        Me.trvIndicatoare.TabIndex = 0
        '
        'imglstTreeIndicatoare_2
        '
        Me.imglstTreeIndicatoare_2.ImageStream = CType(resources.GetObject("imglstTreeIndicatoare_2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstTreeIndicatoare_2.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(0, "Top.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(1, "Indicatoare_FolderColectieInd.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(2, "Indicatoare_FolderIndicator.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(3, "Indicatoare_FolderCapitol.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(4, "Indicatoare_FisierVarianta.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(5, "Indicatoare_FisierNC.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(6, "Colectie.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(7, "Indicator.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(8, "Capitol.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(9, "Articlol.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(10, "Norma.png")
        Me.imglstTreeIndicatoare_2.Images.SetKeyName(11, "NC.png")
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.panFormular)
        Me.Panel5.Controls.Add(Me.btnOKTree)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 602)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1077, 64)
        Me.Panel5.TabIndex = 14
        Me.Panel5.Visible = False
        '
        'panFormular
        '
        Me.panFormular.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panFormular.Controls.Add(Me.cmbUM)
        Me.panFormular.Controls.Add(Me.txtSimbol)
        Me.panFormular.Controls.Add(Me.txtDenumire)
        Me.panFormular.Controls.Add(Me.lblUM)
        Me.panFormular.Controls.Add(Me.lblSimbol)
        Me.panFormular.Controls.Add(Me.lblDenumire)
        Me.panFormular.Location = New System.Drawing.Point(0, 4)
        Me.panFormular.Name = "panFormular"
        Me.panFormular.Size = New System.Drawing.Size(990, 56)
        Me.panFormular.TabIndex = 51
        Me.panFormular.TabStop = True
        '
        'cmbUM
        '
        Me.cmbUM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUM.FormattingEnabled = True
        Me.cmbUM.Location = New System.Drawing.Point(860, 30)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(125, 24)
        Me.cmbUM.TabIndex = 6
        '
        'txtSimbol
        '
        Me.txtSimbol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSimbol.Location = New System.Drawing.Point(62, 31)
        Me.txtSimbol.Name = "txtSimbol"
        Me.txtSimbol.Size = New System.Drawing.Size(758, 22)
        Me.txtSimbol.TabIndex = 4
        '
        'txtDenumire
        '
        Me.txtDenumire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumire.Location = New System.Drawing.Point(62, 3)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(923, 22)
        Me.txtDenumire.TabIndex = 3
        '
        'lblUM
        '
        Me.lblUM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUM.AutoSize = True
        Me.lblUM.Location = New System.Drawing.Point(826, 34)
        Me.lblUM.Name = "lblUM"
        Me.lblUM.Size = New System.Drawing.Size(28, 16)
        Me.lblUM.TabIndex = 2
        Me.lblUM.Text = "UM"
        '
        'lblSimbol
        '
        Me.lblSimbol.AutoSize = True
        Me.lblSimbol.Location = New System.Drawing.Point(2, 34)
        Me.lblSimbol.Name = "lblSimbol"
        Me.lblSimbol.Size = New System.Drawing.Size(48, 16)
        Me.lblSimbol.TabIndex = 1
        Me.lblSimbol.Text = "Simbol"
        '
        'lblDenumire
        '
        Me.lblDenumire.AutoSize = True
        Me.lblDenumire.Location = New System.Drawing.Point(1, 6)
        Me.lblDenumire.Name = "lblDenumire"
        Me.lblDenumire.Size = New System.Drawing.Size(63, 16)
        Me.lblDenumire.TabIndex = 0
        Me.lblDenumire.Text = "Denumire"
        '
        'btnOKTree
        '
        Me.btnOKTree.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOKTree.Location = New System.Drawing.Point(996, 36)
        Me.btnOKTree.Name = "btnOKTree"
        Me.btnOKTree.Size = New System.Drawing.Size(75, 23)
        Me.btnOKTree.TabIndex = 13
        Me.btnOKTree.Text = "OK"
        Me.btnOKTree.UseVisualStyleBackColor = True
        '
        'imglstTreeIndicatoare
        '
        Me.imglstTreeIndicatoare.ImageStream = CType(resources.GetObject("imglstTreeIndicatoare.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstTreeIndicatoare.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstTreeIndicatoare.Images.SetKeyName(0, "Top.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(1, "Indicatoare_FolderColectieInd.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(2, "Indicatoare_FolderIndicator.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(3, "Indicatoare_FolderCapitol.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(4, "Indicatoare_FolderSubCapitol.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(5, "Indicatoare_FisierVarianta.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(6, "Indicatoare_FisierNC.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(7, "Colectie.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(8, "Indicator.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(9, "Capitol.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(10, "Articlol.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(11, "Norma.png")
        Me.imglstTreeIndicatoare.Images.SetKeyName(12, "NC.png")
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.Silver
        Me.Splitter2.Location = New System.Drawing.Point(303, 33)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(4, 400)
        Me.Splitter2.TabIndex = 14
        Me.Splitter2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Splitter3)
        Me.Panel2.Controls.Add(Me.panSpecificatii)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(307, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(770, 400)
        Me.Panel2.TabIndex = 15
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgvExplorer)
        Me.Panel3.Controls.Add(Me.panBtnOkGrid)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(768, 248)
        Me.Panel3.TabIndex = 45
        '
        'dgvExplorer
        '
        Me.dgvExplorer.AfiseazaButonExport = False
        Me.dgvExplorer.AfiseazaButonExportPermanent = False
        Me.dgvExplorer.AllowUserToAddRows = False
        Me.dgvExplorer.AllowUserToDeleteRows = False
        Me.dgvExplorer.AutoGenerateColumns = False
        Me.dgvExplorer.AutoGerenareColoane = False
        Me.dgvExplorer.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvExplorer.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvExplorer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvExplorer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolImagine, Me.dgcolSimbol, Me.dgcolDenumire, Me.dgcolValoareEstimata, Me.dgcolUM, Me.dgcolNumarPuncte, Me.dgcolCod, Me.dgcolCodTree, Me.dgcolCuloareFont})
        Me.dgvExplorer.ContextMenuStrip = Me.cmnTrvInd
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExplorer.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvExplorer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExplorer.GridColor = System.Drawing.SystemColors.Control
        Me.dgvExplorer.Location = New System.Drawing.Point(0, 0)
        Me.dgvExplorer.Name = "dgvExplorer"
        Me.dgvExplorer.PermiteEditareaMultipla = False
        Me.dgvExplorer.RowTemplate.Height = 26
        Me.dgvExplorer.Size = New System.Drawing.Size(768, 208)
        Me.dgvExplorer.TabIndex = 47
        '
        'dgcolImagine
        '
        Me.dgcolImagine.HeaderText = ""
        Me.dgcolImagine.Name = "dgcolImagine"
        Me.dgcolImagine.ReadOnly = True
        Me.dgcolImagine.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgcolImagine.Width = 26
        '
        'dgcolSimbol
        '
        Me.dgcolSimbol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolSimbol.DataPropertyName = "Simbol"
        Me.dgcolSimbol.HeaderText = "Simbol chestie"
        Me.dgcolSimbol.Name = "dgcolSimbol"
        Me.dgcolSimbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolSimbol.Width = 90
        '
        'dgcolDenumire
        '
        Me.dgcolDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgcolDenumire.DataPropertyName = "ToolTip"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolDenumire.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgcolDenumire.HeaderText = "Denumire chestie"
        Me.dgcolDenumire.Name = "dgcolDenumire"
        Me.dgcolDenumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolDenumire.Width = 662
        '
        'dgcolValoareEstimata
        '
        Me.dgcolValoareEstimata.DataPropertyName = "ValoareEstimata"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcolValoareEstimata.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgcolValoareEstimata.HeaderText = "Pret"
        Me.dgcolValoareEstimata.Name = "dgcolValoareEstimata"
        Me.dgcolValoareEstimata.ReadOnly = True
        Me.dgcolValoareEstimata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolUM
        '
        Me.dgcolUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolUM.DataPropertyName = "UM"
        Me.dgcolUM.HeaderText = "UM"
        Me.dgcolUM.Name = "dgcolUM"
        Me.dgcolUM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolUM.Width = 34
        '
        'dgcolNumarPuncte
        '
        Me.dgcolNumarPuncte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolNumarPuncte.DataPropertyName = "NumarPuncte"
        Me.dgcolNumarPuncte.HeaderText = "Numar puncte"
        Me.dgcolNumarPuncte.Name = "dgcolNumarPuncte"
        Me.dgcolNumarPuncte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolNumarPuncte.Width = 86
        '
        'dgcolCod
        '
        Me.dgcolCod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolCod.DataPropertyName = "codNod"
        Me.dgcolCod.HeaderText = "Codul chestiei"
        Me.dgcolCod.Name = "dgcolCod"
        Me.dgcolCod.ReadOnly = True
        Me.dgcolCod.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolCod.Visible = False
        '
        'dgcolCodTree
        '
        Me.dgcolCodTree.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolCodTree.DataPropertyName = "codParinte"
        Me.dgcolCodTree.HeaderText = "Codul chestiei din tree"
        Me.dgcolCodTree.Name = "dgcolCodTree"
        Me.dgcolCodTree.ReadOnly = True
        Me.dgcolCodTree.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolCodTree.Visible = False
        '
        'dgcolCuloareFont
        '
        Me.dgcolCuloareFont.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolCuloareFont.DataPropertyName = "CuloareFont"
        Me.dgcolCuloareFont.HeaderText = "Culoarea chestiei"
        Me.dgcolCuloareFont.Name = "dgcolCuloareFont"
        Me.dgcolCuloareFont.ReadOnly = True
        Me.dgcolCuloareFont.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolCuloareFont.Visible = False
        '
        'panBtnOkGrid
        '
        Me.panBtnOkGrid.BackColor = System.Drawing.SystemColors.Control
        Me.panBtnOkGrid.Controls.Add(Me.btnCancelGrid)
        Me.panBtnOkGrid.Controls.Add(Me.btnAddGrid)
        Me.panBtnOkGrid.Controls.Add(Me.btnOKGrid)
        Me.panBtnOkGrid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBtnOkGrid.Location = New System.Drawing.Point(0, 208)
        Me.panBtnOkGrid.Name = "panBtnOkGrid"
        Me.panBtnOkGrid.Size = New System.Drawing.Size(768, 40)
        Me.panBtnOkGrid.TabIndex = 49
        '
        'btnCancelGrid
        '
        Me.btnCancelGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancelGrid.Location = New System.Drawing.Point(682, 9)
        Me.btnCancelGrid.Name = "btnCancelGrid"
        Me.btnCancelGrid.Size = New System.Drawing.Size(75, 25)
        Me.btnCancelGrid.TabIndex = 50
        Me.btnCancelGrid.Text = "Cancel"
        Me.btnCancelGrid.UseVisualStyleBackColor = False
        '
        'btnAddGrid
        '
        Me.btnAddGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddGrid.Location = New System.Drawing.Point(494, 9)
        Me.btnAddGrid.Name = "btnAddGrid"
        Me.btnAddGrid.Size = New System.Drawing.Size(75, 25)
        Me.btnAddGrid.TabIndex = 49
        Me.btnAddGrid.Text = "Adauga"
        Me.btnAddGrid.UseVisualStyleBackColor = False
        '
        'btnOKGrid
        '
        Me.btnOKGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOKGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOKGrid.Location = New System.Drawing.Point(589, 9)
        Me.btnOKGrid.Name = "btnOKGrid"
        Me.btnOKGrid.Size = New System.Drawing.Size(75, 25)
        Me.btnOKGrid.TabIndex = 48
        Me.btnOKGrid.Text = "OK"
        Me.btnOKGrid.UseVisualStyleBackColor = False
        '
        'Splitter3
        '
        Me.Splitter3.BackColor = System.Drawing.Color.Silver
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter3.Location = New System.Drawing.Point(0, 248)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(768, 4)
        Me.Splitter3.TabIndex = 47
        Me.Splitter3.TabStop = False
        Me.Splitter3.Visible = False
        '
        'panSpecificatii
        '
        Me.panSpecificatii.BackColor = System.Drawing.Color.Silver
        Me.panSpecificatii.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.panSpecificatii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panSpecificatii.Controls.Add(Me.btnCancel)
        Me.panSpecificatii.Controls.Add(Me.Panel4)
        Me.panSpecificatii.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panSpecificatii.Location = New System.Drawing.Point(0, 252)
        Me.panSpecificatii.Name = "panSpecificatii"
        Me.panSpecificatii.Size = New System.Drawing.Size(768, 146)
        Me.panSpecificatii.TabIndex = 46
        Me.panSpecificatii.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(675, 118)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.wbSpecificatii)
        Me.Panel4.Controls.Add(Me.lblSpecificatii)
        Me.Panel4.Location = New System.Drawing.Point(14, 15)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(737, 97)
        Me.Panel4.TabIndex = 1
        '
        'wbSpecificatii
        '
        Me.wbSpecificatii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbSpecificatii.Location = New System.Drawing.Point(0, 20)
        Me.wbSpecificatii.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbSpecificatii.Name = "wbSpecificatii"
        Me.wbSpecificatii.Size = New System.Drawing.Size(735, 75)
        Me.wbSpecificatii.TabIndex = 0
        '
        'lblSpecificatii
        '
        Me.lblSpecificatii.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSpecificatii.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSpecificatii.Location = New System.Drawing.Point(0, 0)
        Me.lblSpecificatii.Name = "lblSpecificatii"
        Me.lblSpecificatii.Size = New System.Drawing.Size(735, 20)
        Me.lblSpecificatii.TabIndex = 1
        Me.lblSpecificatii.Text = "Label39"
        Me.lblSpecificatii.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnCut, Me.tsbtnCopy, Me.tsbtnPaste, Me.tsbtnDelete, Me.ToolStripSeparator8, Me.tsbtnExpand, Me.tsbtnCollapse, Me.ToolStripSeparator7, Me.tsbtnFind, Me.tsbtnCancelFind, Me.tsbRefresh, Me.tsbRecalculare})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1077, 33)
        Me.ToolStrip1.TabIndex = 45
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnCut
        '
        Me.tsbtnCut.AutoSize = False
        Me.tsbtnCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCut.Image = My.Resources.Resources.Editare_CUT
        Me.tsbtnCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCut.Name = "tsbtnCut"
        Me.tsbtnCut.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnCut.Text = "Cut"
        '
        'tsbtnCopy
        '
        Me.tsbtnCopy.AutoSize = False
        Me.tsbtnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCopy.Image = My.Resources.Resources.Editare_COPY
        Me.tsbtnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCopy.Name = "tsbtnCopy"
        Me.tsbtnCopy.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnCopy.Text = "Copy"
        '
        'tsbtnPaste
        '
        Me.tsbtnPaste.AutoSize = False
        Me.tsbtnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPaste.Image = My.Resources.Resources.Editare_PASTE
        Me.tsbtnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPaste.Name = "tsbtnPaste"
        Me.tsbtnPaste.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnPaste.Text = "Paste"
        '
        'tsbtnDelete
        '
        Me.tsbtnDelete.AutoSize = False
        Me.tsbtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnDelete.Image = My.Resources.Resources.Editare_DELETE
        Me.tsbtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDelete.Name = "tsbtnDelete"
        Me.tsbtnDelete.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnDelete.Text = "Delete"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 33)
        '
        'tsbtnExpand
        '
        Me.tsbtnExpand.AutoSize = False
        Me.tsbtnExpand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnExpand.Image = My.Resources.Resources.Vizualizare_Expand
        Me.tsbtnExpand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnExpand.Name = "tsbtnExpand"
        Me.tsbtnExpand.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnExpand.Text = "Expand"
        '
        'tsbtnCollapse
        '
        Me.tsbtnCollapse.AutoSize = False
        Me.tsbtnCollapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCollapse.Image = My.Resources.Resources.Vizualizare_Collapse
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
        Me.tsbtnFind.Image = My.Resources.Resources.Editare_Cautare_1
        Me.tsbtnFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnFind.Name = "tsbtnFind"
        Me.tsbtnFind.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnFind.Text = "Cautare"
        '
        'tsbtnCancelFind
        '
        Me.tsbtnCancelFind.AutoSize = False
        Me.tsbtnCancelFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCancelFind.Image = My.Resources.Resources.aaaaaa___SearchNo
        Me.tsbtnCancelFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCancelFind.Name = "tsbtnCancelFind"
        Me.tsbtnCancelFind.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnCancelFind.Text = "Anulare cautare"
        '
        'tsbRefresh
        '
        Me.tsbRefresh.AutoSize = False
        Me.tsbRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRefresh.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(30, 30)
        Me.tsbRefresh.Text = "Refresh"
        '
        'tsbRecalculare
        '
        Me.tsbRecalculare.AutoSize = False
        Me.tsbRecalculare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRecalculare.Image = My.Resources.Resources.Vizualizare_Calculare_Refresh
        Me.tsbRecalculare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRecalculare.Name = "tsbRecalculare"
        Me.tsbRecalculare.Size = New System.Drawing.Size(30, 30)
        Me.tsbRecalculare.Text = "Recalculare"
        '
        'ColapPanel1
        '
        Me.ColapPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.ColapPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColapPanel1.Collapsed = False
        Me.ColapPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ColapPanel1.enableCollapseButton = False
        Me.ColapPanel1.HeightWhenCollapsed = 30
        Me.ColapPanel1.HeightWhenOpen = 165
        Me.ColapPanel1.labelBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColapPanel1.labelFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColapPanel1.LabelForeColor = System.Drawing.Color.Black
        Me.ColapPanel1.Location = New System.Drawing.Point(0, 437)
        Me.ColapPanel1.MinimumHeightWhenOpen = 0
        Me.ColapPanel1.Name = "ColapPanel1"
        Me.ColapPanel1.OpenUp = True
        Me.ColapPanel1.ShowTitle = False
        Me.ColapPanel1.Size = New System.Drawing.Size(1077, 165)
        Me.ColapPanel1.TabIndex = 17
        Me.ColapPanel1.Title = "       Cautare"
        '
        'frmIndicatoare
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(1077, 666)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.ColapPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel5)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmIndicatoare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Indicatoare"
        Me.cmnTrvInd.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.panFormular.ResumeLayout(False)
        Me.panFormular.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgvExplorer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panBtnOkGrid.ResumeLayout(False)
        Me.panSpecificatii.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
