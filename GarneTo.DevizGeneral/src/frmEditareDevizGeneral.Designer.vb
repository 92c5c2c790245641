<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditareDevizGeneral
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditareDevizGeneral))
        Me.tsmiAtaseazaDevize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDezataseazaDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtaseazaEchipamenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DezataseazaListaDeEchipamenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreiaSablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParametriSablonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.pnlColoane = New System.Windows.Forms.Panel()
        Me.splContProprietati = New System.Windows.Forms.SplitContainer()
        Me.dgvProprietati = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgvSumareDG = New GarneTo.Utilitare.DataGridViewExport()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmsCapTabel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tscmbAfisare = New System.Windows.Forms.ToolStripComboBox()
        Me.tsseparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsseparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalveazaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAfiseazaSumare = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsCampuri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditeazaFormulaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.tsEditareDevizGeneral = New System.Windows.Forms.ToolStrip()
        Me.tsbtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalvare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripButton()
        Me.pnlColoane.SuspendLayout()
        Me.splContProprietati.Panel1.SuspendLayout()
        Me.splContProprietati.Panel2.SuspendLayout()
        Me.splContProprietati.SuspendLayout()
        CType(Me.dgvProprietati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSumareDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCapTabel.SuspendLayout()
        Me.cmsCampuri.SuspendLayout()
        Me.tsEditareDevizGeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsmiAtaseazaDevize
        '
        Me.tsmiAtaseazaDevize.Name = "tsmiAtaseazaDevize"
        Me.tsmiAtaseazaDevize.Size = New System.Drawing.Size(238, 22)
        Me.tsmiAtaseazaDevize.Text = "Ataseaza devize"
        '
        'tsmiDezataseazaDeviz
        '
        Me.tsmiDezataseazaDeviz.Name = "tsmiDezataseazaDeviz"
        Me.tsmiDezataseazaDeviz.Size = New System.Drawing.Size(238, 22)
        Me.tsmiDezataseazaDeviz.Text = "Detaseaza deviz"
        '
        'AtaseazaEchipamenteToolStripMenuItem
        '
        Me.AtaseazaEchipamenteToolStripMenuItem.Name = "AtaseazaEchipamenteToolStripMenuItem"
        Me.AtaseazaEchipamenteToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.AtaseazaEchipamenteToolStripMenuItem.Text = "Ataseaza lista de echipamente"
        '
        'DezataseazaListaDeEchipamenteToolStripMenuItem
        '
        Me.DezataseazaListaDeEchipamenteToolStripMenuItem.Name = "DezataseazaListaDeEchipamenteToolStripMenuItem"
        Me.DezataseazaListaDeEchipamenteToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.DezataseazaListaDeEchipamenteToolStripMenuItem.Text = "Detaseaza lista de echipamente"
        '
        'tsmiPreiaSablon
        '
        Me.tsmiPreiaSablon.Name = "tsmiPreiaSablon"
        Me.tsmiPreiaSablon.Size = New System.Drawing.Size(238, 22)
        Me.tsmiPreiaSablon.Text = "Preia sablon"
        '
        'ParametriSablonToolStripMenuItem
        '
        Me.ParametriSablonToolStripMenuItem.Name = "ParametriSablonToolStripMenuItem"
        Me.ParametriSablonToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ParametriSablonToolStripMenuItem.Text = "Modifica valori parametri"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(235, 6)
        '
        'pnlColoane
        '
        Me.pnlColoane.AutoScroll = True
        Me.pnlColoane.Controls.Add(Me.splContProprietati)
        Me.pnlColoane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlColoane.Location = New System.Drawing.Point(0, 66)
        Me.pnlColoane.Name = "pnlColoane"
        Me.pnlColoane.Size = New System.Drawing.Size(1076, 672)
        Me.pnlColoane.TabIndex = 7
        '
        'splContProprietati
        '
        Me.splContProprietati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splContProprietati.Location = New System.Drawing.Point(0, 0)
        Me.splContProprietati.Name = "splContProprietati"
        Me.splContProprietati.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splContProprietati.Panel1
        '
        Me.splContProprietati.Panel1.Controls.Add(Me.dgvProprietati)
        '
        'splContProprietati.Panel2
        '
        Me.splContProprietati.Panel2.AutoScroll = True
        Me.splContProprietati.Panel2.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.splContProprietati.Panel2.Controls.Add(Me.dgvSumareDG)
        Me.splContProprietati.Size = New System.Drawing.Size(1076, 672)
        Me.splContProprietati.SplitterDistance = 610
        Me.splContProprietati.TabIndex = 1
        '
        'dgvProprietati
        '
        Me.dgvProprietati.AfiseazaButonExport = True
        Me.dgvProprietati.AfiseazaButonExportPermanent = False
        Me.dgvProprietati.AllowUserToAddRows = False
        Me.dgvProprietati.AllowUserToDeleteRows = False
        Me.dgvProprietati.AllowUserToResizeRows = False
        Me.dgvProprietati.AutoGerenareColoane = False
        Me.dgvProprietati.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvProprietati.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvProprietati.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvProprietati.ColumnHeadersHeight = 24
        Me.dgvProprietati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProprietati.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvProprietati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvProprietati.Location = New System.Drawing.Point(0, 0)
        Me.dgvProprietati.Name = "dgvProprietati"
        Me.dgvProprietati.PermiteEditareaMultipla = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvProprietati.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvProprietati.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgvProprietati.Size = New System.Drawing.Size(1076, 610)
        Me.dgvProprietati.TabIndex = 0
        '
        'dgvSumareDG
        '
        Me.dgvSumareDG.AfiseazaButonExport = True
        Me.dgvSumareDG.AfiseazaButonExportPermanent = False
        Me.dgvSumareDG.AllowUserToAddRows = False
        Me.dgvSumareDG.AllowUserToDeleteRows = False
        Me.dgvSumareDG.AllowUserToResizeRows = False
        Me.dgvSumareDG.AutoGerenareColoane = False
        Me.dgvSumareDG.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvSumareDG.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSumareDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSumareDG.ColumnHeadersHeight = 24
        Me.dgvSumareDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSumareDG.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSumareDG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSumareDG.Location = New System.Drawing.Point(0, 0)
        Me.dgvSumareDG.Name = "dgvSumareDG"
        Me.dgvSumareDG.PermiteEditareaMultipla = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSumareDG.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSumareDG.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgvSumareDG.Size = New System.Drawing.Size(1076, 58)
        Me.dgvSumareDG.TabIndex = 1
        '
        'cmsCapTabel
        '
        Me.cmsCapTabel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscmbAfisare, Me.tsseparator1, Me.tsseparator2, Me.SalveazaToolStripMenuItem, Me.tsmiAfiseazaSumare})
        Me.cmsCapTabel.Name = "cmsCapTabel"
        Me.cmsCapTabel.Size = New System.Drawing.Size(182, 87)
        '
        'tscmbAfisare
        '
        Me.tscmbAfisare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbAfisare.Items.AddRange(New Object() {"Formule", "Valori"})
        Me.tscmbAfisare.Name = "tscmbAfisare"
        Me.tscmbAfisare.Size = New System.Drawing.Size(121, 23)
        '
        'tsseparator1
        '
        Me.tsseparator1.Name = "tsseparator1"
        Me.tsseparator1.Size = New System.Drawing.Size(178, 6)
        '
        'tsseparator2
        '
        Me.tsseparator2.Name = "tsseparator2"
        Me.tsseparator2.Size = New System.Drawing.Size(178, 6)
        '
        'SalveazaToolStripMenuItem
        '
        Me.SalveazaToolStripMenuItem.Name = "SalveazaToolStripMenuItem"
        Me.SalveazaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SalveazaToolStripMenuItem.Text = "Salveaza"
        '
        'tsmiAfiseazaSumare
        '
        Me.tsmiAfiseazaSumare.CheckOnClick = True
        Me.tsmiAfiseazaSumare.Name = "tsmiAfiseazaSumare"
        Me.tsmiAfiseazaSumare.Size = New System.Drawing.Size(181, 22)
        Me.tsmiAfiseazaSumare.Text = "Afiseaza sumare"
        Me.tsmiAfiseazaSumare.Visible = False
        '
        'cmsCampuri
        '
        Me.cmsCampuri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAtaseazaDevize, Me.tsmiDezataseazaDeviz, Me.AtaseazaEchipamenteToolStripMenuItem, Me.DezataseazaListaDeEchipamenteToolStripMenuItem, Me.tsmiPreiaSablon, Me.ParametriSablonToolStripMenuItem, Me.ToolStripMenuItem2, Me.EditeazaFormulaToolStripMenuItem})
        Me.cmsCampuri.Name = "cmsCampuri"
        Me.cmsCampuri.Size = New System.Drawing.Size(239, 164)
        '
        'EditeazaFormulaToolStripMenuItem
        '
        Me.EditeazaFormulaToolStripMenuItem.Name = "EditeazaFormulaToolStripMenuItem"
        Me.EditeazaFormulaToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.EditeazaFormulaToolStripMenuItem.Text = "Editeaza formula"
        '
        'lblTitlu
        '
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 25)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(1076, 41)
        Me.lblTitlu.TabIndex = 8
        Me.lblTitlu.Text = "Titlu"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tsEditareDevizGeneral
        '
        Me.tsEditareDevizGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnRefresh, Me.tsbtnSalvare, Me.tsbtnIesire})
        Me.tsEditareDevizGeneral.Location = New System.Drawing.Point(0, 0)
        Me.tsEditareDevizGeneral.Name = "tsEditareDevizGeneral"
        Me.tsEditareDevizGeneral.Size = New System.Drawing.Size(1076, 25)
        Me.tsEditareDevizGeneral.TabIndex = 2
        Me.tsEditareDevizGeneral.Text = "ToolStrip1"
        '
        'tsbtnRefresh
        '
        Me.tsbtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnRefresh.Image = My.Resources.Resources.Vizualizare_Calculare_Refresh
        Me.tsbtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRefresh.Name = "tsbtnRefresh"
        Me.tsbtnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnRefresh.Text = "Recalculare"
        '
        'tsbtnSalvare
        '
        Me.tsbtnSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsbtnSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvare.Name = "tsbtnSalvare"
        Me.tsbtnSalvare.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnSalvare.Text = "Salvare"
        '
        'tsbtnIesire
        '
        Me.tsbtnIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnIesire.Image = CType(resources.GetObject("tsbtnIesire.Image"), System.Drawing.Image)
        Me.tsbtnIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnIesire.Text = "Iesire"
        '
        'frmEditareDevizGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1076, 738)
        Me.Controls.Add(Me.pnlColoane)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.tsEditareDevizGeneral)
        Me.Name = "frmEditareDevizGeneral"
        Me.Text = "Editare Deviz General"
        Me.pnlColoane.ResumeLayout(False)
        Me.splContProprietati.Panel1.ResumeLayout(False)
        Me.splContProprietati.Panel2.ResumeLayout(False)
        Me.splContProprietati.ResumeLayout(False)
        CType(Me.dgvProprietati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSumareDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCapTabel.ResumeLayout(False)
        Me.cmsCampuri.ResumeLayout(False)
        Me.tsEditareDevizGeneral.ResumeLayout(False)
        Me.tsEditareDevizGeneral.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlColoane As System.Windows.Forms.Panel
    Friend WithEvents tsmiAtaseazaDevize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreiaSablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDezataseazaDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents dgvProprietati As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents splContProprietati As System.Windows.Forms.SplitContainer
    Friend WithEvents cmsCapTabel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsseparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsseparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalveazaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCampuri As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditeazaFormulaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tscmbAfisare As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsmiAfiseazaSumare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParametriSablonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AtaseazaEchipamenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DezataseazaListaDeEchipamenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvSumareDG As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents tsbtnSalvare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnRefresh As System.Windows.Forms.ToolStripButton
    Public WithEvents tsEditareDevizGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnIesire As System.Windows.Forms.ToolStripButton
End Class
