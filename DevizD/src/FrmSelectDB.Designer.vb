Partial Class FrmSelectDB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelectDB))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlTitlu = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.lblVersiuneCurenta = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblLicentaUSB = New System.Windows.Forms.Label()
        Me.lblVersiuneActualaDB = New System.Windows.Forms.Label()
        Me.lblFolderBazeDate = New System.Windows.Forms.LinkLabel()
        Me.lblServer = New System.Windows.Forms.LinkLabel()
        Me.btnRestart = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnUtilizatoriSQL = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnOprireServer = New System.Windows.Forms.ToolStripButton()
        Me.tsbNew = New System.Windows.Forms.ToolStripSplitButton()
        Me.cmdDropDownAdaugare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BazaNouaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BazaDeDateNouaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BazaExempluToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiImportDinWinDocmdb = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCautare = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfiseazaTabelCompletToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnSalvare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnRestaurare = New System.Windows.Forms.ToolStripButton()
        Me.tsbDezatasare = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnConfigurareSalvareAutomataServiciu = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnConfigurareSalvareAutomataSQLServer = New System.Windows.Forms.ToolStripButton()
        Me.tsbEroriBackupAutomat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbRedenumire = New System.Windows.Forms.ToolStripButton()
        Me.tsbDescriere = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopiere = New System.Windows.Forms.ToolStripButton()
        Me.tsbStergereDB = New System.Windows.Forms.ToolStripButton()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCompactare = New System.Windows.Forms.ToolStripButton()
        Me.tsbDetasare = New System.Windows.Forms.ToolStripButton()
        Me.tsbAsistenta = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripButton()
        Me.tsmiAdaugare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pnlImportWinDoc = New System.Windows.Forms.Panel()
        Me.dgvImportWinDoc = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgc_ColPasImport_Pas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_ColPasImport_Valoare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCancelImport = New System.Windows.Forms.Button()
        Me.dgvDB = New GarneTo.Utilitare.DataGridViewExport()
        Me.ConectatDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SelectatDeleteDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PozitieDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodDBDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DenumireDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriereDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CaleDBDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DimensiuneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VersiuneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipBaza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataView1 = New System.Data.DataView()
        Me._dsFM = New DevizD.dsFileManagementNew()
        Me.MultiProgressBar1 = New GarneTo.DataSourceComponents.MultiProgressBar()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnSQLServer = New System.Windows.Forms.ToolStripButton()
        Me.bgwImportWDD = New System.ComponentModel.BackgroundWorker()
        Me.fbdCaleISDate = New System.Windows.Forms.FolderBrowserDialog()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDetasare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRestaurare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSalvare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRedenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDescriere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopiere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCompactare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDetasareGarneto = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAsistentaTehnica = New System.Windows.Forms.ToolStripMenuItem()
        Me.dsDataConstruct1 = New DevizD.dsDataConstruct()
        Me.dsCertificat1 = New DevizD.dsCertificat()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTitlu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.cmdDropDownAdaugare.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlImportWinDoc.SuspendLayout()
        CType(Me.dgvImportWinDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._dsFM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.dsDataConstruct1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCertificat1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTitlu
        '
        Me.pnlTitlu.Controls.Add(Me.Panel1)
        Me.pnlTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitlu.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitlu.Name = "pnlTitlu"
        Me.pnlTitlu.Size = New System.Drawing.Size(1463, 10)
        Me.pnlTitlu.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblTitlu)
        Me.Panel1.Controls.Add(Me.lblVersiuneCurenta)
        Me.Panel1.Location = New System.Drawing.Point(7, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1447, 94)
        Me.Panel1.TabIndex = 5
        '
        'lblTitlu
        '
        Me.lblTitlu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(120, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(1325, 92)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = resources.GetString("lblTitlu.Text")
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVersiuneCurenta
        '
        Me.lblVersiuneCurenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblVersiuneCurenta.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVersiuneCurenta.Image = CType(resources.GetObject("lblVersiuneCurenta.Image"), System.Drawing.Image)
        Me.lblVersiuneCurenta.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVersiuneCurenta.Location = New System.Drawing.Point(0, 0)
        Me.lblVersiuneCurenta.Name = "lblVersiuneCurenta"
        Me.lblVersiuneCurenta.Size = New System.Drawing.Size(120, 92)
        Me.lblVersiuneCurenta.TabIndex = 1
        Me.lblVersiuneCurenta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1463, 63)
        Me.Panel2.TabIndex = 12
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblLicentaUSB)
        Me.Panel5.Controls.Add(Me.lblVersiuneActualaDB)
        Me.Panel5.Controls.Add(Me.lblFolderBazeDate)
        Me.Panel5.Controls.Add(Me.lblServer)
        Me.Panel5.Controls.Add(Me.btnRestart)
        Me.Panel5.Location = New System.Drawing.Point(12, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1438, 43)
        Me.Panel5.TabIndex = 15
        '
        'lblLicentaUSB
        '
        Me.lblLicentaUSB.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblLicentaUSB.Location = New System.Drawing.Point(1095, 0)
        Me.lblLicentaUSB.Name = "lblLicentaUSB"
        Me.lblLicentaUSB.Size = New System.Drawing.Size(215, 41)
        Me.lblLicentaUSB.TabIndex = 18
        Me.lblLicentaUSB.Text = "[ licenta ]"
        Me.lblLicentaUSB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVersiuneActualaDB
        '
        Me.lblVersiuneActualaDB.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblVersiuneActualaDB.Location = New System.Drawing.Point(1310, 0)
        Me.lblVersiuneActualaDB.Name = "lblVersiuneActualaDB"
        Me.lblVersiuneActualaDB.Size = New System.Drawing.Size(126, 41)
        Me.lblVersiuneActualaDB.TabIndex = 17
        Me.lblVersiuneActualaDB.Text = "Versiune actuala" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "127.022"
        Me.lblVersiuneActualaDB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFolderBazeDate
        '
        Me.lblFolderBazeDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFolderBazeDate.AutoSize = True
        Me.lblFolderBazeDate.Location = New System.Drawing.Point(3, 25)
        Me.lblFolderBazeDate.Name = "lblFolderBazeDate"
        Me.lblFolderBazeDate.Size = New System.Drawing.Size(263, 13)
        Me.lblFolderBazeDate.TabIndex = 16
        Me.lblFolderBazeDate.TabStop = True
        Me.lblFolderBazeDate.Text = "Locatie fisiere:   Locatie nespecificata sau inaccesibila"
        '
        'lblServer
        '
        Me.lblServer.AutoSize = True
        Me.lblServer.Location = New System.Drawing.Point(3, 3)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(174, 13)
        Me.lblServer.TabIndex = 15
        Me.lblServer.TabStop = True
        Me.lblServer.Text = "Server Curent:   Server Neconectat"
        '
        'btnRestart
        '
        Me.btnRestart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestart.Location = New System.Drawing.Point(1005, 3)
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.Size = New System.Drawing.Size(65, 23)
        Me.btnRestart.TabIndex = 14
        Me.btnRestart.Text = "ReStart"
        Me.btnRestart.UseVisualStyleBackColor = True
        Me.btnRestart.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnUtilizatoriSQL, Me.tsbtnOprireServer, Me.tsbNew, Me.tsbtnSalvare, Me.tsbtnRestaurare, Me.tsbDezatasare, Me.ToolStripSeparator2, Me.tsbtnConfigurareSalvareAutomataServiciu, Me.tsbtnConfigurareSalvareAutomataSQLServer, Me.tsbEroriBackupAutomat, Me.ToolStripSeparator11, Me.tsbRedenumire, Me.tsbDescriere, Me.tsbCopiere, Me.tsbStergereDB, Me.tsbRefresh, Me.ToolStripSeparator1, Me.tsbCompactare, Me.tsbDetasare, Me.tsbAsistenta, Me.tsbtnIesire})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 54)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1463, 54)
        Me.ToolStrip1.TabIndex = 13
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnUtilizatoriSQL
        '
        Me.tsbtnUtilizatoriSQL.Image = My.Resources.Resources.Diverse_UserSQLServer
        Me.tsbtnUtilizatoriSQL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnUtilizatoriSQL.Name = "tsbtnUtilizatoriSQL"
        Me.tsbtnUtilizatoriSQL.Size = New System.Drawing.Size(85, 51)
        Me.tsbtnUtilizatoriSQL.Text = "Utilizatori SQL"
        Me.tsbtnUtilizatoriSQL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnOprireServer
        '
        Me.tsbtnOprireServer.Image = My.Resources.Resources.Diverse_Stop
        Me.tsbtnOprireServer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOprireServer.Name = "tsbtnOprireServer"
        Me.tsbtnOprireServer.Size = New System.Drawing.Size(78, 51)
        Me.tsbtnOprireServer.Text = "Oprire server"
        Me.tsbtnOprireServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbNew
        '
        Me.tsbNew.DropDown = Me.cmdDropDownAdaugare
        Me.tsbNew.Image = My.Resources.Resources.aaaaaa___Nou
        Me.tsbNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNew.Name = "tsbNew"
        Me.tsbNew.Size = New System.Drawing.Size(74, 51)
        Me.tsbNew.Text = "Adaugare"
        Me.tsbNew.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.tsbNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbNew.ToolTipText = "Adaugare baza de date"
        '
        'cmdDropDownAdaugare
        '
        Me.cmdDropDownAdaugare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BazaNouaToolStripMenuItem, Me.BazaDeDateNouaToolStripMenuItem, Me.BazaExempluToolStripMenuItem, Me.tsmiImportDinWinDocmdb, Me.tsmiCautare, Me.AfiseazaTabelCompletToolStripMenuItem})
        Me.cmdDropDownAdaugare.Name = "cmdDropDownAdaugare"
        Me.cmdDropDownAdaugare.OwnerItem = Me.tsmiAdaugare
        Me.cmdDropDownAdaugare.Size = New System.Drawing.Size(303, 136)
        '
        'BazaNouaToolStripMenuItem
        '
        Me.BazaNouaToolStripMenuItem.Name = "BazaNouaToolStripMenuItem"
        Me.BazaNouaToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.BazaNouaToolStripMenuItem.Text = "Baza de date noua"
        Me.BazaNouaToolStripMenuItem.Visible = False
        '
        'BazaDeDateNouaToolStripMenuItem
        '
        Me.BazaDeDateNouaToolStripMenuItem.Name = "BazaDeDateNouaToolStripMenuItem"
        Me.BazaDeDateNouaToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.BazaDeDateNouaToolStripMenuItem.Text = "Baza de date noua"
        '
        'BazaExempluToolStripMenuItem
        '
        Me.BazaExempluToolStripMenuItem.Name = "BazaExempluToolStripMenuItem"
        Me.BazaExempluToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.BazaExempluToolStripMenuItem.Text = "Baza de date exemplu"
        Me.BazaExempluToolStripMenuItem.Visible = False
        '
        'tsmiImportDinWinDocmdb
        '
        Me.tsmiImportDinWinDocmdb.Name = "tsmiImportDinWinDocmdb"
        Me.tsmiImportDinWinDocmdb.Size = New System.Drawing.Size(302, 22)
        Me.tsmiImportDinWinDocmdb.Text = "Preluare baza de date din windoc 3.9"
        '
        'tsmiCautare
        '
        Me.tsmiCautare.Name = "tsmiCautare"
        Me.tsmiCautare.Size = New System.Drawing.Size(302, 22)
        Me.tsmiCautare.Text = "Cautare ..."
        '
        'AfiseazaTabelCompletToolStripMenuItem
        '
        Me.AfiseazaTabelCompletToolStripMenuItem.Name = "AfiseazaTabelCompletToolStripMenuItem"
        Me.AfiseazaTabelCompletToolStripMenuItem.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.AfiseazaTabelCompletToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.AfiseazaTabelCompletToolStripMenuItem.Text = "AfiseazaTabel Complet"
        Me.AfiseazaTabelCompletToolStripMenuItem.Visible = False
        '
        'tsbtnSalvare
        '
        Me.tsbtnSalvare.Enabled = False
        Me.tsbtnSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsbtnSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvare.Name = "tsbtnSalvare"
        Me.tsbtnSalvare.Size = New System.Drawing.Size(97, 51)
        Me.tsbtnSalvare.Text = "Punct restaurare"
        Me.tsbtnSalvare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnSalvare.ToolTipText = "Adaugare punct restaurare"
        '
        'tsbtnRestaurare
        '
        Me.tsbtnRestaurare.Enabled = False
        Me.tsbtnRestaurare.Image = My.Resources.Resources.aaaaaa___ReINI
        Me.tsbtnRestaurare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRestaurare.Name = "tsbtnRestaurare"
        Me.tsbtnRestaurare.Size = New System.Drawing.Size(66, 51)
        Me.tsbtnRestaurare.Text = "Restaurare"
        Me.tsbtnRestaurare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbDezatasare
        '
        Me.tsbDezatasare.Image = My.Resources.Resources.General_SalvareCa
        Me.tsbDezatasare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDezatasare.Name = "tsbDezatasare"
        Me.tsbDezatasare.Size = New System.Drawing.Size(72, 51)
        Me.tsbDezatasare.Text = "Salvare ca..."
        Me.tsbDezatasare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 54)
        '
        'tsbtnConfigurareSalvareAutomataServiciu
        '
        Me.tsbtnConfigurareSalvareAutomataServiciu.Image = CType(resources.GetObject("tsbtnConfigurareSalvareAutomataServiciu.Image"), System.Drawing.Image)
        Me.tsbtnConfigurareSalvareAutomataServiciu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnConfigurareSalvareAutomataServiciu.Name = "tsbtnConfigurareSalvareAutomataServiciu"
        Me.tsbtnConfigurareSalvareAutomataServiciu.Size = New System.Drawing.Size(104, 51)
        Me.tsbtnConfigurareSalvareAutomataServiciu.Text = "Salvare Automata"
        Me.tsbtnConfigurareSalvareAutomataServiciu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnConfigurareSalvareAutomataServiciu.Visible = False
        '
        'tsbtnConfigurareSalvareAutomataSQLServer
        '
        Me.tsbtnConfigurareSalvareAutomataSQLServer.Image = My.Resources.Resources.Diverse_Salvare_Automata
        Me.tsbtnConfigurareSalvareAutomataSQLServer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnConfigurareSalvareAutomataSQLServer.Name = "tsbtnConfigurareSalvareAutomataSQLServer"
        Me.tsbtnConfigurareSalvareAutomataSQLServer.Size = New System.Drawing.Size(104, 51)
        Me.tsbtnConfigurareSalvareAutomataSQLServer.Text = "Salvare Automata"
        Me.tsbtnConfigurareSalvareAutomataSQLServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbEroriBackupAutomat
        '
        Me.tsbEroriBackupAutomat.Image = My.Resources.Resources.Diverse_Salvare_Automata_LOG
        Me.tsbEroriBackupAutomat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEroriBackupAutomat.Name = "tsbEroriBackupAutomat"
        Me.tsbEroriBackupAutomat.Size = New System.Drawing.Size(88, 51)
        Me.tsbEroriBackupAutomat.Text = "Log Err Salvare"
        Me.tsbEroriBackupAutomat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEroriBackupAutomat.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 54)
        '
        'tsbRedenumire
        '
        Me.tsbRedenumire.Image = My.Resources.Resources.Editare_Redenumire
        Me.tsbRedenumire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRedenumire.Name = "tsbRedenumire"
        Me.tsbRedenumire.Size = New System.Drawing.Size(75, 51)
        Me.tsbRedenumire.Text = "Redenumire"
        Me.tsbRedenumire.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbDescriere
        '
        Me.tsbDescriere.Image = My.Resources.Resources.aaaaaa___Modificare
        Me.tsbDescriere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDescriere.Name = "tsbDescriere"
        Me.tsbDescriere.Size = New System.Drawing.Size(59, 51)
        Me.tsbDescriere.Text = "Descriere"
        Me.tsbDescriere.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbCopiere
        '
        Me.tsbCopiere.Image = My.Resources.Resources.Editare_COPY
        Me.tsbCopiere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopiere.Name = "tsbCopiere"
        Me.tsbCopiere.Size = New System.Drawing.Size(52, 51)
        Me.tsbCopiere.Text = "Copiere"
        Me.tsbCopiere.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbStergereDB
        '
        Me.tsbStergereDB.Image = My.Resources.Resources.Editare_DELETE
        Me.tsbStergereDB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStergereDB.Name = "tsbStergereDB"
        Me.tsbStergereDB.Size = New System.Drawing.Size(54, 51)
        Me.tsbStergereDB.Text = "Stergere"
        Me.tsbStergereDB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbRefresh
        '
        Me.tsbRefresh.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(50, 51)
        Me.tsbRefresh.Text = "Refresh"
        Me.tsbRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
        '
        'tsbCompactare
        '
        Me.tsbCompactare.Image = My.Resources.Resources.Diverse_Automation
        Me.tsbCompactare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCompactare.Name = "tsbCompactare"
        Me.tsbCompactare.Size = New System.Drawing.Size(76, 51)
        Me.tsbCompactare.Text = "Compactare"
        Me.tsbCompactare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbDetasare
        '
        Me.tsbDetasare.Image = My.Resources.Resources.Diverse_DetasareBD
        Me.tsbDetasare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDetasare.Name = "tsbDetasare"
        Me.tsbDetasare.Size = New System.Drawing.Size(56, 51)
        Me.tsbDetasare.Text = "Detasare"
        Me.tsbDetasare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbAsistenta
        '
        Me.tsbAsistenta.Image = My.Resources.Resources.Diverse_AsitentaTehnica
        Me.tsbAsistenta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAsistenta.Name = "tsbAsistenta"
        Me.tsbAsistenta.Size = New System.Drawing.Size(101, 51)
        Me.tsbAsistenta.Text = "Asistenta tehnica"
        Me.tsbAsistenta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnIesire
        '
        Me.tsbtnIesire.Image = My.Resources.Resources.General_Iesire
        Me.tsbtnIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Size = New System.Drawing.Size(38, 51)
        Me.tsbtnIesire.Text = "Iesire"
        Me.tsbtnIesire.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiAdaugare
        '
        Me.tsmiAdaugare.DropDown = Me.cmdDropDownAdaugare
        Me.tsmiAdaugare.Image = My.Resources.Resources.aaaaaa___Nou
        Me.tsmiAdaugare.Name = "tsmiAdaugare"
        Me.tsmiAdaugare.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAdaugare.Text = "Adaugare"
        '
        'ofd
        '
        Me.ofd.DefaultExt = "mdb"
        Me.ofd.FileName = "Selectare baza de date"
        Me.ofd.Filter = "Baze de date WinDoc|*.mdb"
        Me.ofd.InitialDirectory = "C:\"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Controls.Add(Me.ToolStrip2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 73)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1463, 495)
        Me.Panel3.TabIndex = 14
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pnlImportWinDoc)
        Me.Panel4.Controls.Add(Me.dgvDB)
        Me.Panel4.Controls.Add(Me.MultiProgressBar1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 108)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1463, 387)
        Me.Panel4.TabIndex = 15
        '
        'pnlImportWinDoc
        '
        Me.pnlImportWinDoc.Controls.Add(Me.dgvImportWinDoc)
        Me.pnlImportWinDoc.Controls.Add(Me.btnCancelImport)
        Me.pnlImportWinDoc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlImportWinDoc.Location = New System.Drawing.Point(0, 233)
        Me.pnlImportWinDoc.Name = "pnlImportWinDoc"
        Me.pnlImportWinDoc.Size = New System.Drawing.Size(1463, 154)
        Me.pnlImportWinDoc.TabIndex = 18
        Me.pnlImportWinDoc.Visible = False
        '
        'dgvImportWinDoc
        '
        Me.dgvImportWinDoc.AfiseazaButonExport = True
        Me.dgvImportWinDoc.AfiseazaButonExportPermanent = False
        Me.dgvImportWinDoc.AllowUserToAddRows = False
        Me.dgvImportWinDoc.AllowUserToDeleteRows = False
        Me.dgvImportWinDoc.AutoGerenareColoane = False
        Me.dgvImportWinDoc.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvImportWinDoc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImportWinDoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc_ColPasImport_Pas, Me.dgc_ColPasImport_Valoare})
        Me.dgvImportWinDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvImportWinDoc.Enabled = False
        Me.dgvImportWinDoc.Location = New System.Drawing.Point(0, 0)
        Me.dgvImportWinDoc.Name = "dgvImportWinDoc"
        Me.dgvImportWinDoc.PermiteEditareaMultipla = False
        Me.dgvImportWinDoc.ReadOnly = True
        Me.dgvImportWinDoc.Size = New System.Drawing.Size(1409, 154)
        Me.dgvImportWinDoc.TabIndex = 19
        '
        'dgc_ColPasImport_Pas
        '
        Me.dgc_ColPasImport_Pas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc_ColPasImport_Pas.HeaderText = "Pas"
        Me.dgc_ColPasImport_Pas.Name = "dgc_ColPasImport_Pas"
        Me.dgc_ColPasImport_Pas.ReadOnly = True
        Me.dgc_ColPasImport_Pas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc_ColPasImport_Valoare
        '
        Me.dgc_ColPasImport_Valoare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgc_ColPasImport_Valoare.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgc_ColPasImport_Valoare.HeaderText = "Completat"
        Me.dgc_ColPasImport_Valoare.Name = "dgc_ColPasImport_Valoare"
        Me.dgc_ColPasImport_Valoare.ReadOnly = True
        Me.dgc_ColPasImport_Valoare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnCancelImport
        '
        Me.btnCancelImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancelImport.Location = New System.Drawing.Point(1409, 0)
        Me.btnCancelImport.Name = "btnCancelImport"
        Me.btnCancelImport.Size = New System.Drawing.Size(54, 154)
        Me.btnCancelImport.TabIndex = 18
        Me.btnCancelImport.Text = "Oprire import"
        Me.btnCancelImport.UseVisualStyleBackColor = True
        '
        'dgvDB
        '
        Me.dgvDB.AfiseazaButonExport = False
        Me.dgvDB.AfiseazaButonExportPermanent = False
        Me.dgvDB.AllowUserToAddRows = False
        Me.dgvDB.AllowUserToDeleteRows = False
        Me.dgvDB.AutoGenerateColumns = False
        Me.dgvDB.AutoGerenareColoane = False
        Me.dgvDB.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvDB.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgvDB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ConectatDataGridViewCheckBoxColumn, Me.SelectatDeleteDataGridViewCheckBoxColumn, Me.PozitieDataGridViewTextBoxColumn, Me.CodDBDataGridViewTextBoxColumn, Me.DenumireDataGridViewTextBoxColumn, Me.DescriereDataGridViewTextBoxColumn, Me.CaleDBDataGridViewTextBoxColumn, Me.DimensiuneDataGridViewTextBoxColumn, Me.VersiuneDataGridViewTextBoxColumn, Me.TipBaza})
        Me.dgvDB.DataSource = Me.DataView1
        Me.dgvDB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDB.Location = New System.Drawing.Point(0, 0)
        Me.dgvDB.Name = "dgvDB"
        Me.dgvDB.PermiteEditareaMultipla = False
        Me.dgvDB.ReadOnly = True
        Me.dgvDB.Size = New System.Drawing.Size(1463, 387)
        Me.dgvDB.TabIndex = 10
        '
        'ConectatDataGridViewCheckBoxColumn
        '
        Me.ConectatDataGridViewCheckBoxColumn.DataPropertyName = "Conectat"
        Me.ConectatDataGridViewCheckBoxColumn.HeaderText = "Conectat"
        Me.ConectatDataGridViewCheckBoxColumn.Name = "ConectatDataGridViewCheckBoxColumn"
        Me.ConectatDataGridViewCheckBoxColumn.ReadOnly = True
        Me.ConectatDataGridViewCheckBoxColumn.Width = 55
        '
        'SelectatDeleteDataGridViewCheckBoxColumn
        '
        Me.SelectatDeleteDataGridViewCheckBoxColumn.DataPropertyName = "SelectatDelete"
        Me.SelectatDeleteDataGridViewCheckBoxColumn.HeaderText = "SelectatDelete"
        Me.SelectatDeleteDataGridViewCheckBoxColumn.Name = "SelectatDeleteDataGridViewCheckBoxColumn"
        Me.SelectatDeleteDataGridViewCheckBoxColumn.ReadOnly = True
        Me.SelectatDeleteDataGridViewCheckBoxColumn.Visible = False
        '
        'PozitieDataGridViewTextBoxColumn
        '
        Me.PozitieDataGridViewTextBoxColumn.DataPropertyName = "Pozitie"
        Me.PozitieDataGridViewTextBoxColumn.HeaderText = "Pozitie"
        Me.PozitieDataGridViewTextBoxColumn.Name = "PozitieDataGridViewTextBoxColumn"
        Me.PozitieDataGridViewTextBoxColumn.ReadOnly = True
        Me.PozitieDataGridViewTextBoxColumn.Visible = False
        '
        'CodDBDataGridViewTextBoxColumn
        '
        Me.CodDBDataGridViewTextBoxColumn.DataPropertyName = "codDB"
        Me.CodDBDataGridViewTextBoxColumn.HeaderText = "codDB"
        Me.CodDBDataGridViewTextBoxColumn.Name = "CodDBDataGridViewTextBoxColumn"
        Me.CodDBDataGridViewTextBoxColumn.ReadOnly = True
        Me.CodDBDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CodDBDataGridViewTextBoxColumn.Visible = False
        '
        'DenumireDataGridViewTextBoxColumn
        '
        Me.DenumireDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DenumireDataGridViewTextBoxColumn.DataPropertyName = "Denumire"
        Me.DenumireDataGridViewTextBoxColumn.HeaderText = "Denumire"
        Me.DenumireDataGridViewTextBoxColumn.Name = "DenumireDataGridViewTextBoxColumn"
        Me.DenumireDataGridViewTextBoxColumn.ReadOnly = True
        Me.DenumireDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DescriereDataGridViewTextBoxColumn
        '
        Me.DescriereDataGridViewTextBoxColumn.DataPropertyName = "Descriere"
        Me.DescriereDataGridViewTextBoxColumn.HeaderText = "Descriere"
        Me.DescriereDataGridViewTextBoxColumn.Name = "DescriereDataGridViewTextBoxColumn"
        Me.DescriereDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescriereDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DescriereDataGridViewTextBoxColumn.Width = 200
        '
        'CaleDBDataGridViewTextBoxColumn
        '
        Me.CaleDBDataGridViewTextBoxColumn.DataPropertyName = "CaleDB"
        Me.CaleDBDataGridViewTextBoxColumn.HeaderText = "CaleDB"
        Me.CaleDBDataGridViewTextBoxColumn.Name = "CaleDBDataGridViewTextBoxColumn"
        Me.CaleDBDataGridViewTextBoxColumn.ReadOnly = True
        Me.CaleDBDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CaleDBDataGridViewTextBoxColumn.Visible = False
        '
        'DimensiuneDataGridViewTextBoxColumn
        '
        Me.DimensiuneDataGridViewTextBoxColumn.DataPropertyName = "Dimensiune"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "#,#0.00"
        Me.DimensiuneDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DimensiuneDataGridViewTextBoxColumn.HeaderText = "Dimensiune [MB]"
        Me.DimensiuneDataGridViewTextBoxColumn.Name = "DimensiuneDataGridViewTextBoxColumn"
        Me.DimensiuneDataGridViewTextBoxColumn.ReadOnly = True
        Me.DimensiuneDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DimensiuneDataGridViewTextBoxColumn.Width = 120
        '
        'VersiuneDataGridViewTextBoxColumn
        '
        Me.VersiuneDataGridViewTextBoxColumn.DataPropertyName = "Versiune"
        Me.VersiuneDataGridViewTextBoxColumn.HeaderText = "Versiune"
        Me.VersiuneDataGridViewTextBoxColumn.Name = "VersiuneDataGridViewTextBoxColumn"
        Me.VersiuneDataGridViewTextBoxColumn.ReadOnly = True
        Me.VersiuneDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.VersiuneDataGridViewTextBoxColumn.Width = 180
        '
        'TipBaza
        '
        Me.TipBaza.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.TipBaza.DataPropertyName = "TipBaza"
        Me.TipBaza.HeaderText = "Tip"
        Me.TipBaza.Name = "TipBaza"
        Me.TipBaza.ReadOnly = True
        Me.TipBaza.Width = 47
        '
        'DataView1
        '
        Me.DataView1.Sort = "Pozitie"
        Me.DataView1.Table = Me._dsFM.BazeDate
        '
        '_dsFM
        '
        Me._dsFM.DataSetName = "dsFileManagementNew"
        Me._dsFM.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MultiProgressBar1
        '
        Me.MultiProgressBar1.dataSource = Nothing
        Me.MultiProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiProgressBar1.Location = New System.Drawing.Point(0, 387)
        Me.MultiProgressBar1.Name = "MultiProgressBar1"
        Me.MultiProgressBar1.Size = New System.Drawing.Size(1463, 0)
        Me.MultiProgressBar1.TabIndex = 16
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSQLServer})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1463, 54)
        Me.ToolStrip2.TabIndex = 16
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnSQLServer
        '
        Me.btnSQLServer.Image = My.Resources.Resources.Diverse_SQLServer
        Me.btnSQLServer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSQLServer.Name = "btnSQLServer"
        Me.btnSQLServer.Size = New System.Drawing.Size(67, 51)
        Me.btnSQLServer.Text = "SQL Server"
        Me.btnSQLServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bgwImportWDD
        '
        Me.bgwImportWDD.WorkerReportsProgress = True
        Me.bgwImportWDD.WorkerSupportsCancellation = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugare, Me.tsmiDetasare, Me.tsmiRestaurare, Me.tsmiSalvare, Me.ToolStripSeparator3, Me.tsmiRedenumire, Me.tsmiDescriere, Me.tsmiCopiere, Me.tsmiStergere, Me.tsmiRefresh, Me.ToolStripSeparator4, Me.tsmiCompactare, Me.tsmiDetasareGarneto, Me.tsmiAsistentaTehnica})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 280)
        '
        'tsmiDetasare
        '
        Me.tsmiDetasare.Image = My.Resources.Resources.General_Salvare
        Me.tsmiDetasare.Name = "tsmiDetasare"
        Me.tsmiDetasare.Size = New System.Drawing.Size(164, 22)
        Me.tsmiDetasare.Text = "Punct restaurare"
        '
        'tsmiRestaurare
        '
        Me.tsmiRestaurare.Image = My.Resources.Resources.aaaaaa___ReINI
        Me.tsmiRestaurare.Name = "tsmiRestaurare"
        Me.tsmiRestaurare.Size = New System.Drawing.Size(164, 22)
        Me.tsmiRestaurare.Text = "Restaurare"
        '
        'tsmiSalvare
        '
        Me.tsmiSalvare.Image = My.Resources.Resources.General_SalvareCa
        Me.tsmiSalvare.Name = "tsmiSalvare"
        Me.tsmiSalvare.Size = New System.Drawing.Size(164, 22)
        Me.tsmiSalvare.Text = "Salvare ca"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(161, 6)
        '
        'tsmiRedenumire
        '
        Me.tsmiRedenumire.Image = My.Resources.Resources.Editare_Redenumire
        Me.tsmiRedenumire.Name = "tsmiRedenumire"
        Me.tsmiRedenumire.Size = New System.Drawing.Size(164, 22)
        Me.tsmiRedenumire.Text = "Redenumire"
        '
        'tsmiDescriere
        '
        Me.tsmiDescriere.Image = My.Resources.Resources.aaaaaa___Modificare
        Me.tsmiDescriere.Name = "tsmiDescriere"
        Me.tsmiDescriere.Size = New System.Drawing.Size(164, 22)
        Me.tsmiDescriere.Text = "Descriere"
        '
        'tsmiCopiere
        '
        Me.tsmiCopiere.Image = My.Resources.Resources.Editare_COPY
        Me.tsmiCopiere.Name = "tsmiCopiere"
        Me.tsmiCopiere.Size = New System.Drawing.Size(164, 22)
        Me.tsmiCopiere.Text = "Copiere"
        '
        'tsmiStergere
        '
        Me.tsmiStergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmiStergere.Name = "tsmiStergere"
        Me.tsmiStergere.Size = New System.Drawing.Size(164, 22)
        Me.tsmiStergere.Text = "Stergere"
        '
        'tsmiRefresh
        '
        Me.tsmiRefresh.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.tsmiRefresh.Name = "tsmiRefresh"
        Me.tsmiRefresh.Size = New System.Drawing.Size(164, 22)
        Me.tsmiRefresh.Text = "Refresh"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(161, 6)
        '
        'tsmiCompactare
        '
        Me.tsmiCompactare.Image = My.Resources.Resources.Diverse_Automation
        Me.tsmiCompactare.Name = "tsmiCompactare"
        Me.tsmiCompactare.Size = New System.Drawing.Size(164, 22)
        Me.tsmiCompactare.Text = "Compactare"
        '
        'tsmiDetasareGarneto
        '
        Me.tsmiDetasareGarneto.Image = My.Resources.Resources.Diverse_DetasareBD
        Me.tsmiDetasareGarneto.Name = "tsmiDetasareGarneto"
        Me.tsmiDetasareGarneto.Size = New System.Drawing.Size(164, 22)
        Me.tsmiDetasareGarneto.Text = "Detasare"
        Me.tsmiDetasareGarneto.Visible = False
        '
        'tsmiAsistentaTehnica
        '
        Me.tsmiAsistentaTehnica.Name = "tsmiAsistentaTehnica"
        Me.tsmiAsistentaTehnica.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAsistentaTehnica.Text = "Asistenta tehnica"
        '
        'dsDataConstruct1
        '
        Me.dsDataConstruct1.DataSetName = "dsDataConstruct"
        Me.dsDataConstruct1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dsCertificat1
        '
        Me.dsCertificat1.DataSetName = "dsCertificat"
        Me.dsCertificat1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Pozitie"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Pozitie"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "codDB"
        Me.DataGridViewTextBoxColumn2.HeaderText = "codDB"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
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
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Descriere"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descriere"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "CaleDB"
        Me.DataGridViewTextBoxColumn5.HeaderText = "CaleDB"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Dimensiune"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "#,#0.00"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn6.HeaderText = "Dimensiune [MB]"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Versiune"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Versiune"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'FrmSelectDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1463, 568)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlTitlu)
        Me.MinimumSize = New System.Drawing.Size(773, 403)
        Me.Name = "FrmSelectDB"
        Me.Text = "Baze de date Deviz Profesional"
        Me.pnlTitlu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.cmdDropDownAdaugare.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.pnlImportWinDoc.ResumeLayout(False)
        CType(Me.dgvImportWinDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._dsFM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.dsDataConstruct1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCertificat1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
