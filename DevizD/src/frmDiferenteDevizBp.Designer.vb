<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiferenteDevizBp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiferenteDevizBp))
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.cmsResurse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDevizBp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBPDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToateDevizBP = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToateBPDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.dvwResurse = New System.Data.DataView
        Me.DsListaPreturi1 = New GarneTo.Utilitare.dsListaPreturi
        Me.btnDetalii = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.imgLstButoane = New System.Windows.Forms.ImageList(Me.components)
        Me.dgvResurse = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvtbc_CodSursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tgvtbc_Tip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_UM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_codPretSursaStanga = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_MonedaStanga = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_PretStanga = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Actiune = New System.Windows.Forms.DataGridViewButtonColumn
        Me.dgvtbc_PretDreapta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_MonedaDreapta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_CodPretSursaDreapta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbtnToate = New System.Windows.Forms.ToolStripButton
        Me.tsbtnMaterial = New System.Windows.Forms.ToolStripButton
        Me.tsbtnManopera = New System.Windows.Forms.ToolStripButton
        Me.tsbtnUtilaj = New System.Windows.Forms.ToolStripButton
        Me.tsbtnTransport = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDreapta = New System.Windows.Forms.ToolStripButton
        Me.tsbtnIdentice = New System.Windows.Forms.ToolStripButton
        Me.tsbtnComune = New System.Windows.Forms.ToolStripButton
        Me.tsbtnStanga = New System.Windows.Forms.ToolStripButton
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnPropagaStingaDreapta = New System.Windows.Forms.Button
        Me.btnPropagaDreaptaStanga = New System.Windows.Forms.Button
        Me.btnFaraPropagare = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsResurse.SuspendLayout()
        CType(Me.dvwResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Location = New System.Drawing.Point(12, 9)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(969, 68)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "Label1"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmsResurse
        '
        Me.cmsResurse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDevizBp, Me.mnuBPDeviz, Me.mnuToateDevizBP, Me.mnuToateBPDeviz})
        Me.cmsResurse.Name = "cmsMateriale"
        Me.cmsResurse.Size = New System.Drawing.Size(257, 92)
        '
        'mnuDevizBp
        '
        Me.mnuDevizBp.Name = "mnuDevizBp"
        Me.mnuDevizBp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDevizBp.Size = New System.Drawing.Size(256, 22)
        Me.mnuDevizBp.Text = "Deviz >> BP"
        '
        'mnuBPDeviz
        '
        Me.mnuBPDeviz.Name = "mnuBPDeviz"
        Me.mnuBPDeviz.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuBPDeviz.Size = New System.Drawing.Size(256, 22)
        Me.mnuBPDeviz.Text = "BP >> Deviz"
        '
        'mnuToateDevizBP
        '
        Me.mnuToateDevizBP.Name = "mnuToateDevizBP"
        Me.mnuToateDevizBP.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuToateDevizBP.Size = New System.Drawing.Size(256, 22)
        Me.mnuToateDevizBP.Text = "Toate preturile Deviz >> BP"
        '
        'mnuToateBPDeviz
        '
        Me.mnuToateBPDeviz.Name = "mnuToateBPDeviz"
        Me.mnuToateBPDeviz.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuToateBPDeviz.Size = New System.Drawing.Size(256, 22)
        Me.mnuToateBPDeviz.Text = "Toate preturile BP >> Deviz"
        '
        'dvwResurse
        '
        Me.dvwResurse.Table = Me.DsListaPreturi1.DiferentePretDeviz
        '
        'DsListaPreturi1
        '
        Me.DsListaPreturi1.DataSetName = "dsListaPreturi"
        Me.DsListaPreturi1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnDetalii
        '
        Me.btnDetalii.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDetalii.Location = New System.Drawing.Point(12, 510)
        Me.btnDetalii.Name = "btnDetalii"
        Me.btnDetalii.Size = New System.Drawing.Size(97, 23)
        Me.btnDetalii.TabIndex = 2
        Me.btnDetalii.Text = "Ascunde detalii"
        Me.btnDetalii.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(804, 510)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(885, 510)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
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
        '
        'dgvResurse
        '
        Me.dgvResurse.AllowUserToAddRows = False
        Me.dgvResurse.AllowUserToDeleteRows = False
        Me.dgvResurse.AutoGenerateColumns = False
        Me.dgvResurse.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvResurse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResurse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_CodSursa, Me.tgvtbc_Tip, Me.dgvtbc_Simbol, Me.dgvtbc_Denumire, Me.dgvtbc_UM, Me.dgvtbc_codPretSursaStanga, Me.dgvtbc_MonedaStanga, Me.dgvtbc_PretStanga, Me.dgvtbc_Actiune, Me.dgvtbc_PretDreapta, Me.dgvtbc_MonedaDreapta, Me.dgvtbc_CodPretSursaDreapta})
        Me.dgvResurse.ContextMenuStrip = Me.cmsResurse
        Me.dgvResurse.DataSource = Me.dvwResurse
        Me.dgvResurse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResurse.Location = New System.Drawing.Point(0, 38)
        Me.dgvResurse.Name = "dgvResurse"
        Me.dgvResurse.ReadOnly = True
        Me.dgvResurse.Size = New System.Drawing.Size(1029, 377)
        Me.dgvResurse.TabIndex = 0
        '
        'dgvtbc_CodSursa
        '
        Me.dgvtbc_CodSursa.DataPropertyName = "codSursa"
        Me.dgvtbc_CodSursa.HeaderText = "codSursa"
        Me.dgvtbc_CodSursa.Name = "dgvtbc_CodSursa"
        Me.dgvtbc_CodSursa.ReadOnly = True
        Me.dgvtbc_CodSursa.Visible = False
        '
        'tgvtbc_Tip
        '
        Me.tgvtbc_Tip.DataPropertyName = "Tip"
        Me.tgvtbc_Tip.HeaderText = "Tip"
        Me.tgvtbc_Tip.Name = "tgvtbc_Tip"
        Me.tgvtbc_Tip.ReadOnly = True
        Me.tgvtbc_Tip.Visible = False
        '
        'dgvtbc_Simbol
        '
        Me.dgvtbc_Simbol.DataPropertyName = "Simbol"
        Me.dgvtbc_Simbol.HeaderText = "Simbol"
        Me.dgvtbc_Simbol.Name = "dgvtbc_Simbol"
        Me.dgvtbc_Simbol.ReadOnly = True
        Me.dgvtbc_Simbol.Width = 50
        '
        'dgvtbc_Denumire
        '
        Me.dgvtbc_Denumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvtbc_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbc_Denumire.HeaderText = "Denumire"
        Me.dgvtbc_Denumire.Name = "dgvtbc_Denumire"
        Me.dgvtbc_Denumire.ReadOnly = True
        '
        'dgvtbc_UM
        '
        Me.dgvtbc_UM.DataPropertyName = "UM"
        Me.dgvtbc_UM.HeaderText = "UM"
        Me.dgvtbc_UM.Name = "dgvtbc_UM"
        Me.dgvtbc_UM.ReadOnly = True
        Me.dgvtbc_UM.Width = 50
        '
        'dgvtbc_codPretSursaStanga
        '
        Me.dgvtbc_codPretSursaStanga.DataPropertyName = "codPretSursaStanga"
        Me.dgvtbc_codPretSursaStanga.HeaderText = "codPretSursaStanga"
        Me.dgvtbc_codPretSursaStanga.Name = "dgvtbc_codPretSursaStanga"
        Me.dgvtbc_codPretSursaStanga.ReadOnly = True
        Me.dgvtbc_codPretSursaStanga.Visible = False
        '
        'dgvtbc_MonedaStanga
        '
        Me.dgvtbc_MonedaStanga.DataPropertyName = "MonedaStanga"
        Me.dgvtbc_MonedaStanga.HeaderText = "Moneda Stanga"
        Me.dgvtbc_MonedaStanga.Name = "dgvtbc_MonedaStanga"
        Me.dgvtbc_MonedaStanga.ReadOnly = True
        '
        'dgvtbc_PretStanga
        '
        Me.dgvtbc_PretStanga.DataPropertyName = "PretStanga"
        Me.dgvtbc_PretStanga.HeaderText = "Pret Stanga"
        Me.dgvtbc_PretStanga.Name = "dgvtbc_PretStanga"
        Me.dgvtbc_PretStanga.ReadOnly = True
        '
        'dgvtbc_Actiune
        '
        Me.dgvtbc_Actiune.DataPropertyName = "Actiune"
        Me.dgvtbc_Actiune.HeaderText = "Actiune"
        Me.dgvtbc_Actiune.Name = "dgvtbc_Actiune"
        Me.dgvtbc_Actiune.ReadOnly = True
        Me.dgvtbc_Actiune.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_Actiune.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgvtbc_PretDreapta
        '
        Me.dgvtbc_PretDreapta.DataPropertyName = "PretDreapta"
        Me.dgvtbc_PretDreapta.HeaderText = "Pret Dreapta"
        Me.dgvtbc_PretDreapta.Name = "dgvtbc_PretDreapta"
        Me.dgvtbc_PretDreapta.ReadOnly = True
        '
        'dgvtbc_MonedaDreapta
        '
        Me.dgvtbc_MonedaDreapta.DataPropertyName = "MonedaDreapta"
        Me.dgvtbc_MonedaDreapta.HeaderText = "Moneda Dreapta"
        Me.dgvtbc_MonedaDreapta.Name = "dgvtbc_MonedaDreapta"
        Me.dgvtbc_MonedaDreapta.ReadOnly = True
        '
        'dgvtbc_CodPretSursaDreapta
        '
        Me.dgvtbc_CodPretSursaDreapta.DataPropertyName = "codPretSursaDreapta"
        Me.dgvtbc_CodPretSursaDreapta.HeaderText = "codPretSursaDreapta"
        Me.dgvtbc_CodPretSursaDreapta.Name = "dgvtbc_CodPretSursaDreapta"
        Me.dgvtbc_CodPretSursaDreapta.ReadOnly = True
        Me.dgvtbc_CodPretSursaDreapta.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgvResurse)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(12, 83)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1029, 415)
        Me.Panel1.TabIndex = 31
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnToate, Me.tsbtnMaterial, Me.tsbtnManopera, Me.tsbtnUtilaj, Me.tsbtnTransport, Me.tsbtnDreapta, Me.tsbtnIdentice, Me.tsbtnComune, Me.tsbtnStanga})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1029, 38)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnToate
        '
        Me.tsbtnToate.Image = CType(resources.GetObject("tsbtnToate.Image"), System.Drawing.Image)
        Me.tsbtnToate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnToate.Name = "tsbtnToate"
        Me.tsbtnToate.Size = New System.Drawing.Size(41, 35)
        Me.tsbtnToate.Text = "Toate"
        Me.tsbtnToate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnMaterial
        '
        Me.tsbtnMaterial.Image = CType(resources.GetObject("tsbtnMaterial.Image"), System.Drawing.Image)
        Me.tsbtnMaterial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMaterial.Name = "tsbtnMaterial"
        Me.tsbtnMaterial.Size = New System.Drawing.Size(54, 35)
        Me.tsbtnMaterial.Text = "Material"
        Me.tsbtnMaterial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnManopera
        '
        Me.tsbtnManopera.Image = CType(resources.GetObject("tsbtnManopera.Image"), System.Drawing.Image)
        Me.tsbtnManopera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnManopera.Name = "tsbtnManopera"
        Me.tsbtnManopera.Size = New System.Drawing.Size(65, 35)
        Me.tsbtnManopera.Text = "Manopera"
        Me.tsbtnManopera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnUtilaj
        '
        Me.tsbtnUtilaj.Image = CType(resources.GetObject("tsbtnUtilaj.Image"), System.Drawing.Image)
        Me.tsbtnUtilaj.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnUtilaj.Name = "tsbtnUtilaj"
        Me.tsbtnUtilaj.Size = New System.Drawing.Size(38, 35)
        Me.tsbtnUtilaj.Text = "Utilaj"
        Me.tsbtnUtilaj.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnTransport
        '
        Me.tsbtnTransport.Image = CType(resources.GetObject("tsbtnTransport.Image"), System.Drawing.Image)
        Me.tsbtnTransport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnTransport.Name = "tsbtnTransport"
        Me.tsbtnTransport.Size = New System.Drawing.Size(62, 35)
        Me.tsbtnTransport.Text = "Transport"
        Me.tsbtnTransport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnDreapta
        '
        Me.tsbtnDreapta.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnDreapta.Image = CType(resources.GetObject("tsbtnDreapta.Image"), System.Drawing.Image)
        Me.tsbtnDreapta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDreapta.Name = "tsbtnDreapta"
        Me.tsbtnDreapta.Size = New System.Drawing.Size(52, 35)
        Me.tsbtnDreapta.Text = "Dreapta"
        Me.tsbtnDreapta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnIdentice
        '
        Me.tsbtnIdentice.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnIdentice.Image = CType(resources.GetObject("tsbtnIdentice.Image"), System.Drawing.Image)
        Me.tsbtnIdentice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIdentice.Name = "tsbtnIdentice"
        Me.tsbtnIdentice.Size = New System.Drawing.Size(53, 35)
        Me.tsbtnIdentice.Text = "Identice"
        Me.tsbtnIdentice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnComune
        '
        Me.tsbtnComune.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnComune.Checked = True
        Me.tsbtnComune.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbtnComune.Image = CType(resources.GetObject("tsbtnComune.Image"), System.Drawing.Image)
        Me.tsbtnComune.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnComune.Name = "tsbtnComune"
        Me.tsbtnComune.Size = New System.Drawing.Size(57, 35)
        Me.tsbtnComune.Text = "Comune"
        Me.tsbtnComune.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnStanga
        '
        Me.tsbtnStanga.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnStanga.Image = CType(resources.GetObject("tsbtnStanga.Image"), System.Drawing.Image)
        Me.tsbtnStanga.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnStanga.Name = "tsbtnStanga"
        Me.tsbtnStanga.Size = New System.Drawing.Size(47, 35)
        Me.tsbtnStanga.Text = "Stanga"
        Me.tsbtnStanga.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(966, 510)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 32
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnPropagaStingaDreapta
        '
        Me.btnPropagaStingaDreapta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPropagaStingaDreapta.Location = New System.Drawing.Point(987, 9)
        Me.btnPropagaStingaDreapta.Name = "btnPropagaStingaDreapta"
        Me.btnPropagaStingaDreapta.Size = New System.Drawing.Size(54, 23)
        Me.btnPropagaStingaDreapta.TabIndex = 34
        Me.btnPropagaStingaDreapta.Text = ">>>>>"
        Me.btnPropagaStingaDreapta.UseVisualStyleBackColor = True
        '
        'btnPropagaDreaptaStanga
        '
        Me.btnPropagaDreaptaStanga.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPropagaDreaptaStanga.Location = New System.Drawing.Point(987, 54)
        Me.btnPropagaDreaptaStanga.Name = "btnPropagaDreaptaStanga"
        Me.btnPropagaDreaptaStanga.Size = New System.Drawing.Size(54, 23)
        Me.btnPropagaDreaptaStanga.TabIndex = 33
        Me.btnPropagaDreaptaStanga.Text = "<<<<<"
        Me.btnPropagaDreaptaStanga.UseVisualStyleBackColor = True
        '
        'btnFaraPropagare
        '
        Me.btnFaraPropagare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFaraPropagare.Location = New System.Drawing.Point(987, 32)
        Me.btnFaraPropagare.Name = "btnFaraPropagare"
        Me.btnFaraPropagare.Size = New System.Drawing.Size(54, 23)
        Me.btnFaraPropagare.TabIndex = 35
        Me.btnFaraPropagare.UseVisualStyleBackColor = True
        '
        'frmDiferenteDevizBp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1053, 539)
        Me.Controls.Add(Me.btnFaraPropagare)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDetalii)
        Me.Controls.Add(Me.btnPropagaStingaDreapta)
        Me.Controls.Add(Me.btnPropagaDreaptaStanga)
        Me.MaximizeBox = False
        Me.Name = "frmDiferenteDevizBp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDiferenteDevizBp"
        Me.cmsResurse.ResumeLayout(False)
        CType(Me.dvwResurse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmsResurse As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDevizBp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBPDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToateDevizBP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToateBPDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDetalii As System.Windows.Forms.Button
    Friend WithEvents dvwResurse As System.Data.DataView
    Friend WithEvents imgLstButoane As System.Windows.Forms.ImageList
    Friend WithEvents dgvResurse As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnMaterial As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnManopera As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnUtilaj As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnTransport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnDreapta As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnStanga As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnComune As System.Windows.Forms.ToolStripButton
    Friend WithEvents DsListaPreturi1 As GarneTo.Utilitare.dsListaPreturi
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents tsbtnIdentice As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnToate As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvtbc_CodSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tgvtbc_Tip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Simbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_codPretSursaStanga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_MonedaStanga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_PretStanga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Actiune As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents dgvtbc_PretDreapta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_MonedaDreapta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CodPretSursaDreapta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPropagaStingaDreapta As System.Windows.Forms.Button
    Friend WithEvents btnPropagaDreaptaStanga As System.Windows.Forms.Button
    Friend WithEvents btnFaraPropagare As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
