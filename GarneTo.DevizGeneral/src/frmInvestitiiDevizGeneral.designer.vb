<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvestitiiDevizGeneral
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvestitiiDevizGeneral))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsInvestitie = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tscmbInvestitii = New System.Windows.Forms.ToolStripComboBox()
        Me.tsbtnAfiseazaInvestitie = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnAdaugaInvestitieNoua = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnRecapitulatii = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.trvInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.cmsInvestitie = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugaInvestitie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugaObiect = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugaDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugadevizGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEditareDenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSterge = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDuplicare = New System.Windows.Forms.ToolStripMenuItem()
        Me.splcontEditare = New System.Windows.Forms.SplitContainer()
        Me.dgvDevize = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgvcol_Deviz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcol_codDeviz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcol_Material = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcol_Manopera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcol_Utilaj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcol_Transport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcol_Recapitulatie = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DsStructuraDevizGeneral = New GarneTo.DevizGeneral.dsStructuraDevizGeneral()
        Me.cmsDevize = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.StergeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.mpbInvestitii = New GarneTo.DataSourceComponents.MultiProgressBar()
        Me.bgwDuplicare = New System.ComponentModel.BackgroundWorker()
        Me.tsInvestitie.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.cmsInvestitie.SuspendLayout()
        Me.splcontEditare.Panel2.SuspendLayout()
        Me.splcontEditare.SuspendLayout()
        CType(Me.dgvDevize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsStructuraDevizGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsDevize.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsInvestitie
        '
        Me.tsInvestitie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.tscmbInvestitii, Me.tsbtnAfiseazaInvestitie, Me.ToolStripSeparator1, Me.tsbtnAdaugaInvestitieNoua, Me.ToolStripSeparator2, Me.tsbtnRecapitulatii})
        Me.tsInvestitie.Location = New System.Drawing.Point(0, 0)
        Me.tsInvestitie.Name = "tsInvestitie"
        Me.tsInvestitie.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsInvestitie.Size = New System.Drawing.Size(1128, 25)
        Me.tsInvestitie.TabIndex = 0
        Me.tsInvestitie.Text = "Investitii"
        Me.tsInvestitie.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel1.Text = "Investitii"
        '
        'tscmbInvestitii
        '
        Me.tscmbInvestitii.Name = "tscmbInvestitii"
        Me.tscmbInvestitii.Size = New System.Drawing.Size(250, 25)
        '
        'tsbtnAfiseazaInvestitie
        '
        Me.tsbtnAfiseazaInvestitie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnAfiseazaInvestitie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbtnAfiseazaInvestitie.ForeColor = System.Drawing.Color.Blue
        Me.tsbtnAfiseazaInvestitie.Image = CType(resources.GetObject("tsbtnAfiseazaInvestitie.Image"), System.Drawing.Image)
        Me.tsbtnAfiseazaInvestitie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAfiseazaInvestitie.Name = "tsbtnAfiseazaInvestitie"
        Me.tsbtnAfiseazaInvestitie.Size = New System.Drawing.Size(115, 22)
        Me.tsbtnAfiseazaInvestitie.Text = "Afiseaza investitie"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnAdaugaInvestitieNoua
        '
        Me.tsbtnAdaugaInvestitieNoua.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnAdaugaInvestitieNoua.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbtnAdaugaInvestitieNoua.ForeColor = System.Drawing.Color.Blue
        Me.tsbtnAdaugaInvestitieNoua.Image = CType(resources.GetObject("tsbtnAdaugaInvestitieNoua.Image"), System.Drawing.Image)
        Me.tsbtnAdaugaInvestitieNoua.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAdaugaInvestitieNoua.Name = "tsbtnAdaugaInvestitieNoua"
        Me.tsbtnAdaugaInvestitieNoua.Size = New System.Drawing.Size(141, 22)
        Me.tsbtnAdaugaInvestitieNoua.Text = "Adauga investitie noua"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnRecapitulatii
        '
        Me.tsbtnRecapitulatii.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnRecapitulatii.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbtnRecapitulatii.ForeColor = System.Drawing.Color.Blue
        Me.tsbtnRecapitulatii.Image = CType(resources.GetObject("tsbtnRecapitulatii.Image"), System.Drawing.Image)
        Me.tsbtnRecapitulatii.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRecapitulatii.Name = "tsbtnRecapitulatii"
        Me.tsbtnRecapitulatii.Size = New System.Drawing.Size(82, 22)
        Me.tsbtnRecapitulatii.Text = "Recapitulatii"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvInvestitii)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.splcontEditare)
        Me.SplitContainer1.Size = New System.Drawing.Size(1128, 528)
        Me.SplitContainer1.SplitterDistance = 260
        Me.SplitContainer1.TabIndex = 1
        '
        'trvInvestitii
        '
        Me.trvInvestitii.AfiseazaPozitieConcatenat = False
        Me.trvInvestitii.AfiseazaSimbol = False
        Me.trvInvestitii.AfiseazaWBS = False
        Me.trvInvestitii.AutoCheckFii = False
        Me.trvInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitii.codParinteTop = CType(0, Long)
        Me.trvInvestitii.ContextMenuStrip = Me.cmsInvestitie
        Me.trvInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvInvestitii.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvInvestitii.ImageIndex = 0
        Me.trvInvestitii.Indent = 20
        Me.trvInvestitii.ItemHeight = 25
        Me.trvInvestitii.Location = New System.Drawing.Point(0, 0)
        Me.trvInvestitii.Name = "trvInvestitii"
        Me.trvInvestitii.OrdonareNoduriInParinte = Nothing
        Me.trvInvestitii.PierdeSelectiaLaClick = False
        Me.trvInvestitii.SelectedDataSourceNode = Nothing
        Me.trvInvestitii.SelectedImageIndex = 0
        Me.trvInvestitii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitii.SelectNodeAfterEdit = True
        Me.trvInvestitii.SelectNodeOnMouseDown = False
        Me.trvInvestitii.Size = New System.Drawing.Size(260, 528)
        Me.trvInvestitii.TabIndex = 0
        '
        'cmsInvestitie
        '
        Me.cmsInvestitie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugaInvestitie, Me.tsmiAdaugaObiect, Me.tsmiAdaugaDeviz, Me.tsmiAdaugadevizGeneral, Me.tsmiEditareDenumire, Me.tsmiSterge, Me.tsmiDuplicare})
        Me.cmsInvestitie.Name = "cmsInvestitie"
        Me.cmsInvestitie.Size = New System.Drawing.Size(196, 158)
        '
        'tsmiAdaugaInvestitie
        '
        Me.tsmiAdaugaInvestitie.Name = "tsmiAdaugaInvestitie"
        Me.tsmiAdaugaInvestitie.Size = New System.Drawing.Size(195, 22)
        Me.tsmiAdaugaInvestitie.Text = "Adauga investitie noua"
        '
        'tsmiAdaugaObiect
        '
        Me.tsmiAdaugaObiect.Name = "tsmiAdaugaObiect"
        Me.tsmiAdaugaObiect.Size = New System.Drawing.Size(195, 22)
        Me.tsmiAdaugaObiect.Text = "Adauga obiect"
        '
        'tsmiAdaugaDeviz
        '
        Me.tsmiAdaugaDeviz.Name = "tsmiAdaugaDeviz"
        Me.tsmiAdaugaDeviz.Size = New System.Drawing.Size(195, 22)
        Me.tsmiAdaugaDeviz.Text = "Adauga deviz"
        '
        'tsmiAdaugadevizGeneral
        '
        Me.tsmiAdaugadevizGeneral.Name = "tsmiAdaugadevizGeneral"
        Me.tsmiAdaugadevizGeneral.Size = New System.Drawing.Size(195, 22)
        Me.tsmiAdaugadevizGeneral.Text = "Adauga Deviz General"
        '
        'tsmiEditareDenumire
        '
        Me.tsmiEditareDenumire.Name = "tsmiEditareDenumire"
        Me.tsmiEditareDenumire.Size = New System.Drawing.Size(195, 22)
        Me.tsmiEditareDenumire.Text = "Editare denumire"
        '
        'tsmiSterge
        '
        Me.tsmiSterge.Name = "tsmiSterge"
        Me.tsmiSterge.Size = New System.Drawing.Size(195, 22)
        Me.tsmiSterge.Text = "Sterge"
        '
        'tsmiDuplicare
        '
        Me.tsmiDuplicare.Name = "tsmiDuplicare"
        Me.tsmiDuplicare.Size = New System.Drawing.Size(195, 22)
        Me.tsmiDuplicare.Text = "Duplicare"
        '
        'splcontEditare
        '
        Me.splcontEditare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splcontEditare.Location = New System.Drawing.Point(0, 0)
        Me.splcontEditare.Name = "splcontEditare"
        Me.splcontEditare.Panel1Collapsed = True
        '
        'splcontEditare.Panel2
        '
        Me.splcontEditare.Panel2.Controls.Add(Me.dgvDevize)
        Me.splcontEditare.Size = New System.Drawing.Size(864, 528)
        Me.splcontEditare.SplitterDistance = 288
        Me.splcontEditare.TabIndex = 1
        '
        'dgvDevize
        '
        Me.dgvDevize.AllowUserToAddRows = False
        Me.dgvDevize.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDevize.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDevize.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDevize.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvcol_Deviz, Me.dgvcol_codDeviz, Me.dgvcol_Material, Me.dgvcol_Manopera, Me.dgvcol_Utilaj, Me.dgvcol_Transport, Me.dgvcol_Recapitulatie})
        Me.dgvDevize.ContextMenuStrip = Me.cmsDevize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDevize.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvDevize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDevize.Location = New System.Drawing.Point(0, 0)
        Me.dgvDevize.Name = "dgvDevize"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDevize.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvDevize.Size = New System.Drawing.Size(864, 528)
        Me.dgvDevize.TabIndex = 0
        '
        'dgvcol_Deviz
        '
        Me.dgvcol_Deviz.DataPropertyName = "Denumire"
        Me.dgvcol_Deviz.HeaderText = "Deviz"
        Me.dgvcol_Deviz.Name = "dgvcol_Deviz"
        Me.dgvcol_Deviz.Width = 300
        '
        'dgvcol_codDeviz
        '
        Me.dgvcol_codDeviz.DataPropertyName = "codDeviz"
        Me.dgvcol_codDeviz.HeaderText = "codDeviz"
        Me.dgvcol_codDeviz.Name = "dgvcol_codDeviz"
        Me.dgvcol_codDeviz.Visible = False
        '
        'dgvcol_Material
        '
        Me.dgvcol_Material.DataPropertyName = "Material"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.dgvcol_Material.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvcol_Material.HeaderText = "Material"
        Me.dgvcol_Material.Name = "dgvcol_Material"
        Me.dgvcol_Material.Width = 75
        '
        'dgvcol_Manopera
        '
        Me.dgvcol_Manopera.DataPropertyName = "Manopera"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.dgvcol_Manopera.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvcol_Manopera.HeaderText = "Manopera"
        Me.dgvcol_Manopera.Name = "dgvcol_Manopera"
        Me.dgvcol_Manopera.Width = 75
        '
        'dgvcol_Utilaj
        '
        Me.dgvcol_Utilaj.DataPropertyName = "Utilaj"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.dgvcol_Utilaj.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvcol_Utilaj.HeaderText = "Utilaj"
        Me.dgvcol_Utilaj.Name = "dgvcol_Utilaj"
        Me.dgvcol_Utilaj.Width = 75
        '
        'dgvcol_Transport
        '
        Me.dgvcol_Transport.DataPropertyName = "Transport"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.dgvcol_Transport.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvcol_Transport.HeaderText = "Transport"
        Me.dgvcol_Transport.Name = "dgvcol_Transport"
        Me.dgvcol_Transport.Width = 75
        '
        'dgvcol_Recapitulatie
        '
        Me.dgvcol_Recapitulatie.DataPropertyName = "Recapitulatie"
        Me.dgvcol_Recapitulatie.DataSource = Me.DsStructuraDevizGeneral
        Me.dgvcol_Recapitulatie.DisplayMember = "Recapitulatii.Denumire"
        Me.dgvcol_Recapitulatie.HeaderText = "Recapitulatie"
        Me.dgvcol_Recapitulatie.Name = "dgvcol_Recapitulatie"
        Me.dgvcol_Recapitulatie.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvcol_Recapitulatie.ValueMember = "Recapitulatii.Denumire"
        Me.dgvcol_Recapitulatie.Width = 150
        '
        'DsStructuraDevizGeneral
        '
        Me.DsStructuraDevizGeneral.DataSetName = "dsStructuraDevizGeneral"
        Me.DsStructuraDevizGeneral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmsDevize
        '
        Me.cmsDevize.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareDeviz, Me.StergeToolStripMenuItem})
        Me.cmsDevize.Name = "cmsDevize"
        Me.cmsDevize.Size = New System.Drawing.Size(156, 48)
        '
        'tsmiAdaugareDeviz
        '
        Me.tsmiAdaugareDeviz.Name = "tsmiAdaugareDeviz"
        Me.tsmiAdaugareDeviz.Size = New System.Drawing.Size(155, 22)
        Me.tsmiAdaugareDeviz.Text = "Adaugare deviz"
        '
        'StergeToolStripMenuItem
        '
        Me.StergeToolStripMenuItem.Name = "StergeToolStripMenuItem"
        Me.StergeToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.StergeToolStripMenuItem.Text = "Sterge"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'mpbInvestitii
        '
        Me.mpbInvestitii.dataSource = Nothing
        Me.mpbInvestitii.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mpbInvestitii.Location = New System.Drawing.Point(0, 528)
        Me.mpbInvestitii.Name = "mpbInvestitii"
        Me.mpbInvestitii.Size = New System.Drawing.Size(1128, 52)
        Me.mpbInvestitii.TabIndex = 1
        Me.mpbInvestitii.Visible = False
        '
        'bgwDuplicare
        '
        Me.bgwDuplicare.WorkerReportsProgress = True
        '
        'frmInvestitiiDevizGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1128, 580)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.mpbInvestitii)
        Me.Controls.Add(Me.tsInvestitie)
        Me.Name = "frmInvestitiiDevizGeneral"
        Me.Text = "Investitii Deviz General"
        Me.tsInvestitie.ResumeLayout(False)
        Me.tsInvestitie.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.cmsInvestitie.ResumeLayout(False)
        Me.splcontEditare.Panel2.ResumeLayout(False)
        Me.splcontEditare.ResumeLayout(False)
        CType(Me.dgvDevize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsStructuraDevizGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsDevize.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsInvestitie As System.Windows.Forms.ToolStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvDevize As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cmsInvestitie As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugaInvestitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugaObiect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDevize As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugareDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StergeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscmbInvestitii As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbtnAfiseazaInvestitie As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnAdaugaInvestitieNoua As System.Windows.Forms.ToolStripButton
    Friend WithEvents trvInvestitii As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnRecapitulatii As System.Windows.Forms.ToolStripButton
    Friend WithEvents DsStructuraDevizGeneral As GarneTo.DevizGeneral.dsStructuraDevizGeneral
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tsmiAdaugaDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSterge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiAdaugadevizGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEditareDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDuplicare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mpbInvestitii As GarneTo.DataSourceComponents.MultiProgressBar
    Friend WithEvents bgwDuplicare As System.ComponentModel.BackgroundWorker
    Friend WithEvents splcontEditare As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvcol_Deviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcol_codDeviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcol_Material As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcol_Manopera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcol_Utilaj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcol_Transport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcol_Recapitulatie As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
