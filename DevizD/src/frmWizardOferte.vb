' Builds the offer wizard's layout: a title label on top, a bottom panel with the Back, Next,
' Cancel and OK buttons, and a tab control that fills the space between them. Back starts disabled
' and Cancel closes the dialog with DialogResult.Cancel. The "existing supplier" radio starts
' checked, the currency list offers only "lei" and "euro", and the expiry picker starts hidden.
' The fields at the end hold the controls and views that InitializeComponent creates but the save
' and navigation code does not declare.
Partial Public Class frmWizardOferte
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizardOferte))
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblAddWizardTitlu = New System.Windows.Forms.Label
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dtvFurnizori = New System.Data.DataView
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnFinish = New System.Windows.Forms.Button
        Me.ctmDenMat = New System.Windows.Forms.ContextMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.dtvMatTeh = New System.Data.DataView
        Me.dtvMatCom = New System.Data.DataView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuStergereCon = New System.Windows.Forms.MenuItem
        Me.mnuAdaugareCon = New System.Windows.Forms.MenuItem
        Me.mnuAdConexiune = New System.Windows.Forms.MenuItem
        Me.dtvLinkMatTehJoin = New System.Data.DataView
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn7 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn8 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn9 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn10 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.tbcAdaugOferta = New System.Windows.Forms.TabControl
        Me.tpgFurnizori = New System.Windows.Forms.TabPage
        Me.boxFurnizori = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblFurnMesaj = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtFurnNou = New System.Windows.Forms.RadioButton
        Me.rbtFurnExistent = New System.Windows.Forms.RadioButton
        Me.btnDetalii = New System.Windows.Forms.Button
        Me.lblDenFurn = New System.Windows.Forms.Label
        Me.lstFurnizori = New System.Windows.Forms.ListBox
        Me.cboJudete = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDenFurn = New System.Windows.Forms.TextBox
        Me.tpgDateOferta = New System.Windows.Forms.TabPage
        Me.boxOferte = New System.Windows.Forms.GroupBox
        Me.ckbSugereazaCAEN = New System.Windows.Forms.CheckBox
        Me.lblCPSA = New System.Windows.Forms.Label
        Me.cboCPSA = New System.Windows.Forms.ComboBox
        Me.lblCAEN = New System.Windows.Forms.Label
        Me.cboCAEN = New System.Windows.Forms.ComboBox
        Me.txtCodEx = New System.Windows.Forms.TextBox
        Me.lblCodEx = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblFurnbox1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblMatComMesaj = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnUmNoua = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbUM = New System.Windows.Forms.ComboBox
        Me.txtDenMat = New System.Windows.Forms.TextBox
        Me.tpgPret = New System.Windows.Forms.TabPage
        Me.boxPret = New System.Windows.Forms.GroupBox
        Me.dtpExpirare = New System.Windows.Forms.DateTimePicker
        Me.ckbExpira = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblFurnbox2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblUMbox2 = New System.Windows.Forms.Label
        Me.lblMCbox2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblPretMesaj = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.lblMoneda = New System.Windows.Forms.Label
        Me.lblData = New System.Windows.Forms.Label
        Me.txtPret = New System.Windows.Forms.TextBox
        Me.lblPret = New System.Windows.Forms.Label
        Me.txtMoneda = New System.Windows.Forms.ComboBox
        Me.tpgConexiuni = New System.Windows.Forms.TabPage
        Me.boxConexiuni = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.dgvConexiuni = New GarneTo.Utilitare.DataGridViewExport
        Me.cmsConexiuni = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StergereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdaugareDenumireTehnologicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblDO = New System.Windows.Forms.Label
        Me.lblF = New System.Windows.Forms.Label
        Me.lblOP = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblUm = New System.Windows.Forms.Label
        Me.lblOM = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblConexMesaj = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        CType(Me.dtvFurnizori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtvMatTeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtvMatCom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtvLinkMatTehJoin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcAdaugOferta.SuspendLayout()
        Me.tpgFurnizori.SuspendLayout()
        Me.boxFurnizori.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tpgDateOferta.SuspendLayout()
        Me.boxOferte.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpgPret.SuspendLayout()
        Me.boxPret.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tpgConexiuni.SuspendLayout()
        Me.boxConexiuni.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.dgvConexiuni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsConexiuni.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAddWizardTitlu
        '
        Me.lblAddWizardTitlu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddWizardTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAddWizardTitlu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblAddWizardTitlu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddWizardTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblAddWizardTitlu.Name = "lblAddWizardTitlu"
        Me.lblAddWizardTitlu.Size = New System.Drawing.Size(637, 57)
        Me.lblAddWizardTitlu.TabIndex = 0
        Me.lblAddWizardTitlu.Text = "lblAddWizardTitlu"
        Me.lblAddWizardTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBack
        '
        Me.btnBack.Enabled = False
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBack.Location = New System.Drawing.Point(299, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 45
        Me.btnBack.TabStop = False
        Me.btnBack.Text = "< Back"
        '
        'btnNext
        '
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(379, 6)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 56
        Me.btnNext.TabStop = False
        Me.btnNext.Text = "Next >"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(555, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnCancel.TabIndex = 43
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'dtvFurnizori
        '
        Me.dtvFurnizori.RowFilter = "atribute like '%f%'"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
        '
        'btnFinish
        '
        Me.btnFinish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFinish.Location = New System.Drawing.Point(475, 6)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(75, 23)
        Me.btnFinish.TabIndex = 67
        Me.btnFinish.TabStop = False
        Me.btnFinish.Text = "OK"
        '
        'ctmDenMat
        '
        Me.ctmDenMat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, _
                    Me.MenuItem3, _
                    Me.MenuItem4})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.MenuItem2.Text = "Denumire noua"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.MenuItem3.Text = "Denumire existenta in materiale"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Shortcut = System.Windows.Forms.Shortcut.None
        Me.MenuItem4.Text = "Cod existent in materiale"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuStergereCon, _
                    Me.mnuAdaugareCon, _
                    Me.mnuAdConexiune})
        '
        'mnuStergereCon
        '
        Me.mnuStergereCon.Index = 0
        Me.mnuStergereCon.Text = "Stergere "
        '
        'mnuAdaugareCon
        '
        Me.mnuAdaugareCon.Index = 1
        Me.mnuAdaugareCon.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.mnuAdaugareCon.Text = "Adaugare"
        '
        'mnuAdConexiune
        '
        Me.mnuAdConexiune.Index = 2
        Me.mnuAdConexiune.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.mnuAdConexiune.Text = "Adaugare denumire tehnologica"
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.Format = ""
        Me.DataGridTextBoxColumn5.FormatInfo = Nothing
        Me.DataGridTextBoxColumn5.HeaderText = "Cod Material"
        Me.DataGridTextBoxColumn5.MappingName = "codMaterial"
        Me.DataGridTextBoxColumn5.Width = 0
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.Format = ""
        Me.DataGridTextBoxColumn6.FormatInfo = Nothing
        Me.DataGridTextBoxColumn6.HeaderText = "Cod Material Oferta"
        Me.DataGridTextBoxColumn6.MappingName = "codMaterialOferta"
        Me.DataGridTextBoxColumn6.Width = 0
        '
        'DataGridTextBoxColumn7
        '
        Me.DataGridTextBoxColumn7.Format = ""
        Me.DataGridTextBoxColumn7.FormatInfo = Nothing
        Me.DataGridTextBoxColumn7.HeaderText = "Denumire"
        Me.DataGridTextBoxColumn7.MappingName = "Denumire"
        Me.DataGridTextBoxColumn7.Width = 155
        '
        'DataGridTextBoxColumn8
        '
        Me.DataGridTextBoxColumn8.Format = ""
        Me.DataGridTextBoxColumn8.FormatInfo = Nothing
        Me.DataGridTextBoxColumn8.HeaderText = "UM"
        Me.DataGridTextBoxColumn8.MappingName = "UM"
        Me.DataGridTextBoxColumn8.Width = 0
        '
        'DataGridTextBoxColumn9
        '
        Me.DataGridTextBoxColumn9.Format = ""
        Me.DataGridTextBoxColumn9.FormatInfo = Nothing
        Me.DataGridTextBoxColumn9.HeaderText = "Raport"
        Me.DataGridTextBoxColumn9.MappingName = "Raport"
        Me.DataGridTextBoxColumn9.Width = 0
        '
        'DataGridTextBoxColumn10
        '
        Me.DataGridTextBoxColumn10.Format = ""
        Me.DataGridTextBoxColumn10.FormatInfo = Nothing
        Me.DataGridTextBoxColumn10.HeaderText = "Raport"
        Me.DataGridTextBoxColumn10.MappingName = "RaportExplicit"
        Me.DataGridTextBoxColumn10.Width = 155
        '
        'tbcAdaugOferta
        '
        Me.tbcAdaugOferta.Controls.Add(Me.tpgFurnizori)
        Me.tbcAdaugOferta.Controls.Add(Me.tpgDateOferta)
        Me.tbcAdaugOferta.Controls.Add(Me.tpgPret)
        Me.tbcAdaugOferta.Controls.Add(Me.tpgConexiuni)
        Me.tbcAdaugOferta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcAdaugOferta.Location = New System.Drawing.Point(0, 31)
        Me.tbcAdaugOferta.Name = "tbcAdaugOferta"
        Me.tbcAdaugOferta.SelectedIndex = 0
        Me.tbcAdaugOferta.Size = New System.Drawing.Size(637, 432)
        Me.tbcAdaugOferta.TabIndex = 68
        '
        'tpgFurnizori
        '
        Me.tpgFurnizori.AutoScroll = True
        Me.tpgFurnizori.Controls.Add(Me.boxFurnizori)
        Me.tpgFurnizori.Location = New System.Drawing.Point(4, 25)
        Me.tpgFurnizori.Name = "tpgFurnizori"
        Me.tpgFurnizori.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgFurnizori.Size = New System.Drawing.Size(629, 403)
        Me.tpgFurnizori.TabIndex = 0
        Me.tpgFurnizori.Text = "Furnizori"
        Me.tpgFurnizori.UseVisualStyleBackColor = True
        '
        'boxFurnizori
        '
        Me.boxFurnizori.Controls.Add(Me.lstFurnizori)
        Me.boxFurnizori.Controls.Add(Me.Panel13)
        Me.boxFurnizori.Controls.Add(Me.GroupBox1)
        Me.boxFurnizori.Controls.Add(Me.cboJudete)
        Me.boxFurnizori.Controls.Add(Me.Label9)
        Me.boxFurnizori.Controls.Add(Me.txtDenFurn)
        Me.boxFurnizori.Controls.Add(Me.Panel1)
        Me.boxFurnizori.Dock = System.Windows.Forms.DockStyle.Fill
        Me.boxFurnizori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.boxFurnizori.Location = New System.Drawing.Point(3, 3)
        Me.boxFurnizori.Name = "boxFurnizori"
        Me.boxFurnizori.Size = New System.Drawing.Size(623, 397)
        Me.boxFurnizori.TabIndex = 8
        Me.boxFurnizori.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblFurnMesaj)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(617, 56)
        Me.Panel1.TabIndex = 24
        '
        'lblFurnMesaj
        '
        Me.lblFurnMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFurnMesaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFurnMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblFurnMesaj.Name = "lblFurnMesaj"
        Me.lblFurnMesaj.Size = New System.Drawing.Size(615, 54)
        Me.lblFurnMesaj.TabIndex = 1
        Me.lblFurnMesaj.Text = resources.GetString("lblFurnMesaj.Text")
        Me.lblFurnMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtFurnNou)
        Me.GroupBox1.Controls.Add(Me.rbtFurnExistent)
        Me.GroupBox1.Controls.Add(Me.btnDetalii)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(617, 38)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'rbtFurnNou
        '
        Me.rbtFurnNou.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtFurnNou.Location = New System.Drawing.Point(9, 12)
        Me.rbtFurnNou.Name = "rbtFurnNou"
        Me.rbtFurnNou.Size = New System.Drawing.Size(144, 24)
        Me.rbtFurnNou.TabIndex = 0
        Me.rbtFurnNou.TabStop = True
        Me.rbtFurnNou.Text = "Furnizor nou"
        '
        'rbtFurnExistent
        '
        Me.rbtFurnExistent.Checked = True
        Me.rbtFurnExistent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtFurnExistent.Location = New System.Drawing.Point(161, 12)
        Me.rbtFurnExistent.Name = "rbtFurnExistent"
        Me.rbtFurnExistent.Size = New System.Drawing.Size(144, 24)
        Me.rbtFurnExistent.TabIndex = 3
        Me.rbtFurnExistent.TabStop = True
        Me.rbtFurnExistent.Text = "Furnizor existent"
        '
        'btnDetalii
        '
        Me.btnDetalii.BackColor = System.Drawing.Color.Silver
        Me.btnDetalii.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDetalii.Image = CType(resources.GetObject("btnDetalii.Image"), System.Drawing.Image)
        Me.btnDetalii.Location = New System.Drawing.Point(528, 12)
        Me.btnDetalii.Name = "btnDetalii"
        Me.btnDetalii.Size = New System.Drawing.Size(32, 20)
        Me.btnDetalii.TabIndex = 1
        Me.btnDetalii.UseVisualStyleBackColor = False
        '
        'lblDenFurn
        '
        Me.lblDenFurn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenFurn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenFurn.Location = New System.Drawing.Point(4, 5)
        Me.lblDenFurn.Name = "lblDenFurn"
        Me.lblDenFurn.Size = New System.Drawing.Size(200, 19)
        Me.lblDenFurn.TabIndex = 2
        Me.lblDenFurn.Text = "Denumire"
        Me.lblDenFurn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstFurnizori
        '
        Me.lstFurnizori.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstFurnizori.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFurnizori.IntegralHeight = False
        Me.lstFurnizori.ItemHeight = 14
        Me.lstFurnizori.Location = New System.Drawing.Point(468, 142)
        Me.lstFurnizori.Name = "lstFurnizori"
        Me.lstFurnizori.Size = New System.Drawing.Size(134, 244)
        Me.lstFurnizori.TabIndex = 0
        '
        'cboJudete
        '
        Me.cboJudete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJudete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboJudete.FormattingEnabled = True
        Me.cboJudete.Location = New System.Drawing.Point(10, 234)
        Me.cboJudete.Name = "cboJudete"
        Me.cboJudete.Size = New System.Drawing.Size(314, 24)
        Me.cboJudete.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 213)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 20)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Judetul"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDenFurn
        '
        Me.txtDenFurn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenFurn.Location = New System.Drawing.Point(8, 148)
        Me.txtDenFurn.Multiline = True
        Me.txtDenFurn.Name = "txtDenFurn"
        Me.txtDenFurn.Size = New System.Drawing.Size(568, 37)
        Me.txtDenFurn.TabIndex = 0
        '
        'tpgDateOferta
        '
        Me.tpgDateOferta.AutoScroll = True
        Me.tpgDateOferta.Controls.Add(Me.boxOferte)
        Me.tpgDateOferta.Location = New System.Drawing.Point(4, 25)
        Me.tpgDateOferta.Name = "tpgDateOferta"
        Me.tpgDateOferta.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgDateOferta.Size = New System.Drawing.Size(629, 403)
        Me.tpgDateOferta.TabIndex = 3
        Me.tpgDateOferta.Text = "Oferta"
        Me.tpgDateOferta.UseVisualStyleBackColor = True
        '
        'boxOferte
        '
        Me.boxOferte.Controls.Add(Me.ckbSugereazaCAEN)
        Me.boxOferte.Controls.Add(Me.lblCPSA)
        Me.boxOferte.Controls.Add(Me.cboCPSA)
        Me.boxOferte.Controls.Add(Me.lblCAEN)
        Me.boxOferte.Controls.Add(Me.cboCAEN)
        Me.boxOferte.Controls.Add(Me.txtCodEx)
        Me.boxOferte.Controls.Add(Me.lblCodEx)
        Me.boxOferte.Controls.Add(Me.Panel4)
        Me.boxOferte.Controls.Add(Me.Panel3)
        Me.boxOferte.Controls.Add(Me.Label5)
        Me.boxOferte.Controls.Add(Me.btnUmNoua)
        Me.boxOferte.Controls.Add(Me.Label6)
        Me.boxOferte.Controls.Add(Me.cmbUM)
        Me.boxOferte.Controls.Add(Me.txtDenMat)
        Me.boxOferte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.boxOferte.Location = New System.Drawing.Point(3, 3)
        Me.boxOferte.Name = "boxOferte"
        Me.boxOferte.Size = New System.Drawing.Size(623, 397)
        Me.boxOferte.TabIndex = 10
        Me.boxOferte.TabStop = False
        '
        'ckbSugereazaCAEN
        '
        Me.ckbSugereazaCAEN.AutoSize = True
        Me.ckbSugereazaCAEN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbSugereazaCAEN.Location = New System.Drawing.Point(208, 342)
        Me.ckbSugereazaCAEN.Name = "ckbSugereazaCAEN"
        Me.ckbSugereazaCAEN.Size = New System.Drawing.Size(84, 18)
        Me.ckbSugereazaCAEN.TabIndex = 78
        Me.ckbSugereazaCAEN.Text = "Sugereaza"
        Me.ckbSugereazaCAEN.UseVisualStyleBackColor = False
        '
        'lblCPSA
        '
        Me.lblCPSA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCPSA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPSA.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCPSA.Location = New System.Drawing.Point(320, 342)
        Me.lblCPSA.Name = "lblCPSA"
        Me.lblCPSA.Size = New System.Drawing.Size(160, 20)
        Me.lblCPSA.TabIndex = 77
        Me.lblCPSA.Text = "CPSA"
        Me.lblCPSA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCPSA
        '
        Me.cboCPSA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCPSA.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCPSA.Location = New System.Drawing.Point(320, 362)
        Me.cboCPSA.Name = "cboCPSA"
        Me.cboCPSA.Size = New System.Drawing.Size(257, 23)
        Me.cboCPSA.TabIndex = 76
        '
        'lblCAEN
        '
        Me.lblCAEN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCAEN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAEN.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCAEN.Location = New System.Drawing.Point(8, 342)
        Me.lblCAEN.Name = "lblCAEN"
        Me.lblCAEN.Size = New System.Drawing.Size(160, 20)
        Me.lblCAEN.TabIndex = 75
        Me.lblCAEN.Text = "CAEN"
        Me.lblCAEN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCAEN
        '
        Me.cboCAEN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCAEN.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCAEN.Location = New System.Drawing.Point(8, 362)
        Me.cboCAEN.Name = "cboCAEN"
        Me.cboCAEN.Size = New System.Drawing.Size(289, 23)
        Me.cboCAEN.TabIndex = 74
        '
        'txtCodEx
        '
        Me.txtCodEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodEx.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodEx.Location = New System.Drawing.Point(320, 305)
        Me.txtCodEx.Name = "txtCodEx"
        Me.txtCodEx.Size = New System.Drawing.Size(257, 20)
        Me.txtCodEx.TabIndex = 73
        '
        'lblCodEx
        '
        Me.lblCodEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodEx.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodEx.Image = CType(resources.GetObject("lblCodEx.Image"), System.Drawing.Image)
        Me.lblCodEx.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCodEx.Location = New System.Drawing.Point(320, 283)
        Me.lblCodEx.Name = "lblCodEx"
        Me.lblCodEx.Size = New System.Drawing.Size(160, 22)
        Me.lblCodEx.TabIndex = 72
        Me.lblCodEx.Text = "  Cod"
        Me.lblCodEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lblFurnbox1)
        Me.Panel4.Location = New System.Drawing.Point(8, 80)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(576, 88)
        Me.Panel4.TabIndex = 27
        Me.Panel4.TabStop = True
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(312, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "  Data pret"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "  Oferta de pret"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(144, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(424, 20)
        Me.Label10.TabIndex = 11
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(144, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 20)
        Me.Label3.TabIndex = 14
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 20)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "  Oferta de material"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(432, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "  Furnizor"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFurnbox1
        '
        Me.lblFurnbox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFurnbox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFurnbox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFurnbox1.Location = New System.Drawing.Point(144, 8)
        Me.lblFurnbox1.Name = "lblFurnbox1"
        Me.lblFurnbox1.Size = New System.Drawing.Size(424, 20)
        Me.lblFurnbox1.TabIndex = 1
        Me.lblFurnbox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblMatComMesaj)
        Me.Panel3.Location = New System.Drawing.Point(8, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(576, 56)
        Me.Panel3.TabIndex = 25
        '
        'lblMatComMesaj
        '
        Me.lblMatComMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMatComMesaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatComMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblMatComMesaj.Name = "lblMatComMesaj"
        Me.lblMatComMesaj.Size = New System.Drawing.Size(574, 54)
        Me.lblMatComMesaj.TabIndex = 0
        Me.lblMatComMesaj.Text = resources.GetString("lblMatComMesaj.Text")
        Me.lblMatComMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "  Denumire"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUmNoua
        '
        Me.btnUmNoua.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUmNoua.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnUmNoua.Image = CType(resources.GetObject("btnUmNoua.Image"), System.Drawing.Image)
        Me.btnUmNoua.Location = New System.Drawing.Point(265, 304)
        Me.btnUmNoua.Name = "btnUmNoua"
        Me.btnUmNoua.Size = New System.Drawing.Size(32, 22)
        Me.btnUmNoua.TabIndex = 2
        Me.btnUmNoua.Text = ". . ."
        Me.btnUmNoua.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 283)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 22)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "  Um"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUM
        '
        Me.cmbUM.DisplayMember = "Simbol"
        Me.cmbUM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUM.Location = New System.Drawing.Point(8, 304)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(257, 22)
        Me.cmbUM.TabIndex = 1
        Me.cmbUM.ValueMember = "Simbol"
        '
        'txtDenMat
        '
        Me.txtDenMat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenMat.ContextMenu = Me.ctmDenMat
        Me.txtDenMat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenMat.Location = New System.Drawing.Point(8, 196)
        Me.txtDenMat.Multiline = True
        Me.txtDenMat.Name = "txtDenMat"
        Me.txtDenMat.Size = New System.Drawing.Size(569, 73)
        Me.txtDenMat.TabIndex = 0
        '
        'tpgPret
        '
        Me.tpgPret.AutoScroll = True
        Me.tpgPret.Controls.Add(Me.boxPret)
        Me.tpgPret.Location = New System.Drawing.Point(4, 25)
        Me.tpgPret.Name = "tpgPret"
        Me.tpgPret.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgPret.Size = New System.Drawing.Size(629, 403)
        Me.tpgPret.TabIndex = 2
        Me.tpgPret.Text = "Pret"
        Me.tpgPret.UseVisualStyleBackColor = True
        '
        'boxPret
        '
        Me.boxPret.Controls.Add(Me.dtpExpirare)
        Me.boxPret.Controls.Add(Me.ckbExpira)
        Me.boxPret.Controls.Add(Me.Panel6)
        Me.boxPret.Controls.Add(Me.Panel5)
        Me.boxPret.Controls.Add(Me.DateTimePicker1)
        Me.boxPret.Controls.Add(Me.lblMoneda)
        Me.boxPret.Controls.Add(Me.lblData)
        Me.boxPret.Controls.Add(Me.txtPret)
        Me.boxPret.Controls.Add(Me.lblPret)
        Me.boxPret.Controls.Add(Me.txtMoneda)
        Me.boxPret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.boxPret.Location = New System.Drawing.Point(3, 3)
        Me.boxPret.Name = "boxPret"
        Me.boxPret.Size = New System.Drawing.Size(623, 397)
        Me.boxPret.TabIndex = 11
        Me.boxPret.TabStop = False
        '
        'dtpExpirare
        '
        Me.dtpExpirare.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpExpirare.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpExpirare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpExpirare.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpExpirare.Location = New System.Drawing.Point(388, 272)
        Me.dtpExpirare.Name = "dtpExpirare"
        Me.dtpExpirare.Size = New System.Drawing.Size(168, 20)
        Me.dtpExpirare.TabIndex = 73
        Me.dtpExpirare.Visible = False
        '
        'ckbExpira
        '
        Me.ckbExpira.AutoSize = True
        Me.ckbExpira.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbExpira.Location = New System.Drawing.Point(318, 272)
        Me.ckbExpira.Name = "ckbExpira"
        Me.ckbExpira.Size = New System.Drawing.Size(59, 18)
        Me.ckbExpira.TabIndex = 71
        Me.ckbExpira.Text = "Expira"
        Me.ckbExpira.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.lblFurnbox2)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.lblUMbox2)
        Me.Panel6.Controls.Add(Me.lblMCbox2)
        Me.Panel6.Location = New System.Drawing.Point(8, 88)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(576, 88)
        Me.Panel6.TabIndex = 70
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 20)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "  Oferta de material"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(424, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(144, 20)
        Me.Label16.TabIndex = 19
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFurnbox2
        '
        Me.lblFurnbox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFurnbox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFurnbox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFurnbox2.Location = New System.Drawing.Point(136, 8)
        Me.lblFurnbox2.Name = "lblFurnbox2"
        Me.lblFurnbox2.Size = New System.Drawing.Size(432, 20)
        Me.lblFurnbox2.TabIndex = 1
        Me.lblFurnbox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(136, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(152, 20)
        Me.Label17.TabIndex = 18
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "  Furnizor"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(296, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 20)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "  Data pret"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 20)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "  Oferta de pret"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUMbox2
        '
        Me.lblUMbox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUMbox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMbox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUMbox2.Location = New System.Drawing.Point(536, 32)
        Me.lblUMbox2.Name = "lblUMbox2"
        Me.lblUMbox2.Size = New System.Drawing.Size(32, 20)
        Me.lblUMbox2.TabIndex = 5
        Me.lblUMbox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMCbox2
        '
        Me.lblMCbox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMCbox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMCbox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMCbox2.Location = New System.Drawing.Point(136, 32)
        Me.lblMCbox2.Name = "lblMCbox2"
        Me.lblMCbox2.Size = New System.Drawing.Size(400, 20)
        Me.lblMCbox2.TabIndex = 3
        Me.lblMCbox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblPretMesaj)
        Me.Panel5.Location = New System.Drawing.Point(8, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(576, 64)
        Me.Panel5.TabIndex = 69
        '
        'lblPretMesaj
        '
        Me.lblPretMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPretMesaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPretMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblPretMesaj.Name = "lblPretMesaj"
        Me.lblPretMesaj.Size = New System.Drawing.Size(574, 62)
        Me.lblPretMesaj.TabIndex = 0
        Me.lblPretMesaj.Text = resources.GetString("lblPretMesaj.Text")
        Me.lblPretMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPretMesaj.UseMnemonic = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DateTimePicker1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(144, 272)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(168, 20)
        Me.DateTimePicker1.TabIndex = 10
        '
        'lblMoneda
        '
        Me.lblMoneda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoneda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMoneda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoneda.Location = New System.Drawing.Point(352, 216)
        Me.lblMoneda.Name = "lblMoneda"
        Me.lblMoneda.Size = New System.Drawing.Size(128, 22)
        Me.lblMoneda.TabIndex = 4
        Me.lblMoneda.Text = "  Moneda"
        Me.lblMoneda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblData
        '
        Me.lblData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.Location = New System.Drawing.Point(16, 272)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(128, 20)
        Me.lblData.TabIndex = 2
        Me.lblData.Text = "  Data"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPret
        '
        Me.txtPret.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPret.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPret.Location = New System.Drawing.Point(144, 216)
        Me.txtPret.Name = "txtPret"
        Me.txtPret.Size = New System.Drawing.Size(168, 20)
        Me.txtPret.TabIndex = 0
        '
        'lblPret
        '
        Me.lblPret.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPret.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPret.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPret.Location = New System.Drawing.Point(16, 216)
        Me.lblPret.Name = "lblPret"
        Me.lblPret.Size = New System.Drawing.Size(128, 20)
        Me.lblPret.TabIndex = 3
        Me.lblPret.Text = "  Pret"
        Me.lblPret.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMoneda
        '
        Me.txtMoneda.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtMoneda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoneda.Items.AddRange(New Object() {"lei", "euro"})
        Me.txtMoneda.Location = New System.Drawing.Point(480, 216)
        Me.txtMoneda.Name = "txtMoneda"
        Me.txtMoneda.Size = New System.Drawing.Size(72, 22)
        Me.txtMoneda.TabIndex = 11
        '
        'tpgConexiuni
        '
        Me.tpgConexiuni.AutoScroll = True
        Me.tpgConexiuni.BackColor = System.Drawing.Color.Transparent
        Me.tpgConexiuni.Controls.Add(Me.boxConexiuni)
        Me.tpgConexiuni.Location = New System.Drawing.Point(4, 25)
        Me.tpgConexiuni.Name = "tpgConexiuni"
        Me.tpgConexiuni.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgConexiuni.Size = New System.Drawing.Size(629, 403)
        Me.tpgConexiuni.TabIndex = 1
        Me.tpgConexiuni.Text = "Conexiuni"
        '
        'boxConexiuni
        '
        Me.boxConexiuni.Controls.Add(Me.Panel9)
        Me.boxConexiuni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.boxConexiuni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.boxConexiuni.Location = New System.Drawing.Point(3, 3)
        Me.boxConexiuni.Name = "boxConexiuni"
        Me.boxConexiuni.Size = New System.Drawing.Size(623, 397)
        Me.boxConexiuni.TabIndex = 12
        Me.boxConexiuni.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Panel7)
        Me.Panel9.Controls.Add(Me.Panel8)
        Me.Panel9.Controls.Add(Me.Splitter1)
        Me.Panel9.Controls.Add(Me.Panel2)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 18)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(617, 376)
        Me.Panel9.TabIndex = 78
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.dgvConexiuni)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 140)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(617, 236)
        Me.Panel7.TabIndex = 76
        '
        'dgvConexiuni
        '
        Me.dgvConexiuni.AllowUserToAddRows = False
        Me.dgvConexiuni.AllowUserToDeleteRows = False
        Me.dgvConexiuni.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvConexiuni.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvConexiuni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvConexiuni.ContextMenuStrip = Me.cmsConexiuni
        Me.dgvConexiuni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvConexiuni.Location = New System.Drawing.Point(0, 21)
        Me.dgvConexiuni.MultiSelect = False
        Me.dgvConexiuni.Name = "dgvConexiuni"
        Me.dgvConexiuni.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvConexiuni.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConexiuni.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvConexiuni.RowTemplate.ReadOnly = True
        Me.dgvConexiuni.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvConexiuni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConexiuni.Size = New System.Drawing.Size(615, 213)
        Me.dgvConexiuni.TabIndex = 1
        '
        'cmsConexiuni
        '
        Me.cmsConexiuni.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StergereToolStripMenuItem, Me.AdaugareDenumireTehnologicaToolStripMenuItem})
        Me.cmsConexiuni.Name = "cmsConexiuni"
        Me.cmsConexiuni.Size = New System.Drawing.Size(246, 48)
        '
        'StergereToolStripMenuItem
        '
        Me.StergereToolStripMenuItem.Name = "StergereToolStripMenuItem"
        Me.StergereToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.StergereToolStripMenuItem.Text = "Stergere"
        '
        'AdaugareDenumireTehnologicaToolStripMenuItem
        '
        Me.AdaugareDenumireTehnologicaToolStripMenuItem.Name = "AdaugareDenumireTehnologicaToolStripMenuItem"
        Me.AdaugareDenumireTehnologicaToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.AdaugareDenumireTehnologicaToolStripMenuItem.Text = "Adaugare denumire tehnologica"
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(615, 21)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Label15"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.lblDO)
        Me.Panel8.Controls.Add(Me.lblF)
        Me.Panel8.Controls.Add(Me.lblOP)
        Me.Panel8.Controls.Add(Me.Label25)
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.lblUm)
        Me.Panel8.Controls.Add(Me.lblOM)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 52)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(617, 88)
        Me.Panel8.TabIndex = 77
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 20)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "  Oferta de material"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDO
        '
        Me.lblDO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDO.Location = New System.Drawing.Point(424, 56)
        Me.lblDO.Name = "lblDO"
        Me.lblDO.Size = New System.Drawing.Size(144, 20)
        Me.lblDO.TabIndex = 19
        Me.lblDO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblF
        '
        Me.lblF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblF.Location = New System.Drawing.Point(136, 8)
        Me.lblF.Name = "lblF"
        Me.lblF.Size = New System.Drawing.Size(432, 20)
        Me.lblF.TabIndex = 1
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOP
        '
        Me.lblOP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblOP.Location = New System.Drawing.Point(136, 56)
        Me.lblOP.Name = "lblOP"
        Me.lblOP.Size = New System.Drawing.Size(152, 20)
        Me.lblOP.TabIndex = 18
        Me.lblOP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 20)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "  Furnizor"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(296, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 20)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "  Data pret"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(128, 20)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "  Oferta de pret"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUm
        '
        Me.lblUm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUm.Location = New System.Drawing.Point(536, 32)
        Me.lblUm.Name = "lblUm"
        Me.lblUm.Size = New System.Drawing.Size(32, 20)
        Me.lblUm.TabIndex = 5
        Me.lblUm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOM
        '
        Me.lblOM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblOM.Location = New System.Drawing.Point(136, 32)
        Me.lblOM.Name = "lblOM"
        Me.lblOM.Size = New System.Drawing.Size(400, 20)
        Me.lblOM.TabIndex = 3
        Me.lblOM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 48)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(617, 4)
        Me.Splitter1.TabIndex = 78
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblConexMesaj)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(617, 48)
        Me.Panel2.TabIndex = 68
        '
        'lblConexMesaj
        '
        Me.lblConexMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConexMesaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConexMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblConexMesaj.Name = "lblConexMesaj"
        Me.lblConexMesaj.Size = New System.Drawing.Size(615, 46)
        Me.lblConexMesaj.TabIndex = 0
        Me.lblConexMesaj.Text = resources.GetString("lblConexMesaj.Text")
        Me.lblConexMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.btnCancel)
        Me.Panel10.Controls.Add(Me.btnBack)
        Me.Panel10.Controls.Add(Me.btnNext)
        Me.Panel10.Controls.Add(Me.btnFinish)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 520)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(637, 37)
        Me.Panel10.TabIndex = 69
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.tbcAdaugOferta)
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 57)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(637, 463)
        Me.Panel11.TabIndex = 70
        '
        'Panel12
        '
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(637, 31)
        Me.Panel12.TabIndex = 69
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.lblDenFurn)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(3, 112)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(617, 30)
        Me.Panel13.TabIndex = 27
        '
        'frmWizardOferte
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(637, 557)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.lblAddWizardTitlu)
        Me.Controls.Add(Me.Panel10)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizardOferte"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adaugare Oferta"
        CType(Me.dtvFurnizori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtvMatTeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtvMatCom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtvLinkMatTehJoin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcAdaugOferta.ResumeLayout(False)
        Me.tpgFurnizori.ResumeLayout(False)
        Me.boxFurnizori.ResumeLayout(False)
        Me.boxFurnizori.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tpgDateOferta.ResumeLayout(False)
        Me.boxOferte.ResumeLayout(False)
        Me.boxOferte.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tpgPret.ResumeLayout(False)
        Me.boxPret.ResumeLayout(False)
        Me.boxPret.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.tpgConexiuni.ResumeLayout(False)
        Me.boxConexiuni.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.dgvConexiuni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsConexiuni.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Created first in InitializeComponent, because ErrorProvider1 and cmsConexiuni are
    ''' constructed with it as their container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblAddWizardTitlu As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Its RowFilter "atribute like '%f%'" keeps only rows whose atribute column contains f. The
    ''' new-supplier saves send the attribute "F".
    ''' </summary>
    Friend WithEvents dtvFurnizori As System.Data.DataView
    ''' <summary>
    ''' Attached to txtDenMat as its context menu, with Ctrl+N on the first item and Ctrl+E on the
    ''' second.
    ''' </summary>
    Friend WithEvents ctmDenMat As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents dtvMatTeh As System.Data.DataView
    Friend WithEvents dtvMatCom As System.Data.DataView
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuStergereCon As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAdaugareCon As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuAdaugareCon and this item are both given the F2 shortcut.
    ''' </summary>
    Friend WithEvents mnuAdConexiune As System.Windows.Forms.MenuItem
    Friend WithEvents dtvLinkMatTehJoin As System.Data.DataView
    ''' <summary>
    ''' Columns 5, 6, 8 and 9 have width 0, which hides codMaterial, codMaterialOferta, UM and
    ''' Raport. Only Denumire and RaportExplicit are 155 pixels wide.
    ''' </summary>
    Friend WithEvents DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn7 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn8 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn9 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn10 As System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' Pages are added in the order Furnizori, Oferta, Pret, Conexiuni, so their SelectedIndex
    ''' values are 0 to 3. The navigation Case numbers rely on that order.
    ''' </summary>
    Friend WithEvents tpgFurnizori As System.Windows.Forms.TabPage
    Friend WithEvents boxFurnizori As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblFurnMesaj As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Starts unchecked, because rbtFurnExistent is set to Checked.
    ''' </summary>
    Friend WithEvents rbtFurnNou As System.Windows.Forms.RadioButton
    Friend WithEvents btnDetalii As System.Windows.Forms.Button
    Friend WithEvents lblDenFurn As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tpgDateOferta As System.Windows.Forms.TabPage
    Friend WithEvents boxOferte As System.Windows.Forms.GroupBox
    Friend WithEvents lblCPSA As System.Windows.Forms.Label
    Friend WithEvents lblCAEN As System.Windows.Forms.Label
    Friend WithEvents lblCodEx As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblMatComMesaj As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnUmNoua As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Page index 2. Its dtpExpirare starts hidden, and ckbExpira decides whether an expiry date is
    ''' sent at all.
    ''' </summary>
    Friend WithEvents tpgPret As System.Windows.Forms.TabPage
    Friend WithEvents boxPret As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblUMbox2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblPretMesaj As System.Windows.Forms.Label
    Friend WithEvents lblMoneda As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents lblPret As System.Windows.Forms.Label
    ''' <summary>
    ''' Page index 3. Neither navigation method has a Case for this index.
    ''' </summary>
    Friend WithEvents tpgConexiuni As System.Windows.Forms.TabPage
    Friend WithEvents boxConexiuni As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblDO As System.Windows.Forms.Label
    Friend WithEvents lblF As System.Windows.Forms.Label
    Friend WithEvents lblOP As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Docked at the top between Panel2 and Panel8, so the user can drag to resize the message
    ''' panel above the detail grid.
    ''' </summary>
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
