<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectieAvansata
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
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.trvObDev = New System.Windows.Forms.TreeView
        Me.ctmDevize = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiGrupeaza = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.dtgArticole = New System.Windows.Forms.DataGridView
        Me.dtgcPozitie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtgcidArticol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtgcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtgcTip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtgcSelectare = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dtgcMutat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmGrupeaza = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmsGrupeaza = New System.Windows.Forms.ToolStripMenuItem
        Me.trvActivitati = New System.Windows.Forms.TreeView
        Me.ctmstrvActivitati = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DegrupeazaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnAccepta = New System.Windows.Forms.Button
        Me.btnRenunta = New System.Windows.Forms.Button
        Me.dvwArticole = New System.Data.DataView
        Me.DsReorganizareActivitati1 = New GarneTo.PMDatasets.dsReorganizareActivitati
        Me.DetaliiInvObDevBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DetaliiInvObDevTableAdapter = New GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.DetaliiInvObDevTableAdapter
        Me.CorpDevizBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CorpDevizTableAdapter = New GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.corpDevizTableAdapter
        Me.trvEchipamente = New System.Windows.Forms.TreeView
        Me.EchipamenteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EchipamenteTableAdapter = New GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.EchipamenteTableAdapter
        Me.Label5 = New System.Windows.Forms.Label
        Me.ctmEchipamente = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAtaseaza = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ctmDevize.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dtgArticole, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmGrupeaza.SuspendLayout()
        Me.ctmstrvActivitati.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dvwArticole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsReorganizareActivitati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetaliiInvObDevBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CorpDevizBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EchipamenteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmEchipamente.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(854, 63)
        Me.Panel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(690, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Activitati"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(258, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(188, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Articole WinDoc pentru Grupare"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Obiecte - Devize WinDoc"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(854, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Reorganizare Activitati din WinDoc"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 63)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvEchipamente)
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvObDev)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(854, 539)
        Me.SplitContainer1.SplitterDistance = 212
        Me.SplitContainer1.TabIndex = 1
        '
        'trvObDev
        '
        Me.trvObDev.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.trvObDev.CheckBoxes = True
        Me.trvObDev.ContextMenuStrip = Me.ctmDevize
        Me.trvObDev.Dock = System.Windows.Forms.DockStyle.Top
        Me.trvObDev.Location = New System.Drawing.Point(0, 0)
        Me.trvObDev.Name = "trvObDev"
        Me.trvObDev.Size = New System.Drawing.Size(210, 284)
        Me.trvObDev.TabIndex = 0
        '
        'ctmDevize
        '
        Me.ctmDevize.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiGrupeaza})
        Me.ctmDevize.Name = "ctmGrupeaza"
        Me.ctmDevize.Size = New System.Drawing.Size(132, 26)
        '
        'tsmiGrupeaza
        '
        Me.tsmiGrupeaza.Name = "tsmiGrupeaza"
        Me.tsmiGrupeaza.Size = New System.Drawing.Size(131, 22)
        Me.tsmiGrupeaza.Text = "Grupeaza"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dtgArticole)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.trvActivitati)
        Me.SplitContainer2.Size = New System.Drawing.Size(636, 537)
        Me.SplitContainer2.SplitterDistance = 413
        Me.SplitContainer2.TabIndex = 0
        '
        'dtgArticole
        '
        Me.dtgArticole.AllowUserToAddRows = False
        Me.dtgArticole.AllowUserToDeleteRows = False
        Me.dtgArticole.AllowUserToOrderColumns = True
        Me.dtgArticole.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgArticole.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgArticole.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle50
        Me.dtgArticole.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgArticole.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtgcPozitie, Me.dtgcidArticol, Me.dtgcDenumire, Me.dtgcTip, Me.dtgcSelectare, Me.dtgcMutat})
        Me.dtgArticole.ContextMenuStrip = Me.ctmGrupeaza
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgArticole.DefaultCellStyle = DataGridViewCellStyle51
        Me.dtgArticole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgArticole.GridColor = System.Drawing.Color.Silver
        Me.dtgArticole.Location = New System.Drawing.Point(0, 0)
        Me.dtgArticole.MultiSelect = False
        Me.dtgArticole.Name = "dtgArticole"
        Me.dtgArticole.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgArticole.RowHeadersDefaultCellStyle = DataGridViewCellStyle52
        Me.dtgArticole.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgArticole.Size = New System.Drawing.Size(413, 537)
        Me.dtgArticole.TabIndex = 0
        '
        'dtgcPozitie
        '
        Me.dtgcPozitie.HeaderText = "Pozitie"
        Me.dtgcPozitie.Name = "dtgcPozitie"
        Me.dtgcPozitie.ReadOnly = True
        Me.dtgcPozitie.Width = 50
        '
        'dtgcidArticol
        '
        Me.dtgcidArticol.HeaderText = "idArticol"
        Me.dtgcidArticol.Name = "dtgcidArticol"
        Me.dtgcidArticol.ReadOnly = True
        Me.dtgcidArticol.Visible = False
        '
        'dtgcDenumire
        '
        Me.dtgcDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dtgcDenumire.HeaderText = "Denumire Articol"
        Me.dtgcDenumire.Name = "dtgcDenumire"
        Me.dtgcDenumire.ReadOnly = True
        '
        'dtgcTip
        '
        Me.dtgcTip.HeaderText = "tip"
        Me.dtgcTip.Name = "dtgcTip"
        Me.dtgcTip.ReadOnly = True
        Me.dtgcTip.Width = 50
        '
        'dtgcSelectare
        '
        Me.dtgcSelectare.FillWeight = 20.0!
        Me.dtgcSelectare.HeaderText = "Select"
        Me.dtgcSelectare.Name = "dtgcSelectare"
        Me.dtgcSelectare.ReadOnly = True
        Me.dtgcSelectare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgcSelectare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dtgcSelectare.Width = 50
        '
        'dtgcMutat
        '
        Me.dtgcMutat.FillWeight = 50.0!
        Me.dtgcMutat.HeaderText = "Mutat"
        Me.dtgcMutat.Name = "dtgcMutat"
        Me.dtgcMutat.ReadOnly = True
        Me.dtgcMutat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgcMutat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dtgcMutat.Width = 50
        '
        'ctmGrupeaza
        '
        Me.ctmGrupeaza.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmsGrupeaza})
        Me.ctmGrupeaza.Name = "ctmGrupeaza"
        Me.ctmGrupeaza.Size = New System.Drawing.Size(132, 26)
        '
        'ctmsGrupeaza
        '
        Me.ctmsGrupeaza.Name = "ctmsGrupeaza"
        Me.ctmsGrupeaza.Size = New System.Drawing.Size(131, 22)
        Me.ctmsGrupeaza.Text = "Grupeaza"
        '
        'trvActivitati
        '
        Me.trvActivitati.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.trvActivitati.ContextMenuStrip = Me.ctmstrvActivitati
        Me.trvActivitati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvActivitati.Location = New System.Drawing.Point(0, 0)
        Me.trvActivitati.Name = "trvActivitati"
        Me.trvActivitati.Size = New System.Drawing.Size(219, 537)
        Me.trvActivitati.TabIndex = 1
        '
        'ctmstrvActivitati
        '
        Me.ctmstrvActivitati.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DegrupeazaToolStripMenuItem})
        Me.ctmstrvActivitati.Name = "ctmstrvActivitati"
        Me.ctmstrvActivitati.Size = New System.Drawing.Size(144, 26)
        '
        'DegrupeazaToolStripMenuItem
        '
        Me.DegrupeazaToolStripMenuItem.Name = "DegrupeazaToolStripMenuItem"
        Me.DegrupeazaToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DegrupeazaToolStripMenuItem.Text = "Degrupeaza"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnAccepta)
        Me.Panel2.Controls.Add(Me.btnRenunta)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 602)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(854, 38)
        Me.Panel2.TabIndex = 2
        '
        'btnAccepta
        '
        Me.btnAccepta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAccepta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccepta.Location = New System.Drawing.Point(567, 5)
        Me.btnAccepta.Name = "btnAccepta"
        Me.btnAccepta.Size = New System.Drawing.Size(138, 23)
        Me.btnAccepta.TabIndex = 1
        Me.btnAccepta.Text = "Accepta"
        Me.btnAccepta.UseVisualStyleBackColor = True
        '
        'btnRenunta
        '
        Me.btnRenunta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRenunta.Location = New System.Drawing.Point(711, 5)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(138, 23)
        Me.btnRenunta.TabIndex = 0
        Me.btnRenunta.Text = "Renunta"
        Me.btnRenunta.UseVisualStyleBackColor = True
        '
        'DsReorganizareActivitati1
        '
        Me.DsReorganizareActivitati1.DataSetName = "dsReorganizareActivitati"
        Me.DsReorganizareActivitati1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DetaliiInvObDevBindingSource
        '
        Me.DetaliiInvObDevBindingSource.DataMember = "DetaliiInvObDev"
        Me.DetaliiInvObDevBindingSource.DataSource = Me.DsReorganizareActivitati1
        '
        'DetaliiInvObDevTableAdapter
        '
        Me.DetaliiInvObDevTableAdapter.ClearBeforeFill = True
        '
        'CorpDevizBindingSource
        '
        Me.CorpDevizBindingSource.DataMember = "corpDeviz"
        Me.CorpDevizBindingSource.DataSource = Me.DsReorganizareActivitati1
        '
        'CorpDevizTableAdapter
        '
        Me.CorpDevizTableAdapter.ClearBeforeFill = True
        '
        'trvEchipamente
        '
        Me.trvEchipamente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvEchipamente.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.trvEchipamente.CheckBoxes = True
        Me.trvEchipamente.ContextMenuStrip = Me.ctmEchipamente
        Me.trvEchipamente.Location = New System.Drawing.Point(0, 314)
        Me.trvEchipamente.Name = "trvEchipamente"
        Me.trvEchipamente.Size = New System.Drawing.Size(210, 224)
        Me.trvEchipamente.TabIndex = 1
        '
        'EchipamenteBindingSource
        '
        Me.EchipamenteBindingSource.DataMember = "Echipamente"
        Me.EchipamenteBindingSource.DataSource = Me.DsReorganizareActivitati1
        '
        'EchipamenteTableAdapter
        '
        Me.EchipamenteTableAdapter.ClearBeforeFill = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 298)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Echipamente"
        '
        'ctmEchipamente
        '
        Me.ctmEchipamente.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAtaseaza})
        Me.ctmEchipamente.Name = "ctmGrupeaza"
        Me.ctmEchipamente.Size = New System.Drawing.Size(236, 26)
        '
        'tsmiAtaseaza
        '
        Me.tsmiAtaseaza.Name = "tsmiAtaseaza"
        Me.tsmiAtaseaza.Size = New System.Drawing.Size(235, 22)
        Me.tsmiAtaseaza.Text = "Ataseaza la activitatea curenta"
        '
        'frmSelectieAvansata
        '
        Me.AcceptButton = Me.btnAccepta
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(854, 640)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmSelectieAvansata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selectie Avansata a Activitatilor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ctmDevize.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dtgArticole, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmGrupeaza.ResumeLayout(False)
        Me.ctmstrvActivitati.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.dvwArticole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsReorganizareActivitati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetaliiInvObDevBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CorpDevizBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EchipamenteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmEchipamente.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents trvObDev As System.Windows.Forms.TreeView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents dtgArticole As System.Windows.Forms.DataGridView
    Friend WithEvents trvActivitati As System.Windows.Forms.TreeView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAccepta As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button
    Friend WithEvents ctmGrupeaza As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctmsGrupeaza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dvwArticole As System.Data.DataView
    Friend WithEvents DsReorganizareActivitati1 As GarneTo.PMDatasets.dsReorganizareActivitati
    Friend WithEvents DetaliiInvObDevBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DetaliiInvObDevTableAdapter As GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.DetaliiInvObDevTableAdapter
    Friend WithEvents CorpDevizBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CorpDevizTableAdapter As GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.corpDevizTableAdapter
    Friend WithEvents ctmstrvActivitati As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DegrupeazaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmDevize As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiGrupeaza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dtgcPozitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtgcidArticol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtgcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtgcTip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtgcSelectare As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dtgcMutat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents trvEchipamente As System.Windows.Forms.TreeView
    Friend WithEvents EchipamenteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EchipamenteTableAdapter As GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.EchipamenteTableAdapter
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ctmEchipamente As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAtaseaza As System.Windows.Forms.ToolStripMenuItem
End Class
