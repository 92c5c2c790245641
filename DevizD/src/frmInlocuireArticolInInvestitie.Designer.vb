<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInlocuireArticolInInvestitie
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInlocuireArticolInInvestitie))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.treeInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsb___Expand = New System.Windows.Forms.ToolStripButton()
        Me.tsb___Colapse = New System.Windows.Forms.ToolStripButton()
        Me.dgvArticole = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgc_SelectatInlocuire = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgc_Pozitie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_DenumireAlternativa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_Cantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._dsInlocuire = New GarneTo.Utilitare.dsDeviz()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnAfisare = New System.Windows.Forms.ToolStripButton()
        Me.tsbTreeDeselectare = New System.Windows.Forms.ToolStripButton()
        Me.tsbSelectAllCheck = New System.Windows.Forms.ToolStripButton()
        Me.btnInchide = New System.Windows.Forms.Button()
        Me.btnInlocuieste = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmbTipCautare = New System.Windows.Forms.ComboBox()
        Me.cmbCriteriuCautare = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCautaInDeviz = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rtbArticolInlocuire = New System.Windows.Forms.RichTextBox()
        Me.btnCautaArticol = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.chkInlocuiesteResurseleDinLista = New System.Windows.Forms.CheckBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvArticole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._dsInlocuire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(18, 6)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.treeInvestitii)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvArticole)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1258, 360)
        Me.SplitContainer1.SplitterDistance = 259
        Me.SplitContainer1.TabIndex = 2
        '
        'treeInvestitii
        '
        Me.treeInvestitii.AfiseazaPozitieConcatenat = False
        Me.treeInvestitii.AfiseazaSimbol = False
        Me.treeInvestitii.AfiseazaWBS = False
        Me.treeInvestitii.AutoCheckFii = False
        Me.treeInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.treeInvestitii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.treeInvestitii.codParinteTop = CType(0, Long)
        Me.treeInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeInvestitii.ImageIndex = 0
        Me.treeInvestitii.Indent = 20
        Me.treeInvestitii.ItemHeight = 25
        Me.treeInvestitii.Location = New System.Drawing.Point(0, 39)
        Me.treeInvestitii.Name = "treeInvestitii"
        Me.treeInvestitii.OrdonareNoduriInParinte = Nothing
        Me.treeInvestitii.PierdeSelectiaLaClick = False
        Me.treeInvestitii.SelectedDataSourceNode = Nothing
        Me.treeInvestitii.SelectedImageIndex = 0
        Me.treeInvestitii.SelectedNodeBackColor = System.Drawing.Color.GreenYellow
        Me.treeInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.treeInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.treeInvestitii.SelectNodeAfterEdit = True
        Me.treeInvestitii.SelectNodeOnMouseDown = False
        Me.treeInvestitii.Size = New System.Drawing.Size(259, 321)
        Me.treeInvestitii.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb___Expand, Me.tsb___Colapse})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(259, 39)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsb___Expand
        '
        Me.tsb___Expand.AutoSize = False
        Me.tsb___Expand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Expand.Image = My.Resources.Resources.Vizualizare_Expand
        Me.tsb___Expand.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsb___Expand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Expand.Name = "tsb___Expand"
        Me.tsb___Expand.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Expand.Text = "Extinde"
        '
        'tsb___Colapse
        '
        Me.tsb___Colapse.AutoSize = False
        Me.tsb___Colapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Colapse.Image = My.Resources.Resources.Vizualizare_Collapse
        Me.tsb___Colapse.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsb___Colapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Colapse.Name = "tsb___Colapse"
        Me.tsb___Colapse.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Colapse.Text = "Restrange"
        '
        'dgvArticole
        '
        Me.dgvArticole.AllowUserToAddRows = False
        Me.dgvArticole.AllowUserToDeleteRows = False
        Me.dgvArticole.AutoGenerateColumns = False
        Me.dgvArticole.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvArticole.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArticole.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc_SelectatInlocuire, Me.dgc_Pozitie, Me.dgc_Simbol, Me.dgc_DenumireAlternativa, Me.dgc_UM, Me.dgc_Cantitate})
        Me.dgvArticole.DataMember = "CautareArticoleInDeviz"
        Me.dgvArticole.DataSource = Me._dsInlocuire
        Me.dgvArticole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvArticole.Location = New System.Drawing.Point(0, 39)
        Me.dgvArticole.Name = "dgvArticole"
        Me.dgvArticole.ReadOnly = True
        Me.dgvArticole.Size = New System.Drawing.Size(995, 321)
        Me.dgvArticole.TabIndex = 0
        '
        'dgc_SelectatInlocuire
        '
        Me.dgc_SelectatInlocuire.DataPropertyName = "SelectatInlocuire"
        Me.dgc_SelectatInlocuire.HeaderText = ""
        Me.dgc_SelectatInlocuire.Name = "dgc_SelectatInlocuire"
        Me.dgc_SelectatInlocuire.ReadOnly = True
        Me.dgc_SelectatInlocuire.Width = 20
        '
        'dgc_Pozitie
        '
        Me.dgc_Pozitie.DataPropertyName = "Pozitie"
        Me.dgc_Pozitie.HeaderText = "Pozitie"
        Me.dgc_Pozitie.Name = "dgc_Pozitie"
        Me.dgc_Pozitie.ReadOnly = True
        '
        'dgc_Simbol
        '
        Me.dgc_Simbol.DataPropertyName = "Simbol"
        Me.dgc_Simbol.HeaderText = "Simbol"
        Me.dgc_Simbol.Name = "dgc_Simbol"
        Me.dgc_Simbol.ReadOnly = True
        '
        'dgc_DenumireAlternativa
        '
        Me.dgc_DenumireAlternativa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc_DenumireAlternativa.DataPropertyName = "DenumireAlternativa"
        Me.dgc_DenumireAlternativa.HeaderText = "Denumire"
        Me.dgc_DenumireAlternativa.Name = "dgc_DenumireAlternativa"
        Me.dgc_DenumireAlternativa.ReadOnly = True
        '
        'dgc_UM
        '
        Me.dgc_UM.DataPropertyName = "UM"
        Me.dgc_UM.HeaderText = "UM"
        Me.dgc_UM.Name = "dgc_UM"
        Me.dgc_UM.ReadOnly = True
        '
        'dgc_Cantitate
        '
        Me.dgc_Cantitate.DataPropertyName = "Cantitate"
        Me.dgc_Cantitate.HeaderText = "Cantitate"
        Me.dgc_Cantitate.Name = "dgc_Cantitate"
        Me.dgc_Cantitate.ReadOnly = True
        '
        '_dsInlocuire
        '
        Me._dsInlocuire.DataSetName = "dsDeviz"
        Me._dsInlocuire.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnAfisare, Me.tsbTreeDeselectare, Me.tsbSelectAllCheck})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(995, 39)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbtnAfisare
        '
        Me.tsbtnAfisare.AutoSize = False
        Me.tsbtnAfisare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfisare.Image = My.Resources.Resources.Diverse_TreeIcon
        Me.tsbtnAfisare.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnAfisare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAfisare.Name = "tsbtnAfisare"
        Me.tsbtnAfisare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfisare.Text = "Afisare"
        Me.tsbtnAfisare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbTreeDeselectare
        '
        Me.tsbTreeDeselectare.AutoSize = False
        Me.tsbTreeDeselectare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTreeDeselectare.Image = My.Resources.Resources.Diverse_Uncheck
        Me.tsbTreeDeselectare.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbTreeDeselectare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTreeDeselectare.Name = "tsbTreeDeselectare"
        Me.tsbTreeDeselectare.Size = New System.Drawing.Size(36, 36)
        Me.tsbTreeDeselectare.Text = "Deselecteaza Tot"
        '
        'tsbSelectAllCheck
        '
        Me.tsbSelectAllCheck.AutoSize = False
        Me.tsbSelectAllCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSelectAllCheck.Image = My.Resources.Resources.Diverse_Check
        Me.tsbSelectAllCheck.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSelectAllCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSelectAllCheck.Name = "tsbSelectAllCheck"
        Me.tsbSelectAllCheck.Size = New System.Drawing.Size(36, 36)
        Me.tsbSelectAllCheck.Text = "Selecteaza tot"
        '
        'btnInchide
        '
        Me.btnInchide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInchide.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnInchide.Location = New System.Drawing.Point(1179, 12)
        Me.btnInchide.Name = "btnInchide"
        Me.btnInchide.Size = New System.Drawing.Size(97, 23)
        Me.btnInchide.TabIndex = 3
        Me.btnInchide.Text = "Inchide"
        Me.btnInchide.UseVisualStyleBackColor = True
        '
        'btnInlocuieste
        '
        Me.btnInlocuieste.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInlocuieste.Location = New System.Drawing.Point(1167, 16)
        Me.btnInlocuieste.Name = "btnInlocuieste"
        Me.btnInlocuieste.Size = New System.Drawing.Size(97, 62)
        Me.btnInlocuieste.TabIndex = 4
        Me.btnInlocuieste.Text = "Inlocuieste"
        Me.btnInlocuieste.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'cmbTipCautare
        '
        Me.cmbTipCautare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipCautare.FormattingEnabled = True
        Me.cmbTipCautare.Location = New System.Drawing.Point(6, 20)
        Me.cmbTipCautare.Name = "cmbTipCautare"
        Me.cmbTipCautare.Size = New System.Drawing.Size(187, 21)
        Me.cmbTipCautare.TabIndex = 5
        Me.cmbTipCautare.Tag = "Cautare Resurse Adaugare"
        '
        'cmbCriteriuCautare
        '
        Me.cmbCriteriuCautare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCriteriuCautare.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCriteriuCautare.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCriteriuCautare.Location = New System.Drawing.Point(199, 20)
        Me.cmbCriteriuCautare.Name = "cmbCriteriuCautare"
        Me.cmbCriteriuCautare.Size = New System.Drawing.Size(962, 21)
        Me.cmbCriteriuCautare.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnCautaInDeviz)
        Me.GroupBox1.Controls.Add(Me.cmbTipCautare)
        Me.GroupBox1.Controls.Add(Me.cmbCriteriuCautare)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1270, 54)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cautare articole ce vor fi inlocuite"
        '
        'btnCautaInDeviz
        '
        Me.btnCautaInDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCautaInDeviz.Location = New System.Drawing.Point(1167, 18)
        Me.btnCautaInDeviz.Name = "btnCautaInDeviz"
        Me.btnCautaInDeviz.Size = New System.Drawing.Size(97, 24)
        Me.btnCautaInDeviz.TabIndex = 7
        Me.btnCautaInDeviz.Text = "Cauta in devize"
        Me.btnCautaInDeviz.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.rtbArticolInlocuire)
        Me.GroupBox2.Controls.Add(Me.btnCautaArticol)
        Me.GroupBox2.Controls.Add(Me.btnInlocuieste)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1270, 84)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Articolele selectate vor fi inlocuite cu urmatorul articol:"
        '
        'rtbArticolInlocuire
        '
        Me.rtbArticolInlocuire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbArticolInlocuire.Location = New System.Drawing.Point(99, 16)
        Me.rtbArticolInlocuire.Name = "rtbArticolInlocuire"
        Me.rtbArticolInlocuire.ReadOnly = True
        Me.rtbArticolInlocuire.Size = New System.Drawing.Size(1062, 62)
        Me.rtbArticolInlocuire.TabIndex = 6
        Me.rtbArticolInlocuire.Text = ""
        '
        'btnCautaArticol
        '
        Me.btnCautaArticol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCautaArticol.Location = New System.Drawing.Point(6, 16)
        Me.btnCautaArticol.Name = "btnCautaArticol"
        Me.btnCautaArticol.Size = New System.Drawing.Size(87, 62)
        Me.btnCautaArticol.TabIndex = 5
        Me.btnCautaArticol.Text = "Cauta articol"
        Me.btnCautaArticol.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'chkInlocuiesteResurseleDinLista
        '
        Me.chkInlocuiesteResurseleDinLista.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInlocuiesteResurseleDinLista.AutoSize = True
        Me.chkInlocuiesteResurseleDinLista.Checked = True
        Me.chkInlocuiesteResurseleDinLista.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInlocuiesteResurseleDinLista.Location = New System.Drawing.Point(18, 16)
        Me.chkInlocuiesteResurseleDinLista.Name = "chkInlocuiesteResurseleDinLista"
        Me.chkInlocuiesteResurseleDinLista.Size = New System.Drawing.Size(277, 17)
        Me.chkInlocuiesteResurseleDinLista.TabIndex = 9
        Me.chkInlocuiesteResurseleDinLista.Text = "Inlocuieste resursele din lista de la articolele selectate"
        Me.chkInlocuiesteResurseleDinLista.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 75)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Size = New System.Drawing.Size(1294, 470)
        Me.SplitContainer2.SplitterDistance = 369
        Me.SplitContainer2.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1294, 75)
        Me.Panel1.TabIndex = 11
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnInchide)
        Me.Panel2.Controls.Add(Me.chkInlocuiesteResurseleDinLista)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 545)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1294, 47)
        Me.Panel2.TabIndex = 12
        '
        'frmInlocuireArticolInInvestitie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1294, 592)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmInlocuireArticolInInvestitie"
        Me.Text = "Inlocuire articole in investitie"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvArticole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._dsInlocuire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents treeInvestitii As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvArticole As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnInchide As System.Windows.Forms.Button
    Friend WithEvents btnInlocuieste As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmbTipCautare As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCriteriuCautare As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCautaArticol As System.Windows.Forms.Button
    Friend WithEvents btnCautaInDeviz As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents _dsInlocuire As GarneTo.Utilitare.dsDeviz
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsb___Expand As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Colapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbTreeDeselectare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSelectAllCheck As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnAfisare As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgc_SelectatInlocuire As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgc_Pozitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_Simbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_DenumireAlternativa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkInlocuiesteResurseleDinLista As System.Windows.Forms.CheckBox
    Friend WithEvents rtbArticolInlocuire As System.Windows.Forms.RichTextBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
