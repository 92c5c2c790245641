Partial Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddArtNew))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panCriteriuCautare = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbFiltruResurse = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCauta = New System.Windows.Forms.Button()
        Me.cmbTipCautare = New System.Windows.Forms.ComboBox()
        Me.lblCautare = New System.Windows.Forms.Label()
        Me.cmbCriteriuCautare = New System.Windows.Forms.ComboBox()
        Me.panButoaneRadio = New System.Windows.Forms.Panel()
        Me.rdbBuffer = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.imgLstButoane = New System.Windows.Forms.ImageList(Me.components)
        Me.chkFiltru = New System.Windows.Forms.CheckBox()
        Me.rdbListeResurse = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.rdbTransport = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.rdbOfertaUt = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.rdbUtilaj = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.rdbManopera = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.rdbOferta = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.rdbMaterial = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.rdbNC = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.rdbArticol = New GarneTo.Utilitare.CheckBoxCheckedColor()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAdauga = New System.Windows.Forms.Button()
        Me.txtCautaInGrid = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmsToateFunctiile = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Toate_SelTipCautare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_SelCautare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_Articol = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_NormaCompusa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_Material = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_OfertaMaterial = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_Manopera = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_Utilaj = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_OfertaUtilaj = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_Liste = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Toate_Transport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGasireInGridBottom = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblMesajRosuDepasireCantitate = New System.Windows.Forms.Label()
        Me.lblMesajNegruCantitate = New System.Windows.Forms.Label()
        Me.lblMesajNegruLiniiBuffer = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSkipArticolGeneric = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblMesajRosuDepasireLiniiCautare = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.panSpecificatii = New System.Windows.Forms.Panel()
        Me.NumericTextBox1 = New GarneTo.Utilitare.NumericTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.wbSpecificatii = New System.Windows.Forms.WebBrowser()
        Me.lblSpecificatii = New System.Windows.Forms.Label()
        Me.dvwCriteriuFiltrare = New System.Data.DataView()
        Me.dgvArticolInlocuit = New GarneTo.Utilitare.DataGridViewExport()
        Me.dg_ArticolInlocuit_Pozitie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_ArticolInlocuit_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_ArticolInlocuit_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_ArticolInlocuit_UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_ArticolInlocuit_Cantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dtgvRezultatCautare = New GarneTo.Utilitare.DataGridViewExport()
        Me.dg_RezultatCautare_ColumnCodResursa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnTipResursa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnTipResursaDinLista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnPozitie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnIndicator = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnCapitol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnGreutate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnPret = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnMoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnCantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatCautare_ColumnSelectieAddNC = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cmsGridTop = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Top_Reinitializare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Top_Reteta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Top_Specificatii = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareResurseSelectateLaLista = New System.Windows.Forms.ToolStripMenuItem()
        Me.dtgvRezultatAdaugare = New GarneTo.Utilitare.DataGridViewExport()
        Me.dg_RezultatAdaugare_ColumnCodResursa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatAdaugare_ColumnTipResursa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatAdaugare_ColumnTipResursaDinLista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatAdaugare_ColumnPozitie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatAdaugare_ColumnSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatAdaugare_ColumnDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatAdaugare_ColumnUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatAdaugare_ColumnCantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg_RezultatAdaugare_ColumnSelectieAddNC = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cmsGridBottom = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Bottom_Reinitializare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Bottom_Reteta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreiaArticoleSelectate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Bottom_Specificatii = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSetareCantitateTotala = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Bottom_Stergere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Bottom_MutaInSus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Bottom_MutaInJos = New System.Windows.Forms.ToolStripMenuItem()
        Me.panFiltruGrid = New System.Windows.Forms.Panel()
        Me.btnCautaInGridInainte = New System.Windows.Forms.Button()
        Me.btnCautaInGridInaopi = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panCriteriuCautare.SuspendLayout()
        Me.panButoaneRadio.SuspendLayout()
        Me.cmsToateFunctiile.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panSpecificatii.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dvwCriteriuFiltrare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvArticolInlocuit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dtgvRezultatCautare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGridTop.SuspendLayout()
        CType(Me.dtgvRezultatAdaugare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGridBottom.SuspendLayout()
        Me.panFiltruGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'panCriteriuCautare
        '
        Me.panCriteriuCautare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panCriteriuCautare.Controls.Add(Me.Label1)
        Me.panCriteriuCautare.Controls.Add(Me.cmbFiltruResurse)
        Me.panCriteriuCautare.Controls.Add(Me.Label2)
        Me.panCriteriuCautare.Controls.Add(Me.btnCauta)
        Me.panCriteriuCautare.Controls.Add(Me.cmbTipCautare)
        Me.panCriteriuCautare.Controls.Add(Me.lblCautare)
        Me.panCriteriuCautare.Controls.Add(Me.cmbCriteriuCautare)
        Me.panCriteriuCautare.Dock = System.Windows.Forms.DockStyle.Top
        Me.panCriteriuCautare.Location = New System.Drawing.Point(0, 40)
        Me.panCriteriuCautare.Name = "panCriteriuCautare"
        Me.panCriteriuCautare.Size = New System.Drawing.Size(845, 62)
        Me.panCriteriuCautare.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(282, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 21)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "Filtru"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label1, "Alt +F")
        '
        'cmbFiltruResurse
        '
        Me.cmbFiltruResurse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFiltruResurse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbFiltruResurse.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFiltruResurse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltruResurse.Location = New System.Drawing.Point(361, 4)
        Me.cmbFiltruResurse.Name = "cmbFiltruResurse"
        Me.cmbFiltruResurse.Size = New System.Drawing.Size(411, 21)
        Me.cmbFiltruResurse.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.cmbFiltruResurse, "Alt +F")
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Denumire"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label2, "Alt +D")
        '
        'btnCauta
        '
        Me.btnCauta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCauta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCauta.Location = New System.Drawing.Point(778, 4)
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(55, 51)
        Me.btnCauta.TabIndex = 83
        Me.btnCauta.Text = "Cautare"
        Me.ToolTip1.SetToolTip(Me.btnCauta, "Enter")
        Me.btnCauta.UseVisualStyleBackColor = False
        '
        'cmbTipCautare
        '
        Me.cmbTipCautare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipCautare.FormattingEnabled = True
        Me.cmbTipCautare.Location = New System.Drawing.Point(86, 4)
        Me.cmbTipCautare.Name = "cmbTipCautare"
        Me.cmbTipCautare.Size = New System.Drawing.Size(188, 21)
        Me.cmbTipCautare.TabIndex = 3
        Me.cmbTipCautare.Tag = "Cautare Resurse Adaugare"
        Me.ToolTip1.SetToolTip(Me.cmbTipCautare, "Alt +D")
        '
        'lblCautare
        '
        Me.lblCautare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCautare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCautare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCautare.Location = New System.Drawing.Point(7, 32)
        Me.lblCautare.Name = "lblCautare"
        Me.lblCautare.Size = New System.Drawing.Size(73, 21)
        Me.lblCautare.TabIndex = 1
        Me.lblCautare.Text = "Criteriu"
        Me.lblCautare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblCautare, "Alt +C")
        '
        'cmbCriteriuCautare
        '
        Me.cmbCriteriuCautare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCriteriuCautare.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCriteriuCautare.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCriteriuCautare.Location = New System.Drawing.Point(86, 32)
        Me.cmbCriteriuCautare.Name = "cmbCriteriuCautare"
        Me.cmbCriteriuCautare.Size = New System.Drawing.Size(686, 21)
        Me.cmbCriteriuCautare.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.cmbCriteriuCautare, "Alt +C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tastati simbol sau denumire pentru a adauga" & _
                " un articol sau resursa in deviz")
        '
        'panButoaneRadio
        '
        Me.panButoaneRadio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panButoaneRadio.Controls.Add(Me.rdbBuffer)
        Me.panButoaneRadio.Controls.Add(Me.chkFiltru)
        Me.panButoaneRadio.Controls.Add(Me.rdbListeResurse)
        Me.panButoaneRadio.Controls.Add(Me.rdbTransport)
        Me.panButoaneRadio.Controls.Add(Me.rdbOfertaUt)
        Me.panButoaneRadio.Controls.Add(Me.rdbUtilaj)
        Me.panButoaneRadio.Controls.Add(Me.rdbManopera)
        Me.panButoaneRadio.Controls.Add(Me.rdbOferta)
        Me.panButoaneRadio.Controls.Add(Me.rdbMaterial)
        Me.panButoaneRadio.Controls.Add(Me.rdbNC)
        Me.panButoaneRadio.Controls.Add(Me.rdbArticol)
        Me.panButoaneRadio.Dock = System.Windows.Forms.DockStyle.Top
        Me.panButoaneRadio.Location = New System.Drawing.Point(0, 0)
        Me.panButoaneRadio.Name = "panButoaneRadio"
        Me.panButoaneRadio.Size = New System.Drawing.Size(845, 40)
        Me.panButoaneRadio.TabIndex = 26
        '
        'rdbBuffer
        '
        Me.rdbBuffer.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbBuffer.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbBuffer.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbBuffer.Dock = System.Windows.Forms.DockStyle.Right
        Me.rdbBuffer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbBuffer.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbBuffer.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbBuffer.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbBuffer.ImageIndex = 9
        Me.rdbBuffer.ImageList = Me.imgLstButoane
        Me.rdbBuffer.Location = New System.Drawing.Point(763, 0)
        Me.rdbBuffer.Name = "rdbBuffer"
        Me.rdbBuffer.Size = New System.Drawing.Size(80, 38)
        Me.rdbBuffer.TabIndex = 30
        Me.rdbBuffer.Text = "Buffer"
        Me.rdbBuffer.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbBuffer, "Alt + L")
        Me.rdbBuffer.UseVisualStyleBackColor = True
        '
        'imgLstButoane
        '
        Me.imgLstButoane.ImageStream = CType(resources.GetObject("imgLstButoane.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgLstButoane.TransparentColor = System.Drawing.Color.Transparent
        Me.imgLstButoane.Images.SetKeyName(0, "")
        Me.imgLstButoane.Images.SetKeyName(1, "")
        Me.imgLstButoane.Images.SetKeyName(2, "")
        Me.imgLstButoane.Images.SetKeyName(3, "")
        Me.imgLstButoane.Images.SetKeyName(4, "")
        Me.imgLstButoane.Images.SetKeyName(5, "")
        Me.imgLstButoane.Images.SetKeyName(6, "")
        Me.imgLstButoane.Images.SetKeyName(7, "Control_Panel.ico")
        Me.imgLstButoane.Images.SetKeyName(8, "5.jpg")
        Me.imgLstButoane.Images.SetKeyName(9, "Diverse_Buffer.png")
        '
        'chkFiltru
        '
        Me.chkFiltru.AutoSize = True
        Me.chkFiltru.Checked = True
        Me.chkFiltru.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFiltru.Location = New System.Drawing.Point(5, 20)
        Me.chkFiltru.Name = "chkFiltru"
        Me.chkFiltru.Size = New System.Drawing.Size(15, 14)
        Me.chkFiltru.TabIndex = 29
        Me.chkFiltru.UseVisualStyleBackColor = True
        Me.chkFiltru.Visible = False
        '
        'rdbListeResurse
        '
        Me.rdbListeResurse.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbListeResurse.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbListeResurse.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbListeResurse.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbListeResurse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbListeResurse.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbListeResurse.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbListeResurse.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbListeResurse.ImageIndex = 7
        Me.rdbListeResurse.ImageList = Me.imgLstButoane
        Me.rdbListeResurse.Location = New System.Drawing.Point(640, 0)
        Me.rdbListeResurse.Name = "rdbListeResurse"
        Me.rdbListeResurse.Size = New System.Drawing.Size(80, 38)
        Me.rdbListeResurse.TabIndex = 27
        Me.rdbListeResurse.Text = "Liste"
        Me.rdbListeResurse.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbListeResurse, "Alt + L")
        Me.rdbListeResurse.UseVisualStyleBackColor = True
        '
        'rdbTransport
        '
        Me.rdbTransport.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbTransport.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbTransport.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbTransport.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbTransport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbTransport.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbTransport.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbTransport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbTransport.ImageIndex = 8
        Me.rdbTransport.ImageList = Me.imgLstButoane
        Me.rdbTransport.Location = New System.Drawing.Point(560, 0)
        Me.rdbTransport.Name = "rdbTransport"
        Me.rdbTransport.Size = New System.Drawing.Size(80, 38)
        Me.rdbTransport.TabIndex = 5
        Me.rdbTransport.Text = "Transport"
        Me.rdbTransport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbTransport, "Ctrl + T")
        Me.rdbTransport.UseVisualStyleBackColor = True
        '
        'rdbOfertaUt
        '
        Me.rdbOfertaUt.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbOfertaUt.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbOfertaUt.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbOfertaUt.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbOfertaUt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbOfertaUt.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbOfertaUt.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbOfertaUt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbOfertaUt.ImageIndex = 4
        Me.rdbOfertaUt.ImageList = Me.imgLstButoane
        Me.rdbOfertaUt.Location = New System.Drawing.Point(480, 0)
        Me.rdbOfertaUt.Name = "rdbOfertaUt"
        Me.rdbOfertaUt.Size = New System.Drawing.Size(80, 38)
        Me.rdbOfertaUt.TabIndex = 28
        Me.rdbOfertaUt.Text = "Oferta Utilaj"
        Me.rdbOfertaUt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbOfertaUt, "Ctrl K")
        Me.rdbOfertaUt.UseVisualStyleBackColor = True
        '
        'rdbUtilaj
        '
        Me.rdbUtilaj.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbUtilaj.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbUtilaj.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbUtilaj.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbUtilaj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbUtilaj.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbUtilaj.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbUtilaj.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbUtilaj.ImageIndex = 4
        Me.rdbUtilaj.ImageList = Me.imgLstButoane
        Me.rdbUtilaj.Location = New System.Drawing.Point(400, 0)
        Me.rdbUtilaj.Name = "rdbUtilaj"
        Me.rdbUtilaj.Size = New System.Drawing.Size(80, 38)
        Me.rdbUtilaj.TabIndex = 11
        Me.rdbUtilaj.Text = "Utilaj"
        Me.rdbUtilaj.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbUtilaj, "Alt + U")
        Me.rdbUtilaj.UseVisualStyleBackColor = True
        '
        'rdbManopera
        '
        Me.rdbManopera.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbManopera.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbManopera.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbManopera.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbManopera.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbManopera.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbManopera.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbManopera.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbManopera.ImageIndex = 3
        Me.rdbManopera.ImageList = Me.imgLstButoane
        Me.rdbManopera.Location = New System.Drawing.Point(320, 0)
        Me.rdbManopera.Name = "rdbManopera"
        Me.rdbManopera.Size = New System.Drawing.Size(80, 38)
        Me.rdbManopera.TabIndex = 10
        Me.rdbManopera.Text = "Manopera"
        Me.rdbManopera.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbManopera, "Ctrl N")
        Me.rdbManopera.UseVisualStyleBackColor = True
        '
        'rdbOferta
        '
        Me.rdbOferta.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbOferta.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbOferta.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbOferta.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbOferta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbOferta.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbOferta.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbOferta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbOferta.ImageIndex = 5
        Me.rdbOferta.ImageList = Me.imgLstButoane
        Me.rdbOferta.Location = New System.Drawing.Point(240, 0)
        Me.rdbOferta.Name = "rdbOferta"
        Me.rdbOferta.Size = New System.Drawing.Size(80, 38)
        Me.rdbOferta.TabIndex = 24
        Me.rdbOferta.Text = "Oferta Mat"
        Me.rdbOferta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbOferta, "Ctrl O")
        Me.rdbOferta.UseVisualStyleBackColor = True
        '
        'rdbMaterial
        '
        Me.rdbMaterial.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbMaterial.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbMaterial.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbMaterial.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbMaterial.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbMaterial.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbMaterial.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbMaterial.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbMaterial.ImageIndex = 2
        Me.rdbMaterial.ImageList = Me.imgLstButoane
        Me.rdbMaterial.Location = New System.Drawing.Point(160, 0)
        Me.rdbMaterial.Name = "rdbMaterial"
        Me.rdbMaterial.Size = New System.Drawing.Size(80, 38)
        Me.rdbMaterial.TabIndex = 9
        Me.rdbMaterial.Text = "Material"
        Me.rdbMaterial.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbMaterial, "Alt + M")
        Me.rdbMaterial.UseVisualStyleBackColor = True
        '
        'rdbNC
        '
        Me.rdbNC.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbNC.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbNC.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbNC.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbNC.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbNC.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbNC.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbNC.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbNC.ImageIndex = 6
        Me.rdbNC.ImageList = Me.imgLstButoane
        Me.rdbNC.Location = New System.Drawing.Point(80, 0)
        Me.rdbNC.Name = "rdbNC"
        Me.rdbNC.Size = New System.Drawing.Size(80, 38)
        Me.rdbNC.TabIndex = 25
        Me.rdbNC.Text = "Norma Comp"
        Me.rdbNC.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbNC, "Alt + N")
        Me.rdbNC.UseVisualStyleBackColor = True
        '
        'rdbArticol
        '
        Me.rdbArticol.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbArticol.BackColorChecked = System.Drawing.SystemColors.ControlText
        Me.rdbArticol.BackColorUnChecked = System.Drawing.SystemColors.Control
        Me.rdbArticol.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbArticol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdbArticol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbArticol.ForeColorChecked = System.Drawing.SystemColors.Control
        Me.rdbArticol.ForeColorUnChecked = System.Drawing.SystemColors.ControlText
        Me.rdbArticol.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbArticol.ImageIndex = 0
        Me.rdbArticol.ImageList = Me.imgLstButoane
        Me.rdbArticol.Location = New System.Drawing.Point(0, 0)
        Me.rdbArticol.Name = "rdbArticol"
        Me.rdbArticol.Size = New System.Drawing.Size(80, 38)
        Me.rdbArticol.TabIndex = 7
        Me.rdbArticol.Text = "Norma"
        Me.rdbArticol.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rdbArticol, "Alt + A")
        Me.rdbArticol.UseVisualStyleBackColor = True
        '
        'btnAdauga
        '
        Me.btnAdauga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdauga.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdauga.Location = New System.Drawing.Point(77, 3)
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(62, 23)
        Me.btnAdauga.TabIndex = 8
        Me.btnAdauga.Text = "Adauga"
        Me.ToolTip1.SetToolTip(Me.btnAdauga, "Ctrl + Enter")
        Me.btnAdauga.UseVisualStyleBackColor = False
        '
        'txtCautaInGrid
        '
        Me.txtCautaInGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCautaInGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCautaInGrid.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic)
        Me.txtCautaInGrid.Location = New System.Drawing.Point(32, 0)
        Me.txtCautaInGrid.Name = "txtCautaInGrid"
        Me.txtCautaInGrid.Size = New System.Drawing.Size(575, 23)
        Me.txtCautaInGrid.TabIndex = 8
        Me.txtCautaInGrid.Tag = ""
        Me.ToolTip1.SetToolTip(Me.txtCautaInGrid, "Ctrl G")
        '
        'cmsToateFunctiile
        '
        Me.cmsToateFunctiile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Toate_SelTipCautare, Me.tsmi_Toate_SelCautare, Me.ToolStripMenuItem2, Me.tsmi_Toate_Articol, Me.tsmi_Toate_NormaCompusa, Me.tsmi_Toate_Material, Me.tsmi_Toate_OfertaMaterial, Me.tsmi_Toate_Manopera, Me.tsmi_Toate_Utilaj, Me.tsmi_Toate_OfertaUtilaj, Me.tsmi_Toate_Liste, Me.tsmi_Toate_Transport, Me.tsmiGasireInGridBottom})
        Me.cmsToateFunctiile.Name = "ContextMenuStrip1"
        Me.cmsToateFunctiile.Size = New System.Drawing.Size(233, 290)
        '
        'tsmi_Toate_SelTipCautare
        '
        Me.tsmi_Toate_SelTipCautare.Name = "tsmi_Toate_SelTipCautare"
        Me.tsmi_Toate_SelTipCautare.ShortcutKeyDisplayString = "Alt+D"
        Me.tsmi_Toate_SelTipCautare.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.tsmi_Toate_SelTipCautare.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_SelTipCautare.Text = "Tip Cautare"
        '
        'tsmi_Toate_SelCautare
        '
        Me.tsmi_Toate_SelCautare.Name = "tsmi_Toate_SelCautare"
        Me.tsmi_Toate_SelCautare.ShortcutKeyDisplayString = "Alt+C"
        Me.tsmi_Toate_SelCautare.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmi_Toate_SelCautare.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_SelCautare.Text = "Criteriul de Cautare"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeyDisplayString = "Alt+F"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem2.Text = "Filtru"
        '
        'tsmi_Toate_Articol
        '
        Me.tsmi_Toate_Articol.Name = "tsmi_Toate_Articol"
        Me.tsmi_Toate_Articol.ShortcutKeyDisplayString = "Alt+A"
        Me.tsmi_Toate_Articol.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmi_Toate_Articol.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_Articol.Text = "Norma"
        '
        'tsmi_Toate_NormaCompusa
        '
        Me.tsmi_Toate_NormaCompusa.Name = "tsmi_Toate_NormaCompusa"
        Me.tsmi_Toate_NormaCompusa.ShortcutKeyDisplayString = "Alt+N"
        Me.tsmi_Toate_NormaCompusa.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.tsmi_Toate_NormaCompusa.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_NormaCompusa.Text = "Norma Compusa"
        '
        'tsmi_Toate_Material
        '
        Me.tsmi_Toate_Material.Name = "tsmi_Toate_Material"
        Me.tsmi_Toate_Material.ShortcutKeyDisplayString = "Alt+M"
        Me.tsmi_Toate_Material.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.tsmi_Toate_Material.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_Material.Text = "Material"
        '
        'tsmi_Toate_OfertaMaterial
        '
        Me.tsmi_Toate_OfertaMaterial.Name = "tsmi_Toate_OfertaMaterial"
        Me.tsmi_Toate_OfertaMaterial.ShortcutKeyDisplayString = "Alt+O"
        Me.tsmi_Toate_OfertaMaterial.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.tsmi_Toate_OfertaMaterial.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_OfertaMaterial.Text = "Oferta Material"
        '
        'tsmi_Toate_Manopera
        '
        Me.tsmi_Toate_Manopera.Name = "tsmi_Toate_Manopera"
        Me.tsmi_Toate_Manopera.ShortcutKeyDisplayString = "Ctrl+M"
        Me.tsmi_Toate_Manopera.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.tsmi_Toate_Manopera.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_Manopera.Text = "Manopera"
        '
        'tsmi_Toate_Utilaj
        '
        Me.tsmi_Toate_Utilaj.Name = "tsmi_Toate_Utilaj"
        Me.tsmi_Toate_Utilaj.ShortcutKeyDisplayString = "Alt+U"
        Me.tsmi_Toate_Utilaj.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.tsmi_Toate_Utilaj.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_Utilaj.Text = "Utilaj"
        '
        'tsmi_Toate_OfertaUtilaj
        '
        Me.tsmi_Toate_OfertaUtilaj.Name = "tsmi_Toate_OfertaUtilaj"
        Me.tsmi_Toate_OfertaUtilaj.ShortcutKeyDisplayString = "Alt+K"
        Me.tsmi_Toate_OfertaUtilaj.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.tsmi_Toate_OfertaUtilaj.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_OfertaUtilaj.Text = "Oferta Utilaj"
        '
        'tsmi_Toate_Liste
        '
        Me.tsmi_Toate_Liste.Name = "tsmi_Toate_Liste"
        Me.tsmi_Toate_Liste.ShortcutKeyDisplayString = "Alt+L"
        Me.tsmi_Toate_Liste.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.tsmi_Toate_Liste.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_Liste.Text = "Liste"
        '
        'tsmi_Toate_Transport
        '
        Me.tsmi_Toate_Transport.Name = "tsmi_Toate_Transport"
        Me.tsmi_Toate_Transport.ShortcutKeyDisplayString = "Ctrl+T"
        Me.tsmi_Toate_Transport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmi_Toate_Transport.Size = New System.Drawing.Size(232, 22)
        Me.tsmi_Toate_Transport.Text = "Transport"
        '
        'tsmiGasireInGridBottom
        '
        Me.tsmiGasireInGridBottom.Name = "tsmiGasireInGridBottom"
        Me.tsmiGasireInGridBottom.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.tsmiGasireInGridBottom.Size = New System.Drawing.Size(232, 22)
        Me.tsmiGasireInGridBottom.Text = "Gasire in Grid  Bottom"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 568)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(845, 29)
        Me.Panel1.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblMesajRosuDepasireCantitate)
        Me.Panel5.Controls.Add(Me.lblMesajNegruCantitate)
        Me.Panel5.Controls.Add(Me.lblMesajNegruLiniiBuffer)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(633, 29)
        Me.Panel5.TabIndex = 9
        '
        'lblMesajRosuDepasireCantitate
        '
        Me.lblMesajRosuDepasireCantitate.AutoSize = True
        Me.lblMesajRosuDepasireCantitate.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMesajRosuDepasireCantitate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesajRosuDepasireCantitate.ForeColor = System.Drawing.Color.Red
        Me.lblMesajRosuDepasireCantitate.Location = New System.Drawing.Point(125, 0)
        Me.lblMesajRosuDepasireCantitate.Name = "lblMesajRosuDepasireCantitate"
        Me.lblMesajRosuDepasireCantitate.Size = New System.Drawing.Size(116, 16)
        Me.lblMesajRosuDepasireCantitate.TabIndex = 5
        Me.lblMesajRosuDepasireCantitate.Text = "DepasireCantitate"
        '
        'lblMesajNegruCantitate
        '
        Me.lblMesajNegruCantitate.AutoSize = True
        Me.lblMesajNegruCantitate.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMesajNegruCantitate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesajNegruCantitate.ForeColor = System.Drawing.Color.Black
        Me.lblMesajNegruCantitate.Location = New System.Drawing.Point(65, 0)
        Me.lblMesajNegruCantitate.Name = "lblMesajNegruCantitate"
        Me.lblMesajNegruCantitate.Size = New System.Drawing.Size(60, 16)
        Me.lblMesajNegruCantitate.TabIndex = 4
        Me.lblMesajNegruCantitate.Text = "Cantitate"
        '
        'lblMesajNegruLiniiBuffer
        '
        Me.lblMesajNegruLiniiBuffer.AutoSize = True
        Me.lblMesajNegruLiniiBuffer.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMesajNegruLiniiBuffer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesajNegruLiniiBuffer.ForeColor = System.Drawing.Color.Black
        Me.lblMesajNegruLiniiBuffer.Location = New System.Drawing.Point(0, 0)
        Me.lblMesajNegruLiniiBuffer.Name = "lblMesajNegruLiniiBuffer"
        Me.lblMesajNegruLiniiBuffer.Size = New System.Drawing.Size(65, 16)
        Me.lblMesajNegruLiniiBuffer.TabIndex = 2
        Me.lblMesajNegruLiniiBuffer.Text = "LiniiBuffer"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnSkipArticolGeneric)
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Controls.Add(Me.btnAdauga)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(633, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(212, 29)
        Me.Panel3.TabIndex = 2
        '
        'btnSkipArticolGeneric
        '
        Me.btnSkipArticolGeneric.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSkipArticolGeneric.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSkipArticolGeneric.Location = New System.Drawing.Point(9, 3)
        Me.btnSkipArticolGeneric.Name = "btnSkipArticolGeneric"
        Me.btnSkipArticolGeneric.Size = New System.Drawing.Size(62, 23)
        Me.btnSkipArticolGeneric.TabIndex = 9
        Me.btnSkipArticolGeneric.Text = "Skip"
        Me.btnSkipArticolGeneric.UseVisualStyleBackColor = False
        Me.btnSkipArticolGeneric.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(145, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'lblMesajRosuDepasireLiniiCautare
        '
        Me.lblMesajRosuDepasireLiniiCautare.AutoSize = True
        Me.lblMesajRosuDepasireLiniiCautare.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMesajRosuDepasireLiniiCautare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesajRosuDepasireLiniiCautare.ForeColor = System.Drawing.Color.Red
        Me.lblMesajRosuDepasireLiniiCautare.Location = New System.Drawing.Point(0, 0)
        Me.lblMesajRosuDepasireLiniiCautare.Name = "lblMesajRosuDepasireLiniiCautare"
        Me.lblMesajRosuDepasireLiniiCautare.Size = New System.Drawing.Size(134, 16)
        Me.lblMesajRosuDepasireLiniiCautare.TabIndex = 3
        Me.lblMesajRosuDepasireLiniiCautare.Text = "DepasireLiniiCautare"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(639, 102)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 466)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        Me.Splitter1.Visible = False
        '
        'panSpecificatii
        '
        Me.panSpecificatii.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.panSpecificatii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panSpecificatii.Controls.Add(Me.NumericTextBox1)
        Me.panSpecificatii.Controls.Add(Me.Button1)
        Me.panSpecificatii.Controls.Add(Me.Panel4)
        Me.panSpecificatii.Dock = System.Windows.Forms.DockStyle.Right
        Me.panSpecificatii.Location = New System.Drawing.Point(642, 102)
        Me.panSpecificatii.Name = "panSpecificatii"
        Me.panSpecificatii.Size = New System.Drawing.Size(203, 466)
        Me.panSpecificatii.TabIndex = 4
        Me.panSpecificatii.Visible = False
        '
        'NumericTextBox1
        '
        Me.NumericTextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericTextBox1.Location = New System.Drawing.Point(42, 438)
        Me.NumericTextBox1.Name = "NumericTextBox1"
        Me.NumericTextBox1.NumberFormat = ""
        Me.NumericTextBox1.Size = New System.Drawing.Size(55, 20)
        Me.NumericTextBox1.TabIndex = 6
        Me.NumericTextBox1.Text = "120"
        Me.NumericTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBox1.Valoare = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericTextBox1.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(110, 436)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Ascunde"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.Panel4.Size = New System.Drawing.Size(172, 415)
        Me.Panel4.TabIndex = 1
        '
        'wbSpecificatii
        '
        Me.wbSpecificatii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbSpecificatii.Location = New System.Drawing.Point(0, 20)
        Me.wbSpecificatii.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbSpecificatii.Name = "wbSpecificatii"
        Me.wbSpecificatii.Size = New System.Drawing.Size(170, 393)
        Me.wbSpecificatii.TabIndex = 1
        '
        'lblSpecificatii
        '
        Me.lblSpecificatii.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSpecificatii.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSpecificatii.Location = New System.Drawing.Point(0, 0)
        Me.lblSpecificatii.Name = "lblSpecificatii"
        Me.lblSpecificatii.Size = New System.Drawing.Size(170, 20)
        Me.lblSpecificatii.TabIndex = 0
        Me.lblSpecificatii.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvArticolInlocuit
        '
        Me.dgvArticolInlocuit.AfiseazaButonExport = True
        Me.dgvArticolInlocuit.AfiseazaButonExportPermanent = False
        Me.dgvArticolInlocuit.AllowUserToAddRows = False
        Me.dgvArticolInlocuit.AllowUserToDeleteRows = False
        Me.dgvArticolInlocuit.AutoGerenareColoane = False
        Me.dgvArticolInlocuit.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvArticolInlocuit.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvArticolInlocuit.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArticolInlocuit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvArticolInlocuit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArticolInlocuit.ColumnHeadersVisible = False
        Me.dgvArticolInlocuit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dg_ArticolInlocuit_Pozitie, Me.dg_ArticolInlocuit_Simbol, Me.dg_ArticolInlocuit_Denumire, Me.dg_ArticolInlocuit_UM, Me.dg_ArticolInlocuit_Cantitate})
        Me.dgvArticolInlocuit.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArticolInlocuit.DefaultCellStyle = DataGridViewCellStyle34
        Me.dgvArticolInlocuit.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvArticolInlocuit.Location = New System.Drawing.Point(0, 102)
        Me.dgvArticolInlocuit.Name = "dgvArticolInlocuit"
        Me.dgvArticolInlocuit.PermiteEditareaMultipla = False
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArticolInlocuit.RowHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.dgvArticolInlocuit.RowHeadersVisible = False
        Me.dgvArticolInlocuit.RowHeadersWidth = 31
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArticolInlocuit.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvArticolInlocuit.RowTemplate.Height = 40
        Me.dgvArticolInlocuit.Size = New System.Drawing.Size(639, 37)
        Me.dgvArticolInlocuit.TabIndex = 0
        Me.dgvArticolInlocuit.Tag = "Denumire"
        Me.dgvArticolInlocuit.Visible = False
        '
        'dg_ArticolInlocuit_Pozitie
        '
        Me.dg_ArticolInlocuit_Pozitie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dg_ArticolInlocuit_Pozitie.HeaderText = "Pozitie"
        Me.dg_ArticolInlocuit_Pozitie.Name = "dg_ArticolInlocuit_Pozitie"
        Me.dg_ArticolInlocuit_Pozitie.ReadOnly = True
        Me.dg_ArticolInlocuit_Pozitie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_ArticolInlocuit_Pozitie.Width = 5
        '
        'dg_ArticolInlocuit_Simbol
        '
        Me.dg_ArticolInlocuit_Simbol.HeaderText = "Simbol"
        Me.dg_ArticolInlocuit_Simbol.Name = "dg_ArticolInlocuit_Simbol"
        Me.dg_ArticolInlocuit_Simbol.ReadOnly = True
        Me.dg_ArticolInlocuit_Simbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dg_ArticolInlocuit_Denumire
        '
        Me.dg_ArticolInlocuit_Denumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dg_ArticolInlocuit_Denumire.HeaderText = "Denumire"
        Me.dg_ArticolInlocuit_Denumire.Name = "dg_ArticolInlocuit_Denumire"
        Me.dg_ArticolInlocuit_Denumire.ReadOnly = True
        Me.dg_ArticolInlocuit_Denumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dg_ArticolInlocuit_UM
        '
        Me.dg_ArticolInlocuit_UM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dg_ArticolInlocuit_UM.HeaderText = "UM"
        Me.dg_ArticolInlocuit_UM.Name = "dg_ArticolInlocuit_UM"
        Me.dg_ArticolInlocuit_UM.ReadOnly = True
        Me.dg_ArticolInlocuit_UM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_ArticolInlocuit_UM.Width = 5
        '
        'dg_ArticolInlocuit_Cantitate
        '
        Me.dg_ArticolInlocuit_Cantitate.HeaderText = "Cantitate"
        Me.dg_ArticolInlocuit_Cantitate.Name = "dg_ArticolInlocuit_Cantitate"
        Me.dg_ArticolInlocuit_Cantitate.ReadOnly = True
        Me.dg_ArticolInlocuit_Cantitate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 139)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtgvRezultatCautare)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblMesajRosuDepasireLiniiCautare)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtgvRezultatAdaugare)
        Me.SplitContainer1.Panel2.Controls.Add(Me.panFiltruGrid)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Size = New System.Drawing.Size(639, 429)
        Me.SplitContainer1.SplitterDistance = 223
        Me.SplitContainer1.SplitterWidth = 3
        Me.SplitContainer1.TabIndex = 53
        '
        'dtgvRezultatCautare
        '
        Me.dtgvRezultatCautare.AfiseazaButonExport = True
        Me.dtgvRezultatCautare.AfiseazaButonExportPermanent = False
        Me.dtgvRezultatCautare.AllowUserToAddRows = False
        Me.dtgvRezultatCautare.AllowUserToDeleteRows = False
        Me.dtgvRezultatCautare.AutoGerenareColoane = False
        Me.dtgvRezultatCautare.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dtgvRezultatCautare.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatCautare.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle50
        Me.dtgvRezultatCautare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvRezultatCautare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dg_RezultatCautare_ColumnCodResursa, Me.dg_RezultatCautare_ColumnTipResursa, Me.dg_RezultatCautare_ColumnTipResursaDinLista, Me.dg_RezultatCautare_ColumnPozitie, Me.dg_RezultatCautare_ColumnIndicator, Me.dg_RezultatCautare_ColumnCapitol, Me.dg_RezultatCautare_ColumnSimbol, Me.dg_RezultatCautare_ColumnDenumire, Me.dg_RezultatCautare_ColumnGreutate, Me.dg_RezultatCautare_ColumnUM, Me.dg_RezultatCautare_ColumnPret, Me.dg_RezultatCautare_ColumnMoneda, Me.dg_RezultatCautare_ColumnCantitate, Me.dg_RezultatCautare_ColumnSelectieAddNC})
        Me.dtgvRezultatCautare.ContextMenuStrip = Me.cmsGridTop
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle73.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle73.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle73.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle73.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle73.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatCautare.DefaultCellStyle = DataGridViewCellStyle73
        Me.dtgvRezultatCautare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvRezultatCautare.Location = New System.Drawing.Point(0, 16)
        Me.dtgvRezultatCautare.Name = "dtgvRezultatCautare"
        Me.dtgvRezultatCautare.PermiteEditareaMultipla = False
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle75.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle75.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle75.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle75.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle75.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatCautare.RowHeadersDefaultCellStyle = DataGridViewCellStyle75
        Me.dtgvRezultatCautare.RowHeadersWidth = 31
        DataGridViewCellStyle76.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatCautare.RowsDefaultCellStyle = DataGridViewCellStyle76
        Me.dtgvRezultatCautare.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatCautare.Size = New System.Drawing.Size(639, 207)
        Me.dtgvRezultatCautare.TabIndex = 0
        Me.dtgvRezultatCautare.Tag = "Simbol"
        '
        'dg_RezultatCautare_ColumnCodResursa
        '
        Me.dg_RezultatCautare_ColumnCodResursa.DataPropertyName = "codResursa"
        Me.dg_RezultatCautare_ColumnCodResursa.HeaderText = "codResursa"
        Me.dg_RezultatCautare_ColumnCodResursa.Name = "dg_RezultatCautare_ColumnCodResursa"
        Me.dg_RezultatCautare_ColumnCodResursa.ReadOnly = True
        Me.dg_RezultatCautare_ColumnCodResursa.Visible = False
        '
        'dg_RezultatCautare_ColumnTipResursa
        '
        Me.dg_RezultatCautare_ColumnTipResursa.DataPropertyName = "TipResursa"
        Me.dg_RezultatCautare_ColumnTipResursa.HeaderText = "TipResursa"
        Me.dg_RezultatCautare_ColumnTipResursa.Name = "dg_RezultatCautare_ColumnTipResursa"
        Me.dg_RezultatCautare_ColumnTipResursa.ReadOnly = True
        Me.dg_RezultatCautare_ColumnTipResursa.Visible = False
        '
        'dg_RezultatCautare_ColumnTipResursaDinLista
        '
        Me.dg_RezultatCautare_ColumnTipResursaDinLista.DataPropertyName = "TipResursaDinLista"
        Me.dg_RezultatCautare_ColumnTipResursaDinLista.HeaderText = "TipResursaDinLista"
        Me.dg_RezultatCautare_ColumnTipResursaDinLista.Name = "dg_RezultatCautare_ColumnTipResursaDinLista"
        Me.dg_RezultatCautare_ColumnTipResursaDinLista.ReadOnly = True
        Me.dg_RezultatCautare_ColumnTipResursaDinLista.Visible = False
        '
        'dg_RezultatCautare_ColumnPozitie
        '
        Me.dg_RezultatCautare_ColumnPozitie.DataPropertyName = "Pozitie"
        Me.dg_RezultatCautare_ColumnPozitie.HeaderText = "Pozitie"
        Me.dg_RezultatCautare_ColumnPozitie.Name = "dg_RezultatCautare_ColumnPozitie"
        Me.dg_RezultatCautare_ColumnPozitie.ReadOnly = True
        Me.dg_RezultatCautare_ColumnPozitie.Visible = False
        Me.dg_RezultatCautare_ColumnPozitie.Width = 200
        '
        'dg_RezultatCautare_ColumnIndicator
        '
        Me.dg_RezultatCautare_ColumnIndicator.DataPropertyName = "Indicator"
        Me.dg_RezultatCautare_ColumnIndicator.HeaderText = "Indicator"
        Me.dg_RezultatCautare_ColumnIndicator.Name = "dg_RezultatCautare_ColumnIndicator"
        Me.dg_RezultatCautare_ColumnIndicator.ReadOnly = True
        '
        'dg_RezultatCautare_ColumnCapitol
        '
        Me.dg_RezultatCautare_ColumnCapitol.DataPropertyName = "Capitol"
        Me.dg_RezultatCautare_ColumnCapitol.HeaderText = "Capitol"
        Me.dg_RezultatCautare_ColumnCapitol.Name = "dg_RezultatCautare_ColumnCapitol"
        Me.dg_RezultatCautare_ColumnCapitol.ReadOnly = True
        '
        'dg_RezultatCautare_ColumnSimbol
        '
        Me.dg_RezultatCautare_ColumnSimbol.DataPropertyName = "Simbol"
        Me.dg_RezultatCautare_ColumnSimbol.HeaderText = "Simbol"
        Me.dg_RezultatCautare_ColumnSimbol.Name = "dg_RezultatCautare_ColumnSimbol"
        Me.dg_RezultatCautare_ColumnSimbol.ReadOnly = True
        Me.dg_RezultatCautare_ColumnSimbol.Width = 150
        '
        'dg_RezultatCautare_ColumnDenumire
        '
        Me.dg_RezultatCautare_ColumnDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dg_RezultatCautare_ColumnDenumire.DataPropertyName = "Denumire"
        Me.dg_RezultatCautare_ColumnDenumire.HeaderText = "Denumire"
        Me.dg_RezultatCautare_ColumnDenumire.Name = "dg_RezultatCautare_ColumnDenumire"
        Me.dg_RezultatCautare_ColumnDenumire.ReadOnly = True
        '
        'dg_RezultatCautare_ColumnGreutate
        '
        Me.dg_RezultatCautare_ColumnGreutate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dg_RezultatCautare_ColumnGreutate.DataPropertyName = "Greutate"
        Me.dg_RezultatCautare_ColumnGreutate.HeaderText = "Greutate(kg)"
        Me.dg_RezultatCautare_ColumnGreutate.Name = "dg_RezultatCautare_ColumnGreutate"
        Me.dg_RezultatCautare_ColumnGreutate.ReadOnly = True
        Me.dg_RezultatCautare_ColumnGreutate.Width = 103
        '
        'dg_RezultatCautare_ColumnUM
        '
        Me.dg_RezultatCautare_ColumnUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dg_RezultatCautare_ColumnUM.DataPropertyName = "Um"
        Me.dg_RezultatCautare_ColumnUM.HeaderText = "UM"
        Me.dg_RezultatCautare_ColumnUM.Name = "dg_RezultatCautare_ColumnUM"
        Me.dg_RezultatCautare_ColumnUM.ReadOnly = True
        Me.dg_RezultatCautare_ColumnUM.Width = 51
        '
        'dg_RezultatCautare_ColumnPret
        '
        Me.dg_RezultatCautare_ColumnPret.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dg_RezultatCautare_ColumnPret.DataPropertyName = "Pret"
        DataGridViewCellStyle9.Format = "#,##0.##"
        Me.dg_RezultatCautare_ColumnPret.DefaultCellStyle = DataGridViewCellStyle9
        Me.dg_RezultatCautare_ColumnPret.HeaderText = "Pret(lei)"
        Me.dg_RezultatCautare_ColumnPret.Name = "dg_RezultatCautare_ColumnPret"
        Me.dg_RezultatCautare_ColumnPret.ReadOnly = True
        Me.dg_RezultatCautare_ColumnPret.Width = 76
        '
        'dg_RezultatCautare_ColumnMoneda
        '
        Me.dg_RezultatCautare_ColumnMoneda.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dg_RezultatCautare_ColumnMoneda.DataPropertyName = "Moneda"
        Me.dg_RezultatCautare_ColumnMoneda.HeaderText = "Moneda"
        Me.dg_RezultatCautare_ColumnMoneda.Name = "dg_RezultatCautare_ColumnMoneda"
        Me.dg_RezultatCautare_ColumnMoneda.ReadOnly = True
        Me.dg_RezultatCautare_ColumnMoneda.Width = 77
        '
        'dg_RezultatCautare_ColumnCantitate
        '
        Me.dg_RezultatCautare_ColumnCantitate.DataPropertyName = "Cantitate"
        Me.dg_RezultatCautare_ColumnCantitate.HeaderText = "Cantitate"
        Me.dg_RezultatCautare_ColumnCantitate.Name = "dg_RezultatCautare_ColumnCantitate"
        '
        'dg_RezultatCautare_ColumnSelectieAddNC
        '
        Me.dg_RezultatCautare_ColumnSelectieAddNC.DataPropertyName = "SelectatAddNC"
        Me.dg_RezultatCautare_ColumnSelectieAddNC.HeaderText = "Formula"
        Me.dg_RezultatCautare_ColumnSelectieAddNC.Name = "dg_RezultatCautare_ColumnSelectieAddNC"
        Me.dg_RezultatCautare_ColumnSelectieAddNC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_RezultatCautare_ColumnSelectieAddNC.Visible = False
        Me.dg_RezultatCautare_ColumnSelectieAddNC.Width = 50
        '
        'cmsGridTop
        '
        Me.cmsGridTop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Top_Reinitializare, Me.tsmi_Top_Reteta, Me.tsmi_Top_Specificatii, Me.tsmiAdaugareResurseSelectateLaLista})
        Me.cmsGridTop.Name = "ContextMenuStrip1"
        Me.cmsGridTop.Size = New System.Drawing.Size(251, 92)
        '
        'tsmi_Top_Reinitializare
        '
        Me.tsmi_Top_Reinitializare.Name = "tsmi_Top_Reinitializare"
        Me.tsmi_Top_Reinitializare.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmi_Top_Reinitializare.Size = New System.Drawing.Size(250, 22)
        Me.tsmi_Top_Reinitializare.Text = "Reinitializare"
        '
        'tsmi_Top_Reteta
        '
        Me.tsmi_Top_Reteta.Name = "tsmi_Top_Reteta"
        Me.tsmi_Top_Reteta.Size = New System.Drawing.Size(250, 22)
        Me.tsmi_Top_Reteta.Text = "Reteta"
        '
        'tsmi_Top_Specificatii
        '
        Me.tsmi_Top_Specificatii.Name = "tsmi_Top_Specificatii"
        Me.tsmi_Top_Specificatii.Size = New System.Drawing.Size(250, 22)
        Me.tsmi_Top_Specificatii.Text = "Specificatii"
        '
        'tsmiAdaugareResurseSelectateLaLista
        '
        Me.tsmiAdaugareResurseSelectateLaLista.Enabled = False
        Me.tsmiAdaugareResurseSelectateLaLista.Name = "tsmiAdaugareResurseSelectateLaLista"
        Me.tsmiAdaugareResurseSelectateLaLista.Size = New System.Drawing.Size(250, 22)
        Me.tsmiAdaugareResurseSelectateLaLista.Text = "Adaugare resurse selectate la lista"
        '
        'dtgvRezultatAdaugare
        '
        Me.dtgvRezultatAdaugare.AfiseazaButonExport = True
        Me.dtgvRezultatAdaugare.AfiseazaButonExportPermanent = False
        Me.dtgvRezultatAdaugare.AllowUserToAddRows = False
        Me.dtgvRezultatAdaugare.AllowUserToDeleteRows = False
        Me.dtgvRezultatAdaugare.AutoGerenareColoane = False
        Me.dtgvRezultatAdaugare.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dtgvRezultatAdaugare.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dtgvRezultatAdaugare.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatAdaugare.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle48
        Me.dtgvRezultatAdaugare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvRezultatAdaugare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dg_RezultatAdaugare_ColumnCodResursa, Me.dg_RezultatAdaugare_ColumnTipResursa, Me.dg_RezultatAdaugare_ColumnTipResursaDinLista, Me.dg_RezultatAdaugare_ColumnPozitie, Me.dg_RezultatAdaugare_ColumnSimbol, Me.dg_RezultatAdaugare_ColumnDenumire, Me.dg_RezultatAdaugare_ColumnUM, Me.dg_RezultatAdaugare_ColumnCantitate, Me.dg_RezultatAdaugare_ColumnSelectieAddNC})
        Me.dtgvRezultatAdaugare.ContextMenuStrip = Me.cmsGridBottom
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatAdaugare.DefaultCellStyle = DataGridViewCellStyle11
        Me.dtgvRezultatAdaugare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvRezultatAdaugare.Location = New System.Drawing.Point(0, 37)
        Me.dtgvRezultatAdaugare.Name = "dtgvRezultatAdaugare"
        Me.dtgvRezultatAdaugare.PermiteEditareaMultipla = False
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatAdaugare.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dtgvRezultatAdaugare.RowHeadersWidth = 31
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatAdaugare.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dtgvRezultatAdaugare.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvRezultatAdaugare.Size = New System.Drawing.Size(639, 166)
        Me.dtgvRezultatAdaugare.TabIndex = 0
        Me.dtgvRezultatAdaugare.Tag = "Denumire"
        '
        'dg_RezultatAdaugare_ColumnCodResursa
        '
        Me.dg_RezultatAdaugare_ColumnCodResursa.DataPropertyName = "codResursa"
        Me.dg_RezultatAdaugare_ColumnCodResursa.HeaderText = "codResursa"
        Me.dg_RezultatAdaugare_ColumnCodResursa.Name = "dg_RezultatAdaugare_ColumnCodResursa"
        Me.dg_RezultatAdaugare_ColumnCodResursa.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnCodResursa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_RezultatAdaugare_ColumnCodResursa.Visible = False
        '
        'dg_RezultatAdaugare_ColumnTipResursa
        '
        Me.dg_RezultatAdaugare_ColumnTipResursa.DataPropertyName = "TipResursa"
        Me.dg_RezultatAdaugare_ColumnTipResursa.HeaderText = "TipResursa"
        Me.dg_RezultatAdaugare_ColumnTipResursa.Name = "dg_RezultatAdaugare_ColumnTipResursa"
        Me.dg_RezultatAdaugare_ColumnTipResursa.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnTipResursa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_RezultatAdaugare_ColumnTipResursa.Visible = False
        '
        'dg_RezultatAdaugare_ColumnTipResursaDinLista
        '
        Me.dg_RezultatAdaugare_ColumnTipResursaDinLista.DataPropertyName = "TipResursaDinLista"
        Me.dg_RezultatAdaugare_ColumnTipResursaDinLista.HeaderText = "TipResursaDinLista"
        Me.dg_RezultatAdaugare_ColumnTipResursaDinLista.Name = "dg_RezultatAdaugare_ColumnTipResursaDinLista"
        Me.dg_RezultatAdaugare_ColumnTipResursaDinLista.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnTipResursaDinLista.Visible = False
        '
        'dg_RezultatAdaugare_ColumnPozitie
        '
        Me.dg_RezultatAdaugare_ColumnPozitie.DataPropertyName = "Pozitie"
        Me.dg_RezultatAdaugare_ColumnPozitie.HeaderText = "Pozitie"
        Me.dg_RezultatAdaugare_ColumnPozitie.Name = "dg_RezultatAdaugare_ColumnPozitie"
        Me.dg_RezultatAdaugare_ColumnPozitie.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnPozitie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_RezultatAdaugare_ColumnPozitie.Visible = False
        Me.dg_RezultatAdaugare_ColumnPozitie.Width = 200
        '
        'dg_RezultatAdaugare_ColumnSimbol
        '
        Me.dg_RezultatAdaugare_ColumnSimbol.DataPropertyName = "Simbol"
        Me.dg_RezultatAdaugare_ColumnSimbol.HeaderText = "Simbol"
        Me.dg_RezultatAdaugare_ColumnSimbol.Name = "dg_RezultatAdaugare_ColumnSimbol"
        Me.dg_RezultatAdaugare_ColumnSimbol.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnSimbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_RezultatAdaugare_ColumnSimbol.Width = 150
        '
        'dg_RezultatAdaugare_ColumnDenumire
        '
        Me.dg_RezultatAdaugare_ColumnDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dg_RezultatAdaugare_ColumnDenumire.DataPropertyName = "Denumire"
        Me.dg_RezultatAdaugare_ColumnDenumire.HeaderText = "Denumire"
        Me.dg_RezultatAdaugare_ColumnDenumire.Name = "dg_RezultatAdaugare_ColumnDenumire"
        Me.dg_RezultatAdaugare_ColumnDenumire.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnDenumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dg_RezultatAdaugare_ColumnUM
        '
        Me.dg_RezultatAdaugare_ColumnUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dg_RezultatAdaugare_ColumnUM.DataPropertyName = "Um"
        Me.dg_RezultatAdaugare_ColumnUM.HeaderText = "UM"
        Me.dg_RezultatAdaugare_ColumnUM.Name = "dg_RezultatAdaugare_ColumnUM"
        Me.dg_RezultatAdaugare_ColumnUM.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnUM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_RezultatAdaugare_ColumnUM.Width = 32
        '
        'dg_RezultatAdaugare_ColumnCantitate
        '
        Me.dg_RezultatAdaugare_ColumnCantitate.DataPropertyName = "Cantitate"
        Me.dg_RezultatAdaugare_ColumnCantitate.HeaderText = "Cantitate"
        Me.dg_RezultatAdaugare_ColumnCantitate.Name = "dg_RezultatAdaugare_ColumnCantitate"
        Me.dg_RezultatAdaugare_ColumnCantitate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dg_RezultatAdaugare_ColumnSelectieAddNC
        '
        Me.dg_RezultatAdaugare_ColumnSelectieAddNC.DataPropertyName = "SelectatAddNC"
        Me.dg_RezultatAdaugare_ColumnSelectieAddNC.HeaderText = "Formula"
        Me.dg_RezultatAdaugare_ColumnSelectieAddNC.Name = "dg_RezultatAdaugare_ColumnSelectieAddNC"
        Me.dg_RezultatAdaugare_ColumnSelectieAddNC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_RezultatAdaugare_ColumnSelectieAddNC.Visible = False
        Me.dg_RezultatAdaugare_ColumnSelectieAddNC.Width = 50
        '
        'cmsGridBottom
        '
        Me.cmsGridBottom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Bottom_Reinitializare, Me.tsmi_Bottom_Reteta, Me.tsmiPreiaArticoleSelectate, Me.tsmi_Bottom_Specificatii, Me.tsmiSetareCantitateTotala, Me.tsmi_Bottom_Stergere, Me.tsmi_Bottom_MutaInSus, Me.tsmi_Bottom_MutaInJos})
        Me.cmsGridBottom.Name = "ContextMenuStrip1"
        Me.cmsGridBottom.Size = New System.Drawing.Size(249, 180)
        '
        'tsmi_Bottom_Reinitializare
        '
        Me.tsmi_Bottom_Reinitializare.Name = "tsmi_Bottom_Reinitializare"
        Me.tsmi_Bottom_Reinitializare.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmi_Bottom_Reinitializare.Size = New System.Drawing.Size(248, 22)
        Me.tsmi_Bottom_Reinitializare.Text = "Reinitializare"
        '
        'tsmi_Bottom_Reteta
        '
        Me.tsmi_Bottom_Reteta.Name = "tsmi_Bottom_Reteta"
        Me.tsmi_Bottom_Reteta.Size = New System.Drawing.Size(248, 22)
        Me.tsmi_Bottom_Reteta.Text = "Reteta"
        '
        'tsmiPreiaArticoleSelectate
        '
        Me.tsmiPreiaArticoleSelectate.Enabled = False
        Me.tsmiPreiaArticoleSelectate.Name = "tsmiPreiaArticoleSelectate"
        Me.tsmiPreiaArticoleSelectate.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.tsmiPreiaArticoleSelectate.Size = New System.Drawing.Size(248, 22)
        Me.tsmiPreiaArticoleSelectate.Text = "Preia resurse selectate in lista"
        '
        'tsmi_Bottom_Specificatii
        '
        Me.tsmi_Bottom_Specificatii.Name = "tsmi_Bottom_Specificatii"
        Me.tsmi_Bottom_Specificatii.Size = New System.Drawing.Size(248, 22)
        Me.tsmi_Bottom_Specificatii.Text = "Specificatii"
        '
        'tsmiSetareCantitateTotala
        '
        Me.tsmiSetareCantitateTotala.Name = "tsmiSetareCantitateTotala"
        Me.tsmiSetareCantitateTotala.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmiSetareCantitateTotala.Size = New System.Drawing.Size(248, 22)
        Me.tsmiSetareCantitateTotala.Text = "Setare cantitate totala"
        '
        'tsmi_Bottom_Stergere
        '
        Me.tsmi_Bottom_Stergere.Name = "tsmi_Bottom_Stergere"
        Me.tsmi_Bottom_Stergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmi_Bottom_Stergere.Size = New System.Drawing.Size(248, 22)
        Me.tsmi_Bottom_Stergere.Text = "Stergere"
        '
        'tsmi_Bottom_MutaInSus
        '
        Me.tsmi_Bottom_MutaInSus.Name = "tsmi_Bottom_MutaInSus"
        Me.tsmi_Bottom_MutaInSus.ShortcutKeys = CType(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.tsmi_Bottom_MutaInSus.Size = New System.Drawing.Size(248, 22)
        Me.tsmi_Bottom_MutaInSus.Text = "Muta In Sus"
        Me.tsmi_Bottom_MutaInSus.Visible = False
        '
        'tsmi_Bottom_MutaInJos
        '
        Me.tsmi_Bottom_MutaInJos.Name = "tsmi_Bottom_MutaInJos"
        Me.tsmi_Bottom_MutaInJos.ShortcutKeys = CType(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.tsmi_Bottom_MutaInJos.Size = New System.Drawing.Size(248, 22)
        Me.tsmi_Bottom_MutaInJos.Text = "Muta In Jos"
        Me.tsmi_Bottom_MutaInJos.Visible = False
        '
        'panFiltruGrid
        '
        Me.panFiltruGrid.Controls.Add(Me.txtCautaInGrid)
        Me.panFiltruGrid.Controls.Add(Me.btnCautaInGridInainte)
        Me.panFiltruGrid.Controls.Add(Me.btnCautaInGridInaopi)
        Me.panFiltruGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.panFiltruGrid.Location = New System.Drawing.Point(0, 16)
        Me.panFiltruGrid.Name = "panFiltruGrid"
        Me.panFiltruGrid.Size = New System.Drawing.Size(639, 21)
        Me.panFiltruGrid.TabIndex = 6
        '
        'btnCautaInGridInainte
        '
        Me.btnCautaInGridInainte.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCautaInGridInainte.Image = Global.DevizD.My.Resources.Resources.aaaaaa___next_blue
        Me.btnCautaInGridInainte.Location = New System.Drawing.Point(607, 0)
        Me.btnCautaInGridInainte.Name = "btnCautaInGridInainte"
        Me.btnCautaInGridInainte.Size = New System.Drawing.Size(32, 21)
        Me.btnCautaInGridInainte.TabIndex = 7
        Me.btnCautaInGridInainte.UseVisualStyleBackColor = True
        '
        'btnCautaInGridInaopi
        '
        Me.btnCautaInGridInaopi.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCautaInGridInaopi.Image = Global.DevizD.My.Resources.Resources.aaaaaa___back_blue
        Me.btnCautaInGridInaopi.Location = New System.Drawing.Point(0, 0)
        Me.btnCautaInGridInaopi.Name = "btnCautaInGridInaopi"
        Me.btnCautaInGridInaopi.Size = New System.Drawing.Size(32, 21)
        Me.btnCautaInGridInaopi.TabIndex = 6
        Me.btnCautaInGridInaopi.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Buffer"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.HeaderText = "Pozitie"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Simbol"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "codResursa"
        Me.DataGridViewTextBoxColumn6.HeaderText = "codResursa"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TipResursa"
        Me.DataGridViewTextBoxColumn7.HeaderText = "TipResursa"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TipResursaDinLista"
        Me.DataGridViewTextBoxColumn8.HeaderText = "TipResursaDinLista"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Pozitie"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Pozitie"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Simbol"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Simbol"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Um"
        Me.DataGridViewTextBoxColumn12.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Cantitate"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "codResursa"
        Me.DataGridViewTextBoxColumn14.HeaderText = "codResursa"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "TipResursa"
        Me.DataGridViewTextBoxColumn15.HeaderText = "TipResursa"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "TipResursaDinLista"
        Me.DataGridViewTextBoxColumn16.HeaderText = "TipResursaDinLista"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Pozitie"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Pozitie"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 200
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Simbol"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Simbol"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 150
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Um"
        Me.DataGridViewTextBoxColumn20.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Cantitate"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Um"
        Me.DataGridViewTextBoxColumn22.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Cantitate"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmAddArtNew
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(845, 597)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.dgvArticolInlocuit)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.panSpecificatii)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panCriteriuCautare)
        Me.Controls.Add(Me.panButoaneRadio)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(737, 300)
        Me.Name = "frmAddArtNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adaugare resursa in deviz"
        Me.panCriteriuCautare.ResumeLayout(False)
        Me.panButoaneRadio.ResumeLayout(False)
        Me.panButoaneRadio.PerformLayout()
        Me.cmsToateFunctiile.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.panSpecificatii.ResumeLayout(False)
        Me.panSpecificatii.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.dvwCriteriuFiltrare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvArticolInlocuit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dtgvRezultatCautare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsGridTop.ResumeLayout(False)
        CType(Me.dtgvRezultatAdaugare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsGridBottom.ResumeLayout(False)
        Me.panFiltruGrid.ResumeLayout(False)
        Me.panFiltruGrid.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
