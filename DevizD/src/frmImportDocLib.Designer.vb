Partial Class frmImportDocLib
  Inherits System.Windows.Forms.Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.dgvDocLib = New GarneTo.Utilitare.DataGridViewExport
    Me.codLinie = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Lungime = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.codDeviz = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Pozitie = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.codInvestitie = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.codObiect = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Linie = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.btnIncarcaFisier = New System.Windows.Forms.Button
    Me.dlgFisier = New System.Windows.Forms.OpenFileDialog
    Me.btnAfiseazaErori = New System.Windows.Forms.Button
    Me.btnAfiseazaTot = New System.Windows.Forms.Button
    Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.txtExplicatii = New System.Windows.Forms.TextBox
    Me.btnImportaDevizeSelectate = New System.Windows.Forms.Button
    Me.btnPopuleazaDevizeSelectate = New System.Windows.Forms.Button
    Me.btnIncarcaFisiere = New System.Windows.Forms.Button
    Me.Splitter1 = New System.Windows.Forms.Splitter
    Me.trvDevize = New System.Windows.Forms.TreeView
    Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
    Me.TabControl1 = New System.Windows.Forms.TabControl
    Me.TabPage1 = New System.Windows.Forms.TabPage
    Me.chklstColoane = New System.Windows.Forms.CheckedListBox
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.BifeazaToateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.DebifeazaToateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.btnVizualizeaza = New System.Windows.Forms.Button
    Me.TabPage2 = New System.Windows.Forms.TabPage
    Me.trvDevize1 = New System.Windows.Forms.TreeView
    Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.BifeazaTotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.Button5 = New System.Windows.Forms.Button
    Me.Button4 = New System.Windows.Forms.Button
    Me.ComboBox1 = New System.Windows.Forms.ComboBox
    Me.Button8 = New System.Windows.Forms.Button
    Me.Button7 = New System.Windows.Forms.Button
    Me.Button6 = New System.Windows.Forms.Button
    Me.Button3 = New System.Windows.Forms.Button
    Me.Button1 = New System.Windows.Forms.Button
    Me.btnPopuleazaDevize = New System.Windows.Forms.Button
    Me.TextBox1 = New System.Windows.Forms.TextBox
    Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
    Me.bwPrelucrareFisDocLib = New System.ComponentModel.BackgroundWorker
    Me.bwImportOferteDocLib = New System.ComponentModel.BackgroundWorker
    Me.dsImportDL = New DevizD.dsImportDocLib
    Me.tabImportDoclib = New System.Windows.Forms.TabControl
    Me.pagImportDevizeOferte = New System.Windows.Forms.TabPage
    Me.pagImportSituatiiPlata = New System.Windows.Forms.TabPage
    Me.cmsOperatiiSitPlata = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.TransferToateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.AnulareTransferToateSituatiileDePlataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.pnlOptiuniImportSitPlata = New System.Windows.Forms.Panel
    Me.Label1 = New System.Windows.Forms.Label
    Me.dtpDataSitPlata = New System.Windows.Forms.DateTimePicker
    Me.pnlDown = New System.Windows.Forms.Panel
    Me.btnCancel = New System.Windows.Forms.Button
    Me.btnOK = New System.Windows.Forms.Button
    Me.bwImportSitPlataDocLib = New System.ComponentModel.BackgroundWorker
    Me.errSitPlata = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.dgvOferteSituatiiPlata = New GarneTo.Utilitare.DataGridViewExport
    Me.colDenumireISDP = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.colImporta = New System.Windows.Forms.DataGridViewButtonColumn
    Me.colDenumireDoclib = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DsStructImport = New DevizD.dsStructuraImportDocLib
    CType(Me.dgvDocLib, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainer3.Panel1.SuspendLayout()
    Me.SplitContainer3.Panel2.SuspendLayout()
    Me.SplitContainer3.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.SplitContainer2.Panel1.SuspendLayout()
    Me.SplitContainer2.Panel2.SuspendLayout()
    Me.SplitContainer2.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    Me.ContextMenuStrip1.SuspendLayout()
    Me.TabPage2.SuspendLayout()
    Me.ContextMenuStrip2.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    CType(Me.dsImportDL, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tabImportDoclib.SuspendLayout()
    Me.pagImportDevizeOferte.SuspendLayout()
    Me.pagImportSituatiiPlata.SuspendLayout()
    Me.cmsOperatiiSitPlata.SuspendLayout()
    Me.pnlOptiuniImportSitPlata.SuspendLayout()
    Me.pnlDown.SuspendLayout()
    CType(Me.errSitPlata, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dgvOferteSituatiiPlata, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DsStructImport, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'dgvDocLib
    '
    Me.dgvDocLib.AllowUserToAddRows = False
    Me.dgvDocLib.AllowUserToDeleteRows = False
    Me.dgvDocLib.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dgvDocLib.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.dgvDocLib.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvDocLib.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codLinie, Me.Lungime, Me.codDeviz, Me.Pozitie, Me.codInvestitie, Me.codObiect, Me.Linie})
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvDocLib.DefaultCellStyle = DataGridViewCellStyle2
    Me.dgvDocLib.Location = New System.Drawing.Point(3, 0)
    Me.dgvDocLib.Name = "dgvDocLib"
    Me.dgvDocLib.ReadOnly = True
    Me.dgvDocLib.Size = New System.Drawing.Size(54, 39)
    Me.dgvDocLib.TabIndex = 0
    '
    'codLinie
    '
    Me.codLinie.DataPropertyName = "codLinie"
    Me.codLinie.HeaderText = "codLinie"
    Me.codLinie.Name = "codLinie"
    Me.codLinie.ReadOnly = True
    Me.codLinie.Width = 60
    '
    'Lungime
    '
    Me.Lungime.DataPropertyName = "Lungime"
    Me.Lungime.HeaderText = "Lungime"
    Me.Lungime.Name = "Lungime"
    Me.Lungime.ReadOnly = True
    Me.Lungime.Width = 70
    '
    'codDeviz
    '
    Me.codDeviz.DataPropertyName = "codDeviz"
    Me.codDeviz.HeaderText = "codDeviz"
    Me.codDeviz.Name = "codDeviz"
    Me.codDeviz.ReadOnly = True
    '
    'Pozitie
    '
    Me.Pozitie.DataPropertyName = "Pozitie"
    Me.Pozitie.HeaderText = "Pozitie"
    Me.Pozitie.Name = "Pozitie"
    Me.Pozitie.ReadOnly = True
    '
    'codInvestitie
    '
    Me.codInvestitie.DataPropertyName = "codInvestitie"
    Me.codInvestitie.HeaderText = "codInvestitie"
    Me.codInvestitie.Name = "codInvestitie"
    Me.codInvestitie.ReadOnly = True
    '
    'codObiect
    '
    Me.codObiect.DataPropertyName = "codObiect"
    Me.codObiect.HeaderText = "codObiect"
    Me.codObiect.Name = "codObiect"
    Me.codObiect.ReadOnly = True
    '
    'Linie
    '
    Me.Linie.DataPropertyName = "Linie"
    Me.Linie.HeaderText = "Linie"
    Me.Linie.Name = "Linie"
    Me.Linie.ReadOnly = True
    Me.Linie.Width = 750
    '
    'btnIncarcaFisier
    '
    Me.btnIncarcaFisier.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnIncarcaFisier.Location = New System.Drawing.Point(17, 44)
    Me.btnIncarcaFisier.Name = "btnIncarcaFisier"
    Me.btnIncarcaFisier.Size = New System.Drawing.Size(105, 24)
    Me.btnIncarcaFisier.TabIndex = 1
    Me.btnIncarcaFisier.Text = "Incarca fisier"
    Me.btnIncarcaFisier.UseVisualStyleBackColor = True
    '
    'dlgFisier
    '
    Me.dlgFisier.FileName = "OpenFileDialog1"
    '
    'btnAfiseazaErori
    '
    Me.btnAfiseazaErori.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnAfiseazaErori.Location = New System.Drawing.Point(16, 71)
    Me.btnAfiseazaErori.Name = "btnAfiseazaErori"
    Me.btnAfiseazaErori.Size = New System.Drawing.Size(95, 23)
    Me.btnAfiseazaErori.TabIndex = 3
    Me.btnAfiseazaErori.Text = "Afiseaza erori"
    Me.btnAfiseazaErori.UseVisualStyleBackColor = True
    '
    'btnAfiseazaTot
    '
    Me.btnAfiseazaTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnAfiseazaTot.Location = New System.Drawing.Point(117, 71)
    Me.btnAfiseazaTot.Name = "btnAfiseazaTot"
    Me.btnAfiseazaTot.Size = New System.Drawing.Size(92, 23)
    Me.btnAfiseazaTot.TabIndex = 4
    Me.btnAfiseazaTot.Text = "Afiseaza tot"
    Me.btnAfiseazaTot.UseVisualStyleBackColor = True
    '
    'SplitContainer3
    '
    Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
    Me.SplitContainer3.Name = "SplitContainer3"
    '
    'SplitContainer3.Panel1
    '
    Me.SplitContainer3.Panel1.Controls.Add(Me.Panel1)
    Me.SplitContainer3.Panel1.Controls.Add(Me.Splitter1)
    Me.SplitContainer3.Panel1.Controls.Add(Me.trvDevize)
    '
    'SplitContainer3.Panel2
    '
    Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer2)
    Me.SplitContainer3.Panel2Collapsed = True
    Me.SplitContainer3.Size = New System.Drawing.Size(811, 507)
    Me.SplitContainer3.SplitterDistance = 129
    Me.SplitContainer3.TabIndex = 16
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.txtExplicatii)
    Me.Panel1.Controls.Add(Me.btnImportaDevizeSelectate)
    Me.Panel1.Controls.Add(Me.btnPopuleazaDevizeSelectate)
    Me.Panel1.Controls.Add(Me.btnIncarcaFisiere)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1.Location = New System.Drawing.Point(366, 0)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(445, 507)
    Me.Panel1.TabIndex = 2
    '
    'txtExplicatii
    '
    Me.txtExplicatii.BackColor = System.Drawing.Color.WhiteSmoke
    Me.txtExplicatii.Location = New System.Drawing.Point(26, 65)
    Me.txtExplicatii.Multiline = True
    Me.txtExplicatii.Name = "txtExplicatii"
    Me.txtExplicatii.ReadOnly = True
    Me.txtExplicatii.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.txtExplicatii.Size = New System.Drawing.Size(374, 358)
    Me.txtExplicatii.TabIndex = 3
    '
    'btnImportaDevizeSelectate
    '
    Me.btnImportaDevizeSelectate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.btnImportaDevizeSelectate.Location = New System.Drawing.Point(237, 439)
    Me.btnImportaDevizeSelectate.Name = "btnImportaDevizeSelectate"
    Me.btnImportaDevizeSelectate.Size = New System.Drawing.Size(163, 29)
    Me.btnImportaDevizeSelectate.TabIndex = 2
    Me.btnImportaDevizeSelectate.Text = "Importa devize selectate"
    Me.btnImportaDevizeSelectate.UseVisualStyleBackColor = True
    '
    'btnPopuleazaDevizeSelectate
    '
    Me.btnPopuleazaDevizeSelectate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.btnPopuleazaDevizeSelectate.Location = New System.Drawing.Point(150, 12)
    Me.btnPopuleazaDevizeSelectate.Name = "btnPopuleazaDevizeSelectate"
    Me.btnPopuleazaDevizeSelectate.Size = New System.Drawing.Size(101, 47)
    Me.btnPopuleazaDevizeSelectate.TabIndex = 1
    Me.btnPopuleazaDevizeSelectate.Text = "Populeaza devize selectate"
    Me.btnPopuleazaDevizeSelectate.UseVisualStyleBackColor = True
    Me.btnPopuleazaDevizeSelectate.Visible = False
    '
    'btnIncarcaFisiere
    '
    Me.btnIncarcaFisiere.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.btnIncarcaFisiere.Location = New System.Drawing.Point(26, 439)
    Me.btnIncarcaFisiere.Name = "btnIncarcaFisiere"
    Me.btnIncarcaFisiere.Size = New System.Drawing.Size(163, 29)
    Me.btnIncarcaFisiere.TabIndex = 0
    Me.btnIncarcaFisiere.Text = "Incarca fisier DocLib"
    Me.btnIncarcaFisiere.UseVisualStyleBackColor = True
    '
    'Splitter1
    '
    Me.Splitter1.BackColor = System.Drawing.Color.Silver
    Me.Splitter1.Location = New System.Drawing.Point(361, 0)
    Me.Splitter1.Name = "Splitter1"
    Me.Splitter1.Size = New System.Drawing.Size(5, 507)
    Me.Splitter1.TabIndex = 1
    Me.Splitter1.TabStop = False
    '
    'trvDevize
    '
    Me.trvDevize.BackColor = System.Drawing.Color.WhiteSmoke
    Me.trvDevize.CheckBoxes = True
    Me.trvDevize.Dock = System.Windows.Forms.DockStyle.Left
    Me.trvDevize.Location = New System.Drawing.Point(0, 0)
    Me.trvDevize.Name = "trvDevize"
    Me.trvDevize.Size = New System.Drawing.Size(361, 507)
    Me.trvDevize.TabIndex = 0
    '
    'SplitContainer2
    '
    Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
    Me.SplitContainer2.Name = "SplitContainer2"
    '
    'SplitContainer2.Panel1
    '
    Me.SplitContainer2.Panel1.Controls.Add(Me.TabControl1)
    Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
    '
    'SplitContainer2.Panel2
    '
    Me.SplitContainer2.Panel2.Controls.Add(Me.Button8)
    Me.SplitContainer2.Panel2.Controls.Add(Me.Button7)
    Me.SplitContainer2.Panel2.Controls.Add(Me.dgvDocLib)
    Me.SplitContainer2.Panel2.Controls.Add(Me.Button6)
    Me.SplitContainer2.Panel2.Controls.Add(Me.Button3)
    Me.SplitContainer2.Panel2.Controls.Add(Me.btnAfiseazaErori)
    Me.SplitContainer2.Panel2.Controls.Add(Me.Button1)
    Me.SplitContainer2.Panel2.Controls.Add(Me.btnAfiseazaTot)
    Me.SplitContainer2.Panel2.Controls.Add(Me.btnPopuleazaDevize)
    Me.SplitContainer2.Panel2.Controls.Add(Me.TextBox1)
    Me.SplitContainer2.Panel2.Controls.Add(Me.btnIncarcaFisier)
    Me.SplitContainer2.Size = New System.Drawing.Size(96, 100)
    Me.SplitContainer2.SplitterDistance = 25
    Me.SplitContainer2.TabIndex = 15
    '
    'TabControl1
    '
    Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TabControl1.Controls.Add(Me.TabPage1)
    Me.TabControl1.Controls.Add(Me.TabPage2)
    Me.TabControl1.Location = New System.Drawing.Point(6, 3)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(7, 0)
    Me.TabControl1.TabIndex = 13
    '
    'TabPage1
    '
    Me.TabPage1.Controls.Add(Me.chklstColoane)
    Me.TabPage1.Controls.Add(Me.btnVizualizeaza)
    Me.TabPage1.Location = New System.Drawing.Point(4, 22)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage1.Size = New System.Drawing.Size(0, 0)
    Me.TabPage1.TabIndex = 0
    Me.TabPage1.Text = "Coloane"
    Me.TabPage1.UseVisualStyleBackColor = True
    '
    'chklstColoane
    '
    Me.chklstColoane.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.chklstColoane.ContextMenuStrip = Me.ContextMenuStrip1
    Me.chklstColoane.FormattingEnabled = True
    Me.chklstColoane.Location = New System.Drawing.Point(14, 6)
    Me.chklstColoane.Name = "chklstColoane"
    Me.chklstColoane.Size = New System.Drawing.Size(0, 4)
    Me.chklstColoane.TabIndex = 6
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BifeazaToateToolStripMenuItem, Me.DebifeazaToateToolStripMenuItem})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(194, 48)
    '
    'BifeazaToateToolStripMenuItem
    '
    Me.BifeazaToateToolStripMenuItem.Name = "BifeazaToateToolStripMenuItem"
    Me.BifeazaToateToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
    Me.BifeazaToateToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
    Me.BifeazaToateToolStripMenuItem.Text = "Bifeaza toate"
    '
    'DebifeazaToateToolStripMenuItem
    '
    Me.DebifeazaToateToolStripMenuItem.Name = "DebifeazaToateToolStripMenuItem"
    Me.DebifeazaToateToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
    Me.DebifeazaToateToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
    Me.DebifeazaToateToolStripMenuItem.Text = "Debifeaza toate"
    '
    'btnVizualizeaza
    '
    Me.btnVizualizeaza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnVizualizeaza.Location = New System.Drawing.Point(-135, 537)
    Me.btnVizualizeaza.Name = "btnVizualizeaza"
    Me.btnVizualizeaza.Size = New System.Drawing.Size(75, 23)
    Me.btnVizualizeaza.TabIndex = 7
    Me.btnVizualizeaza.Text = "Vizualizeaza"
    Me.btnVizualizeaza.UseVisualStyleBackColor = True
    '
    'TabPage2
    '
    Me.TabPage2.Controls.Add(Me.trvDevize1)
    Me.TabPage2.Location = New System.Drawing.Point(4, 22)
    Me.TabPage2.Name = "TabPage2"
    Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage2.Size = New System.Drawing.Size(0, 0)
    Me.TabPage2.TabIndex = 1
    Me.TabPage2.Text = "Devize"
    Me.TabPage2.UseVisualStyleBackColor = True
    '
    'trvDevize1
    '
    Me.trvDevize1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.trvDevize1.CheckBoxes = True
    Me.trvDevize1.ContextMenuStrip = Me.ContextMenuStrip2
    Me.trvDevize1.Location = New System.Drawing.Point(7, 16)
    Me.trvDevize1.Name = "trvDevize1"
    Me.trvDevize1.Size = New System.Drawing.Size(89, 389)
    Me.trvDevize1.TabIndex = 0
    '
    'ContextMenuStrip2
    '
    Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BifeazaTotToolStripMenuItem})
    Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
    Me.ContextMenuStrip2.Size = New System.Drawing.Size(130, 26)
    '
    'BifeazaTotToolStripMenuItem
    '
    Me.BifeazaTotToolStripMenuItem.Name = "BifeazaTotToolStripMenuItem"
    Me.BifeazaTotToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
    Me.BifeazaTotToolStripMenuItem.Text = "Bifeaza tot"
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.Controls.Add(Me.Button5)
    Me.GroupBox1.Controls.Add(Me.Button4)
    Me.GroupBox1.Controls.Add(Me.ComboBox1)
    Me.GroupBox1.Location = New System.Drawing.Point(-204, -11)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(217, 105)
    Me.GroupBox1.TabIndex = 12
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Teste"
    '
    'Button5
    '
    Me.Button5.Location = New System.Drawing.Point(85, 47)
    Me.Button5.Name = "Button5"
    Me.Button5.Size = New System.Drawing.Size(75, 23)
    Me.Button5.TabIndex = 2
    Me.Button5.Text = "Scoate filtru"
    Me.Button5.UseVisualStyleBackColor = True
    '
    'Button4
    '
    Me.Button4.Location = New System.Drawing.Point(4, 47)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New System.Drawing.Size(75, 23)
    Me.Button4.TabIndex = 1
    Me.Button4.Text = "Filtrare"
    Me.Button4.UseVisualStyleBackColor = True
    '
    'ComboBox1
    '
    Me.ComboBox1.FormattingEnabled = True
    Me.ComboBox1.Items.AddRange(New Object() {_tipMaterial, _tipManopera, _tipUtilaj, _tipNormaCompusa, _tipArticol, _tipTransport})
    Me.ComboBox1.Location = New System.Drawing.Point(18, 19)
    Me.ComboBox1.Name = "ComboBox1"
    Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
    Me.ComboBox1.TabIndex = 0
    '
    'Button8
    '
    Me.Button8.Location = New System.Drawing.Point(457, 713)
    Me.Button8.Name = "Button8"
    Me.Button8.Size = New System.Drawing.Size(75, 23)
    Me.Button8.TabIndex = 16
    Me.Button8.Text = "Button8"
    Me.Button8.UseVisualStyleBackColor = True
    '
    'Button7
    '
    Me.Button7.Location = New System.Drawing.Point(376, 713)
    Me.Button7.Name = "Button7"
    Me.Button7.Size = New System.Drawing.Size(75, 23)
    Me.Button7.TabIndex = 15
    Me.Button7.Text = "Button7"
    Me.Button7.UseVisualStyleBackColor = True
    '
    'Button6
    '
    Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Button6.Location = New System.Drawing.Point(276, 45)
    Me.Button6.Name = "Button6"
    Me.Button6.Size = New System.Drawing.Size(87, 24)
    Me.Button6.TabIndex = 14
    Me.Button6.Text = "Importa"
    Me.Button6.UseVisualStyleBackColor = True
    '
    'Button3
    '
    Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Button3.Location = New System.Drawing.Point(-2, 45)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(36, 23)
    Me.Button3.TabIndex = 10
    Me.Button3.Text = "GO"
    Me.Button3.UseVisualStyleBackColor = True
    '
    'Button1
    '
    Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Button1.Location = New System.Drawing.Point(-41, 74)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(75, 23)
    Me.Button1.TabIndex = 8
    Me.Button1.Text = "Test"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'btnPopuleazaDevize
    '
    Me.btnPopuleazaDevize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnPopuleazaDevize.Location = New System.Drawing.Point(128, 44)
    Me.btnPopuleazaDevize.Name = "btnPopuleazaDevize"
    Me.btnPopuleazaDevize.Size = New System.Drawing.Size(142, 24)
    Me.btnPopuleazaDevize.TabIndex = 5
    Me.btnPopuleazaDevize.Text = "Populeaza devize"
    Me.btnPopuleazaDevize.UseVisualStyleBackColor = True
    '
    'TextBox1
    '
    Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TextBox1.Location = New System.Drawing.Point(-183, 45)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(175, 20)
    Me.TextBox1.TabIndex = 9
    '
    'ProgressBar1
    '
    Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.ProgressBar1.ForeColor = System.Drawing.Color.LimeGreen
    Me.ProgressBar1.Location = New System.Drawing.Point(3, 510)
    Me.ProgressBar1.Name = "ProgressBar1"
    Me.ProgressBar1.Size = New System.Drawing.Size(811, 17)
    Me.ProgressBar1.TabIndex = 11
    Me.ProgressBar1.Visible = False
    '
    'bwPrelucrareFisDocLib
    '
    Me.bwPrelucrareFisDocLib.WorkerReportsProgress = True
    Me.bwPrelucrareFisDocLib.WorkerSupportsCancellation = True
    '
    'bwImportOferteDocLib
    '
    Me.bwImportOferteDocLib.WorkerReportsProgress = True
    '
    'dsImportDL
    '
    Me.dsImportDL.DataSetName = "dsImportDocLib"
    Me.dsImportDL.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'tabImportDoclib
    '
    Me.tabImportDoclib.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tabImportDoclib.Controls.Add(Me.pagImportDevizeOferte)
    Me.tabImportDoclib.Controls.Add(Me.pagImportSituatiiPlata)
    Me.tabImportDoclib.Location = New System.Drawing.Point(0, -22)
    Me.tabImportDoclib.Name = "tabImportDoclib"
    Me.tabImportDoclib.SelectedIndex = 0
    Me.tabImportDoclib.Size = New System.Drawing.Size(825, 556)
    Me.tabImportDoclib.TabIndex = 17
    '
    'pagImportDevizeOferte
    '
    Me.pagImportDevizeOferte.Controls.Add(Me.SplitContainer3)
    Me.pagImportDevizeOferte.Controls.Add(Me.ProgressBar1)
    Me.pagImportDevizeOferte.Location = New System.Drawing.Point(4, 22)
    Me.pagImportDevizeOferte.Name = "pagImportDevizeOferte"
    Me.pagImportDevizeOferte.Padding = New System.Windows.Forms.Padding(3)
    Me.pagImportDevizeOferte.Size = New System.Drawing.Size(817, 530)
    Me.pagImportDevizeOferte.TabIndex = 0
    Me.pagImportDevizeOferte.Text = "Oferte"
    Me.pagImportDevizeOferte.UseVisualStyleBackColor = True
    '
    'pagImportSituatiiPlata
    '
    Me.pagImportSituatiiPlata.Controls.Add(Me.dgvOferteSituatiiPlata)
    Me.pagImportSituatiiPlata.Controls.Add(Me.pnlOptiuniImportSitPlata)
    Me.pagImportSituatiiPlata.Location = New System.Drawing.Point(4, 22)
    Me.pagImportSituatiiPlata.Name = "pagImportSituatiiPlata"
    Me.pagImportSituatiiPlata.Padding = New System.Windows.Forms.Padding(3)
    Me.pagImportSituatiiPlata.Size = New System.Drawing.Size(817, 530)
    Me.pagImportSituatiiPlata.TabIndex = 1
    Me.pagImportSituatiiPlata.Text = "Situatii plata"
    Me.pagImportSituatiiPlata.UseVisualStyleBackColor = True
    '
    'cmsOperatiiSitPlata
    '
    Me.cmsOperatiiSitPlata.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransferToateToolStripMenuItem, Me.AnulareTransferToateSituatiileDePlataToolStripMenuItem})
    Me.cmsOperatiiSitPlata.Name = "cmsOperatiiSitPlata"
    Me.cmsOperatiiSitPlata.Size = New System.Drawing.Size(281, 48)
    '
    'TransferToateToolStripMenuItem
    '
    Me.TransferToateToolStripMenuItem.Name = "TransferToateToolStripMenuItem"
    Me.TransferToateToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
    Me.TransferToateToolStripMenuItem.Text = "Transfer toate situatii de plata"
    '
    'AnulareTransferToateSituatiileDePlataToolStripMenuItem
    '
    Me.AnulareTransferToateSituatiileDePlataToolStripMenuItem.Name = "AnulareTransferToateSituatiileDePlataToolStripMenuItem"
    Me.AnulareTransferToateSituatiileDePlataToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
    Me.AnulareTransferToateSituatiileDePlataToolStripMenuItem.Text = "Anulare transfer toate situatiile de plata"
    '
    'pnlOptiuniImportSitPlata
    '
    Me.pnlOptiuniImportSitPlata.Controls.Add(Me.Label1)
    Me.pnlOptiuniImportSitPlata.Controls.Add(Me.dtpDataSitPlata)
    Me.pnlOptiuniImportSitPlata.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlOptiuniImportSitPlata.Location = New System.Drawing.Point(3, 3)
    Me.pnlOptiuniImportSitPlata.Name = "pnlOptiuniImportSitPlata"
    Me.pnlOptiuniImportSitPlata.Size = New System.Drawing.Size(811, 47)
    Me.pnlOptiuniImportSitPlata.TabIndex = 1
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.Blue
    Me.Label1.Location = New System.Drawing.Point(372, 18)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(267, 16)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Selectati data situatiilor de plata din DocLib "
    '
    'dtpDataSitPlata
    '
    Me.dtpDataSitPlata.CustomFormat = "dd MMMM yyyy"
    Me.dtpDataSitPlata.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.dtpDataSitPlata.Location = New System.Drawing.Point(645, 14)
    Me.dtpDataSitPlata.Name = "dtpDataSitPlata"
    Me.dtpDataSitPlata.Size = New System.Drawing.Size(144, 20)
    Me.dtpDataSitPlata.TabIndex = 0
    '
    'pnlDown
    '
    Me.pnlDown.Controls.Add(Me.btnCancel)
    Me.pnlDown.Controls.Add(Me.btnOK)
    Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlDown.Location = New System.Drawing.Point(0, 534)
    Me.pnlDown.Name = "pnlDown"
    Me.pnlDown.Size = New System.Drawing.Size(825, 37)
    Me.pnlDown.TabIndex = 18
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.Location = New System.Drawing.Point(728, 6)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(85, 23)
    Me.btnCancel.TabIndex = 1
    Me.btnCancel.Text = "Cancel"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.Location = New System.Drawing.Point(640, 6)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(75, 23)
    Me.btnOK.TabIndex = 0
    Me.btnOK.Text = "OK"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'bwImportSitPlataDocLib
    '
    Me.bwImportSitPlataDocLib.WorkerReportsProgress = True
    '
    'errSitPlata
    '
    Me.errSitPlata.ContainerControl = Me
    '
    'dgvOferteSituatiiPlata
    '
    Me.dgvOferteSituatiiPlata.AllowUserToAddRows = False
    Me.dgvOferteSituatiiPlata.AllowUserToDeleteRows = False
    Me.dgvOferteSituatiiPlata.AutoGenerateColumns = False
    Me.dgvOferteSituatiiPlata.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvOferteSituatiiPlata.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDenumireISDP, Me.colImporta, Me.colDenumireDoclib})
    Me.dgvOferteSituatiiPlata.ContextMenuStrip = Me.cmsOperatiiSitPlata
    Me.dgvOferteSituatiiPlata.DataSource = Me.DsStructImport
    Me.dgvOferteSituatiiPlata.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvOferteSituatiiPlata.Location = New System.Drawing.Point(3, 50)
    Me.dgvOferteSituatiiPlata.Name = "dgvOferteSituatiiPlata"
    Me.dgvOferteSituatiiPlata.Size = New System.Drawing.Size(811, 477)
    Me.dgvOferteSituatiiPlata.TabIndex = 0
    '
    'colDenumireISDP
    '
    Me.colDenumireISDP.DataPropertyName = "DenumireISDP"
    DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ControlLight
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.ControlLight
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
    Me.colDenumireISDP.DefaultCellStyle = DataGridViewCellStyle4
    Me.colDenumireISDP.HeaderText = "Structura investitie contractata"
    Me.colDenumireISDP.Name = "colDenumireISDP"
    Me.colDenumireISDP.Width = 350
    '
    'colImporta
    '
    Me.colImporta.DataPropertyName = "Operatie"
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.ControlLight
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.ControlLight
    Me.colImporta.DefaultCellStyle = DataGridViewCellStyle3
    Me.colImporta.HeaderText = ""
    Me.colImporta.Name = "colImporta"
    Me.colImporta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.colImporta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
    Me.colImporta.Width = 50
    '
    'colDenumireDoclib
    '
    Me.colDenumireDoclib.DataPropertyName = "DenumireDoclib"
    DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ControlLight
    DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ControlLight
    DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
    Me.colDenumireDoclib.DefaultCellStyle = DataGridViewCellStyle5
    Me.colDenumireDoclib.HeaderText = "Structura Situatii plata Doclib"
    Me.colDenumireDoclib.Name = "colDenumireDoclib"
    Me.colDenumireDoclib.Width = 350
    '
    'DsStructImport
    '
    Me.DsStructImport.DataSetName = "dsStructuraImportDocLib"
    Me.DsStructImport.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'frmImportDocLib
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(825, 571)
    Me.Controls.Add(Me.tabImportDoclib)
    Me.Controls.Add(Me.pnlDown)
    Me.ImeMode = System.Windows.Forms.ImeMode.Off
    Me.Name = "frmImportDocLib"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Import DocLib"
    CType(Me.dgvDocLib, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer3.Panel1.ResumeLayout(False)
    Me.SplitContainer3.Panel2.ResumeLayout(False)
    Me.SplitContainer3.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.SplitContainer2.Panel1.ResumeLayout(False)
    Me.SplitContainer2.Panel2.ResumeLayout(False)
    Me.SplitContainer2.Panel2.PerformLayout()
    Me.SplitContainer2.ResumeLayout(False)
    Me.TabControl1.ResumeLayout(False)
    Me.TabPage1.ResumeLayout(False)
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.TabPage2.ResumeLayout(False)
    Me.ContextMenuStrip2.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.dsImportDL, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tabImportDoclib.ResumeLayout(False)
    Me.pagImportDevizeOferte.ResumeLayout(False)
    Me.pagImportSituatiiPlata.ResumeLayout(False)
    Me.cmsOperatiiSitPlata.ResumeLayout(False)
    Me.pnlOptiuniImportSitPlata.ResumeLayout(False)
    Me.pnlOptiuniImportSitPlata.PerformLayout()
    Me.pnlDown.ResumeLayout(False)
    CType(Me.errSitPlata, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dgvOferteSituatiiPlata, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DsStructImport, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
