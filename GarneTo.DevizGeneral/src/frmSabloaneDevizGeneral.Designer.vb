<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSabloaneDevizGeneral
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSabloaneDevizGeneral))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsmiAdaugaCapitol = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergeCapitol = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificaCapitol = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ParametriSablonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DsStructuraDevizGeneral = New GarneTo.DevizGeneral.dsStructuraDevizGeneral()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmsTreeSabloane = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareColectie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificareColectie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergereColectie = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAdaugaSablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificaSablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergeSablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCloneazaSablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.trvSabloane = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.tsEditareSablonDG = New System.Windows.Forms.ToolStrip()
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripButton()
        Me.dgvValoriCampuri = New GarneTo.Utilitare.DataGridViewExport()
        Me.cmsCampuri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCampNou = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificareCamp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergereCamp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiEditareValoare = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsCapTabel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAfiseazaDenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAfiseazaSimbol = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTitlu = New System.Windows.Forms.Label()
        CType(Me.DsStructuraDevizGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTreeSabloane.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.tsEditareSablonDG.SuspendLayout()
        CType(Me.dgvValoriCampuri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCampuri.SuspendLayout()
        Me.cmsCapTabel.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsmiAdaugaCapitol
        '
        Me.tsmiAdaugaCapitol.Name = "tsmiAdaugaCapitol"
        Me.tsmiAdaugaCapitol.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmiAdaugaCapitol.Size = New System.Drawing.Size(226, 22)
        Me.tsmiAdaugaCapitol.Text = "Adauga capitol"
        '
        'tsmiStergeCapitol
        '
        Me.tsmiStergeCapitol.Name = "tsmiStergeCapitol"
        Me.tsmiStergeCapitol.Size = New System.Drawing.Size(226, 22)
        Me.tsmiStergeCapitol.Text = "Sterge capitol"
        '
        'tsmiModificaCapitol
        '
        Me.tsmiModificaCapitol.Name = "tsmiModificaCapitol"
        Me.tsmiModificaCapitol.Size = New System.Drawing.Size(226, 22)
        Me.tsmiModificaCapitol.Text = "Redenumire"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(223, 6)
        '
        'ParametriSablonToolStripMenuItem
        '
        Me.ParametriSablonToolStripMenuItem.Name = "ParametriSablonToolStripMenuItem"
        Me.ParametriSablonToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ParametriSablonToolStripMenuItem.Text = "Parametri sablon"
        '
        'DsStructuraDevizGeneral
        '
        Me.DsStructuraDevizGeneral.DataSetName = "dsStructuraDevizGeneral"
        Me.DsStructuraDevizGeneral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'cmsTreeSabloane
        '
        Me.cmsTreeSabloane.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareColectie, Me.tsmiModificareColectie, Me.tsmiStergereColectie, Me.ToolStripSeparator1, Me.tsmiAdaugaSablon, Me.tsmiModificaSablon, Me.tsmiStergeSablon, Me.tsmiCloneazaSablon})
        Me.cmsTreeSabloane.Name = "cmsListaSabloane"
        Me.cmsTreeSabloane.Size = New System.Drawing.Size(176, 164)
        '
        'tsmiAdaugareColectie
        '
        Me.tsmiAdaugareColectie.Name = "tsmiAdaugareColectie"
        Me.tsmiAdaugareColectie.Size = New System.Drawing.Size(175, 22)
        Me.tsmiAdaugareColectie.Text = "Adaugare colectie"
        '
        'tsmiModificareColectie
        '
        Me.tsmiModificareColectie.Name = "tsmiModificareColectie"
        Me.tsmiModificareColectie.Size = New System.Drawing.Size(175, 22)
        Me.tsmiModificareColectie.Text = "Modificare colectie"
        '
        'tsmiStergereColectie
        '
        Me.tsmiStergereColectie.Name = "tsmiStergereColectie"
        Me.tsmiStergereColectie.Size = New System.Drawing.Size(175, 22)
        Me.tsmiStergereColectie.Text = "Stergere colectie"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(172, 6)
        '
        'tsmiAdaugaSablon
        '
        Me.tsmiAdaugaSablon.Name = "tsmiAdaugaSablon"
        Me.tsmiAdaugaSablon.Size = New System.Drawing.Size(175, 22)
        Me.tsmiAdaugaSablon.Text = "Adauga sablon"
        '
        'tsmiModificaSablon
        '
        Me.tsmiModificaSablon.Name = "tsmiModificaSablon"
        Me.tsmiModificaSablon.Size = New System.Drawing.Size(175, 22)
        Me.tsmiModificaSablon.Text = "Modifica sablon"
        '
        'tsmiStergeSablon
        '
        Me.tsmiStergeSablon.Name = "tsmiStergeSablon"
        Me.tsmiStergeSablon.Size = New System.Drawing.Size(175, 22)
        Me.tsmiStergeSablon.Text = "Sterge sablon"
        '
        'tsmiCloneazaSablon
        '
        Me.tsmiCloneazaSablon.Name = "tsmiCloneazaSablon"
        Me.tsmiCloneazaSablon.Size = New System.Drawing.Size(175, 22)
        Me.tsmiCloneazaSablon.Text = "Cloneaza sablon"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.trvSabloane)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(292, 100)
        Me.Panel1.TabIndex = 5
        '
        'trvSabloane
        '
        Me.trvSabloane.AfiseazaPozitieConcatenat = False
        Me.trvSabloane.AfiseazaPozitieInParinte = False
        Me.trvSabloane.AfiseazaSimbol = False
        Me.trvSabloane.AfiseazaWBS = False
        Me.trvSabloane.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trvSabloane.AutoCheckFii = False
        Me.trvSabloane.BackColor = System.Drawing.SystemColors.Control
        Me.trvSabloane.codParinteTop = CType(0, Long)
        Me.trvSabloane.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvSabloane.ImageIndex = 0
        Me.trvSabloane.IncarcareTreeComplet = True
        Me.trvSabloane.Indent = 20
        Me.trvSabloane.ItemHeight = 25
        Me.trvSabloane.Location = New System.Drawing.Point(12, 35)
        Me.trvSabloane.Name = "trvSabloane"
        Me.trvSabloane.NiveluriAscunse = ""
        Me.trvSabloane.OrdonareNoduriInParinte = "Denumire"
        Me.trvSabloane.PierdeSelectiaLaClick = False
        Me.trvSabloane.SelectedDataSourceNode = Nothing
        Me.trvSabloane.SelectedImageIndex = 0
        Me.trvSabloane.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvSabloane.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvSabloane.SelectedNodeKeepsNodeIcon = False
        Me.trvSabloane.SelectNodeAfterEdit = True
        Me.trvSabloane.SelectNodeOnMouseDown = False
        Me.trvSabloane.Size = New System.Drawing.Size(270, 24)
        Me.trvSabloane.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(25, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Sabloane"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Panel1Collapsed = True
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dgvValoriCampuri)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblTitlu)
        Me.SplitContainer2.Panel2.Controls.Add(Me.tsEditareSablonDG)
        Me.SplitContainer2.Size = New System.Drawing.Size(1112, 740)
        Me.SplitContainer2.SplitterDistance = 292
        Me.SplitContainer2.TabIndex = 6
        '
        'tsEditareSablonDG
        '
        Me.tsEditareSablonDG.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnIesire})
        Me.tsEditareSablonDG.Location = New System.Drawing.Point(0, 0)
        Me.tsEditareSablonDG.Name = "tsEditareSablonDG"
        Me.tsEditareSablonDG.Size = New System.Drawing.Size(1112, 25)
        Me.tsEditareSablonDG.TabIndex = 9
        Me.tsEditareSablonDG.Text = "ToolStrip1"
        '
        'tsbtnIesire
        '
        Me.tsbtnIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnIesire.Image = My.Resources.Resources.General_Iesire
        Me.tsbtnIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnIesire.Text = "Iesire"
        '
        'dgvValoriCampuri
        '
        Me.dgvValoriCampuri.AllowUserToAddRows = False
        Me.dgvValoriCampuri.AllowUserToDeleteRows = False
        Me.dgvValoriCampuri.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvValoriCampuri.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvValoriCampuri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvValoriCampuri.ContextMenuStrip = Me.cmsCampuri
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvValoriCampuri.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvValoriCampuri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvValoriCampuri.Location = New System.Drawing.Point(0, 49)
        Me.dgvValoriCampuri.Name = "dgvValoriCampuri"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvValoriCampuri.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvValoriCampuri.Size = New System.Drawing.Size(1112, 691)
        Me.dgvValoriCampuri.TabIndex = 8
        '
        'cmsCampuri
        '
        Me.cmsCampuri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugaCapitol, Me.tsmiStergeCapitol, Me.tsmiModificaCapitol, Me.ToolStripMenuItem2, Me.ParametriSablonToolStripMenuItem, Me.tsmiCampNou, Me.tsmiModificareCamp, Me.tsmiStergereCamp, Me.ToolStripMenuItem1, Me.tsmiEditareValoare})
        Me.cmsCampuri.Name = "cmsCampuri"
        Me.cmsCampuri.Size = New System.Drawing.Size(227, 192)
        '
        'tsmiCampNou
        '
        Me.tsmiCampNou.Name = "tsmiCampNou"
        Me.tsmiCampNou.Size = New System.Drawing.Size(226, 22)
        Me.tsmiCampNou.Text = "Adaugare coloana"
        '
        'tsmiModificareCamp
        '
        Me.tsmiModificareCamp.Name = "tsmiModificareCamp"
        Me.tsmiModificareCamp.Size = New System.Drawing.Size(226, 22)
        Me.tsmiModificareCamp.Text = "Modificare coloana"
        '
        'tsmiStergereCamp
        '
        Me.tsmiStergereCamp.Name = "tsmiStergereCamp"
        Me.tsmiStergereCamp.Size = New System.Drawing.Size(226, 22)
        Me.tsmiStergereCamp.Text = "Stergere coloana"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(223, 6)
        '
        'tsmiEditareValoare
        '
        Me.tsmiEditareValoare.Name = "tsmiEditareValoare"
        Me.tsmiEditareValoare.Size = New System.Drawing.Size(226, 22)
        Me.tsmiEditareValoare.Text = "Adaugare valoare predefinita"
        '
        'cmsCapTabel
        '
        Me.cmsCapTabel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfiseazaDenumire, Me.tsmiAfiseazaSimbol})
        Me.cmsCapTabel.Name = "cmsCapTabel"
        Me.cmsCapTabel.Size = New System.Drawing.Size(172, 48)
        '
        'tsmiAfiseazaDenumire
        '
        Me.tsmiAfiseazaDenumire.CheckOnClick = True
        Me.tsmiAfiseazaDenumire.Name = "tsmiAfiseazaDenumire"
        Me.tsmiAfiseazaDenumire.Size = New System.Drawing.Size(171, 22)
        Me.tsmiAfiseazaDenumire.Text = "Afiseaza denumire"
        '
        'tsmiAfiseazaSimbol
        '
        Me.tsmiAfiseazaSimbol.CheckOnClick = True
        Me.tsmiAfiseazaSimbol.Name = "tsmiAfiseazaSimbol"
        Me.tsmiAfiseazaSimbol.Size = New System.Drawing.Size(171, 22)
        Me.tsmiAfiseazaSimbol.Text = "Afiseaza simbol"
        '
        'lblTitlu
        '
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(1112, 49)
        Me.lblTitlu.TabIndex = 10
        Me.lblTitlu.Text = "lblTitlu"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSabloaneDevizGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1112, 740)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "frmSabloaneDevizGeneral"
        Me.Text = "Sabloane Deviz General"
        CType(Me.DsStructuraDevizGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTreeSabloane.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.tsEditareSablonDG.ResumeLayout(False)
        Me.tsEditareSablonDG.PerformLayout()
        CType(Me.dgvValoriCampuri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCampuri.ResumeLayout(False)
        Me.cmsCapTabel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsStructuraDevizGeneral As dsStructuraDevizGeneral
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tsmiStergeCapitol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTreeSabloane As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugaSablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStergeSablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCloneazaSablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tsmiAdaugaCapitol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiModificaCapitol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trvSabloane As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents tsmiModificaSablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmsCampuri As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCampNou As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiModificareCamp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStergereCamp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvValoriCampuri As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cmsCapTabel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAfiseazaDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAfiseazaSimbol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareColectie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiModificareColectie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStergereColectie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiEditareValoare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ParametriSablonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsEditareSablonDG As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnIesire As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
End Class
