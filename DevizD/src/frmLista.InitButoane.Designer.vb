Imports System.ComponentModel

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale


Partial Class frmLista
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLista))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsbPreturiFavoriteResursa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualFavoriteResursa, Me.tsmiPretMaximFavoriteResursa, Me.tsmiPretMediuFavoriteResursa, Me.tsmiPretMinimFavoriteResursa})
        Me.tsbPreturiFavoriteResursa.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsbPreturiFavoriteResursa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreturiFavoriteResursa.Name = "tsbPreturiFavoriteResursa"
        Me.tsbPreturiFavoriteResursa.Size = New System.Drawing.Size(42, 36)
        Me.tsbPreturiFavoriteResursa.Text = "Oferte reprezentative"
        Me.tsbPreturiFavoriteResursa.ToolTipText = "Oferte reprezentative"
        '
        'tsmiPretActualFavoriteResursa
        '
        Me.tsmiPretActualFavoriteResursa.Name = "tsmiPretActualFavoriteResursa"
        Me.tsmiPretActualFavoriteResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretActualFavoriteResursa.Text = "Actual"
        '
        'tsmiPretMaximFavoriteResursa
        '
        Me.tsmiPretMaximFavoriteResursa.Name = "tsmiPretMaximFavoriteResursa"
        Me.tsmiPretMaximFavoriteResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMaximFavoriteResursa.Text = "Maxim"
        '
        'tsmiPretMediuFavoriteResursa
        '
        Me.tsmiPretMediuFavoriteResursa.Name = "tsmiPretMediuFavoriteResursa"
        Me.tsmiPretMediuFavoriteResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMediuFavoriteResursa.Text = "Mediu"
        '
        'tsmiPretMinimFavoriteResursa
        '
        Me.tsmiPretMinimFavoriteResursa.Name = "tsmiPretMinimFavoriteResursa"
        Me.tsmiPretMinimFavoriteResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMinimFavoriteResursa.Text = "Minim"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.AutoSize = False
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnResursaBeneficiar
        '
        Me.tsbtnResursaBeneficiar.AutoSize = False
        Me.tsbtnResursaBeneficiar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnResursaBeneficiar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnResursaBeneficiarComplet, Me.tsbtnResursaBeneficiarPartial, Me.tsmiEliminaMaterialBeneficiarArticoleSterse})
        Me.tsbtnResursaBeneficiar.Image = My.Resources.Resources.BazaPret_Setare_MaterialBeneficiar
        Me.tsbtnResursaBeneficiar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnResursaBeneficiar.Name = "tsbtnResursaBeneficiar"
        Me.tsbtnResursaBeneficiar.Size = New System.Drawing.Size(42, 36)
        Me.tsbtnResursaBeneficiar.Text = "Resursa Beneficiar"
        Me.tsbtnResursaBeneficiar.ToolTipText = "Material aprovizionat integral de beneficiar"
        '
        'tsbtnResursaBeneficiarComplet
        '
        Me.tsbtnResursaBeneficiarComplet.Name = "tsbtnResursaBeneficiarComplet"
        Me.tsbtnResursaBeneficiarComplet.Size = New System.Drawing.Size(289, 22)
        Me.tsbtnResursaBeneficiarComplet.Text = "Complet"
        '
        'tsbtnResursaBeneficiarPartial
        '
        Me.tsbtnResursaBeneficiarPartial.Name = "tsbtnResursaBeneficiarPartial"
        Me.tsbtnResursaBeneficiarPartial.Size = New System.Drawing.Size(289, 22)
        Me.tsbtnResursaBeneficiarPartial.Text = "Partial"
        Me.tsbtnResursaBeneficiarPartial.Visible = False
        '
        'tsmiEliminaMaterialBeneficiarArticoleSterse
        '
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse.Name = "tsmiEliminaMaterialBeneficiarArticoleSterse"
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse.Size = New System.Drawing.Size(289, 22)
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse.Text = "Elimina material beneficiar articole sterse"
        '
        'tsbtnPreluarePretDinInvestitii
        '
        Me.tsbtnPreluarePretDinInvestitii.AutoSize = False
        Me.tsbtnPreluarePretDinInvestitii.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPreluarePretDinInvestitii.Image = CType(resources.GetObject("tsbtnPreluarePretDinInvestitii.Image"), System.Drawing.Image)
        Me.tsbtnPreluarePretDinInvestitii.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPreluarePretDinInvestitii.Name = "tsbtnPreluarePretDinInvestitii"
        Me.tsbtnPreluarePretDinInvestitii.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnPreluarePretDinInvestitii.Text = "Preluare preturi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " din investitii"
        Me.tsbtnPreluarePretDinInvestitii.ToolTipText = "Preluare preturi din investitii"
        Me.tsbtnPreluarePretDinInvestitii.Visible = False
        '
        'tsbtnSalvarePreturiInBP
        '
        Me.tsbtnSalvarePreturiInBP.AutoSize = False
        Me.tsbtnSalvarePreturiInBP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSalvarePreturiInBP.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsbtnSalvarePreturiInBP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvarePreturiInBP.Name = "tsbtnSalvarePreturiInBP"
        Me.tsbtnSalvarePreturiInBP.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSalvarePreturiInBP.Text = "Salvare preturi in baza de pret"
        Me.tsbtnSalvarePreturiInBP.ToolTipText = "Salvare toate preturile intr-o baza de pret"
        '
        'tsbtnPreluarePretDinBazaPret
        '
        Me.tsbtnPreluarePretDinBazaPret.AutoSize = False
        Me.tsbtnPreluarePretDinBazaPret.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPreluarePretDinBazaPret.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsbtnPreluarePretDinBazaPret.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPreluarePretDinBazaPret.Name = "tsbtnPreluarePretDinBazaPret"
        Me.tsbtnPreluarePretDinBazaPret.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnPreluarePretDinBazaPret.Text = "Preluare preturi din baza de pret"
        Me.tsbtnPreluarePretDinBazaPret.ToolTipText = "Preluare toate preturile din baze de pret"
        '
        'tsbtnComparativBP
        '
        Me.tsbtnComparativBP.AutoSize = False
        Me.tsbtnComparativBP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnComparativBP.Image = CType(resources.GetObject("tsbtnComparativBP.Image"), System.Drawing.Image)
        Me.tsbtnComparativBP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnComparativBP.Name = "tsbtnComparativBP"
        Me.tsbtnComparativBP.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnComparativBP.Text = "Comparativ"
        Me.tsbtnComparativBP.Visible = False
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.AutoSize = False
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 36)
        Me.ToolStripSeparator18.Visible = False
        '
        'tsbUniformizarePreturi
        '
        Me.tsbUniformizarePreturi.AutoSize = False
        Me.tsbUniformizarePreturi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUniformizarePreturi.Image = My.Resources.Resources.Diverse_Uniformizare
        Me.tsbUniformizarePreturi.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbUniformizarePreturi.Name = "tsbUniformizarePreturi"
        Me.tsbUniformizarePreturi.Size = New System.Drawing.Size(36, 36)
        Me.tsbUniformizarePreturi.Text = "Uniformizare" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "preturi"
        Me.tsbUniformizarePreturi.ToolTipText = "Uniformizare preturi/comasare resurse"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.AutoSize = False
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnStatistici
        '
        Me.tsbtnStatistici.AutoSize = False
        Me.tsbtnStatistici.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnStatistici.Image = CType(resources.GetObject("tsbtnStatistici.Image"), System.Drawing.Image)
        Me.tsbtnStatistici.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnStatistici.Name = "tsbtnStatistici"
        Me.tsbtnStatistici.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnStatistici.Text = "Statistici"
        Me.tsbtnStatistici.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 36)
        Me.ToolStripSeparator5.Visible = False
        '
        'tsbtnCautare
        '
        Me.tsbtnCautare.AutoSize = False
        Me.tsbtnCautare.Checked = True
        Me.tsbtnCautare.CheckOnClick = True
        Me.tsbtnCautare.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbtnCautare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCautare.Image = My.Resources.Resources.Editare_Cautare_2
        Me.tsbtnCautare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCautare.Name = "tsbtnCautare"
        Me.tsbtnCautare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCautare.Text = "Cautare"
        '
        'tsb___Cautare___btnAnterior
        '
        Me.tsb___Cautare___btnAnterior.AutoSize = False
        Me.tsb___Cautare___btnAnterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare___btnAnterior.Image = My.Resources.Resources.aaaaaa___back_blue
        Me.tsb___Cautare___btnAnterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare___btnAnterior.Name = "tsb___Cautare___btnAnterior"
        Me.tsb___Cautare___btnAnterior.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cautare___btnAnterior.Text = "Anterior"
        '
        'tsb___Cautare___tstbCautare
        '
        Me.tsb___Cautare___tstbCautare.AutoSize = False
        Me.tsb___Cautare___tstbCautare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsb___Cautare___tstbCautare.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tsb___Cautare___tstbCautare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tsb___Cautare___tstbCautare.Name = "tsb___Cautare___tstbCautare"
        Me.tsb___Cautare___tstbCautare.Size = New System.Drawing.Size(150, 23)
        Me.tsb___Cautare___tstbCautare.Text = "introduceti criteriul de cautare"
        '
        'tsb___Cautare___btnUrmator
        '
        Me.tsb___Cautare___btnUrmator.AutoSize = False
        Me.tsb___Cautare___btnUrmator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare___btnUrmator.Image = My.Resources.Resources.aaaaaa___next_blue
        Me.tsb___Cautare___btnUrmator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare___btnUrmator.Name = "tsb___Cautare___btnUrmator"
        Me.tsb___Cautare___btnUrmator.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cautare___btnUrmator.Text = "Urmator"
        '
        'tsbtnSalvare
        '
        Me.tsbtnSalvare.AutoSize = False
        Me.tsbtnSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSalvare.Enabled = False
        Me.tsbtnSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsbtnSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvare.Name = "tsbtnSalvare"
        Me.tsbtnSalvare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSalvare.Text = "Salvare"
        '
        'tsbtnAfiseazaSumare
        '
        Me.tsbtnAfiseazaSumare.AutoSize = False
        Me.tsbtnAfiseazaSumare.CheckOnClick = True
        Me.tsbtnAfiseazaSumare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfiseazaSumare.Image = CType(resources.GetObject("tsbtnAfiseazaSumare.Image"), System.Drawing.Image)
        Me.tsbtnAfiseazaSumare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAfiseazaSumare.Name = "tsbtnAfiseazaSumare"
        Me.tsbtnAfiseazaSumare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfiseazaSumare.Text = "Sumare"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.AutoSize = False
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnCopytoclipboard
        '
        Me.tsbtnCopytoclipboard.AutoSize = False
        Me.tsbtnCopytoclipboard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCopytoclipboard.Image = CType(resources.GetObject("tsbtnCopytoclipboard.Image"), System.Drawing.Image)
        Me.tsbtnCopytoclipboard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCopytoclipboard.Name = "tsbtnCopytoclipboard"
        Me.tsbtnCopytoclipboard.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCopytoclipboard.Text = "Copiaza in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "clipboard"
        Me.tsbtnCopytoclipboard.ToolTipText = "Copiaza in clipboard"
        '
        'tsbtnExportToExcel
        '
        Me.tsbtnExportToExcel.AutoSize = False
        Me.tsbtnExportToExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnExportToExcel.Image = My.Resources.Resources.General_Export
        Me.tsbtnExportToExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnExportToExcel.Name = "tsbtnExportToExcel"
        Me.tsbtnExportToExcel.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnExportToExcel.Text = "Exporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Excel"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.AutoSize = False
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnCalcul
        '
        Me.tsbtnCalcul.AutoSize = False
        Me.tsbtnCalcul.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCalcul.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.tsbtnCalcul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCalcul.Name = "tsbtnCalcul"
        Me.tsbtnCalcul.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCalcul.Text = "Refresh"
        '
        'tsbtnIesire
        '
        Me.tsbtnIesire.AutoSize = False
        Me.tsbtnIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnIesire.Image = My.Resources.Resources.General_Iesire
        Me.tsbtnIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.tsbtnIesire.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnIesire.Text = "Iesire"
        '
        'pnlSumare
        '
        Me.pnlSumare.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSumare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSumare.Controls.Add(Me.Label1)
        Me.pnlSumare.Controls.Add(Me.dgvTotaluri)
        Me.pnlSumare.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSumare.Location = New System.Drawing.Point(0, 371)
        Me.pnlSumare.Name = "pnlSumare"
        Me.pnlSumare.Size = New System.Drawing.Size(1502, 95)
        Me.pnlSumare.TabIndex = 21
        Me.pnlSumare.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(227, 14)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "valorile nu includ sporurile si materialul marunt"
        '
        'dgvTotaluri
        '
        Me.dgvTotaluri.AfiseazaButonExport = True
        Me.dgvTotaluri.AfiseazaButonExportPermanent = False
        Me.dgvTotaluri.AllowUserToAddRows = False
        Me.dgvTotaluri.AllowUserToDeleteRows = False
        Me.dgvTotaluri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTotaluri.AutoGerenareColoane = True
        Me.dgvTotaluri.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvTotaluri.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dgvTotaluri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTotaluri.ContextMenuStrip = Me.cmsTotaluri
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotaluri.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvTotaluri.GridColor = System.Drawing.Color.Gray
        Me.dgvTotaluri.Location = New System.Drawing.Point(6, 3)
        Me.dgvTotaluri.Name = "dgvTotaluri"
        Me.dgvTotaluri.PermiteEditareaMultipla = False
        Me.dgvTotaluri.ReadOnly = True
        Me.dgvTotaluri.RowHeadersVisible = False
        Me.dgvTotaluri.Size = New System.Drawing.Size(1491, 74)
        Me.dgvTotaluri.TabIndex = 155
        '
        'stbLista
        '
        Me.stbLista.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbLista.Location = New System.Drawing.Point(0, 466)
        Me.stbLista.Name = "stbLista"
        Me.stbLista.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.stpNumarRes})
        Me.stbLista.ShowPanels = True
        Me.stbLista.Size = New System.Drawing.Size(1502, 24)
        Me.stbLista.TabIndex = 16
        Me.stbLista.Text = "WinDoc"
        '
        'stpNumarRes
        '
        Me.stpNumarRes.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.stpNumarRes.Name = "stpNumarRes"
        Me.stpNumarRes.Text = "Numar resurse:"
        Me.stpNumarRes.Width = 300
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 490)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1502, 23)
        Me.ProgressBar1.TabIndex = 28
        Me.ProgressBar1.Visible = False
        '
        'DsListaPreturi1
        '
        Me.DsListaPreturi1.DataSetName = "dsListaPreturi"
        Me.DsListaPreturi1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "codResursa"
        Me.DataGridViewTextBoxColumn1.HeaderText = "codResursa"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "codPretSursa"
        Me.DataGridViewTextBoxColumn3.HeaderText = "codPretSursa"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "codSursa"
        Me.DataGridViewTextBoxColumn4.HeaderText = "codSursa"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Pret449"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Pret449"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Tip"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Cod"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cod"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Denumire"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "DenumireOriginala"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 250
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "DenumireAlternativa"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 250
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "UM"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn10.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "NrOferteFavorite"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn11.HeaderText = "Nr. oferte reprezentative"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "GreutateUnitar"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn12.HeaderText = "Greutate unitar"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 60
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Cantitate"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N4"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "CantitateBeneficiar"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn14.HeaderText = "Cantitate beneficiar"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "GreutateTotala"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn15.HeaderText = "Greutate totala"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "PretUnitar"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.Format = "n2"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn16.HeaderText = "Pret unitar"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 60
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Moneda"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn17.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 60
        '
        'DataGridViewDateTimePickerColumn1
        '
        Me.DataGridViewDateTimePickerColumn1.DataPropertyName = "Data"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "d"
        Me.DataGridViewDateTimePickerColumn1.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewDateTimePickerColumn1.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn1.Name = "DataGridViewDateTimePickerColumn1"
        Me.DataGridViewDateTimePickerColumn1.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDateTimePickerColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn1.Visible = False
        Me.DataGridViewDateTimePickerColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "codPartener"
        Me.DataGridViewTextBoxColumn18.HeaderText = "codPartener"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "PretUnitarIn"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Pret unitar in"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "ValoareIn"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Valoare in"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Pondere"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Pondere"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "CantitateRealizata"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Cantitate realizata"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "CantitateSuplimentara"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Cantitate suplimentara"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "cantitateRenuntata"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Cantitate renuntata"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "GreutateTotalaDecontare"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Greutate totala"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "GrupaCAEN"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Grupa CAEN"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "ICPCAEN"
        Me.DataGridViewTextBoxColumn27.HeaderText = "ICP / CAEN"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "ICPCAENDecontare"
        Me.DataGridViewTextBoxColumn28.HeaderText = "ICP/CAEN"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "ICTP"
        Me.DataGridViewTextBoxColumn29.HeaderText = "ICTP"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "ICTP"
        Me.DataGridViewTextBoxColumn30.HeaderText = "ICTP"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "CoeficientRevizuire"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Coeficient revizuire"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "PretUnitarDecontare"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Pret unitar"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "MonedaDecontare"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewDateTimePickerColumn2
        '
        Me.DataGridViewDateTimePickerColumn2.DataPropertyName = "dataDecontare"
        Me.DataGridViewDateTimePickerColumn2.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn2.Name = "DataGridViewDateTimePickerColumn2"
        Me.DataGridViewDateTimePickerColumn2.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDateTimePickerColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "codPartenerDecontare"
        Me.DataGridViewTextBoxColumn34.HeaderText = "codPartener"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "PretUnitarIndecontare"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Pret unitar in"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "ValoareInDecontare"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Valoare in"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "IndiceActualizare"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Indice de actualizare"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "StringCalcul"
        Me.DataGridViewTextBoxColumn38.HeaderText = "String de calcul fraht"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "PretFraht"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Fraht"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "MonedaFraht"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        '
        'DataGridViewDateTimePickerColumn3
        '
        Me.DataGridViewDateTimePickerColumn3.DataPropertyName = "DataFraht"
        Me.DataGridViewDateTimePickerColumn3.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn3.Name = "DataGridViewDateTimePickerColumn3"
        Me.DataGridViewDateTimePickerColumn3.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDateTimePickerColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "MijlocTransport"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Mijloc de transport"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "TipFraht"
        Me.DataGridViewTextBoxColumn42.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "ProprietateFraht"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Proprietate"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "VitezaMedieFraht"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Viteza medie"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "CapacitateFraht"
        Me.DataGridViewTextBoxColumn45.HeaderText = "Capacitate"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "PretUnitarFrahtIn"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Fraht in"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "DistantaFraht"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Distanta"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "ValoareFrahtIn"
        Me.DataGridViewTextBoxColumn48.HeaderText = "Valoare fraht"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "PondereFraht"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Pondere"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "CoeficientRevizuireFraht"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Coeficient de revizuire"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "StringCalculDecontare"
        Me.DataGridViewTextBoxColumn51.HeaderText = "String de calcul"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Visible = False
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "PretFrahtDecontare"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Fraht"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "MonedaFrahtDecontare"
        Me.DataGridViewTextBoxColumn53.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        '
        'DataGridViewDateTimePickerColumn4
        '
        Me.DataGridViewDateTimePickerColumn4.DataPropertyName = "DataFrahtDecontare"
        Me.DataGridViewDateTimePickerColumn4.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn4.Name = "DataGridViewDateTimePickerColumn4"
        Me.DataGridViewDateTimePickerColumn4.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDateTimePickerColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "FrahtInDecontare"
        Me.DataGridViewTextBoxColumn54.HeaderText = "Fraht in"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "ValoareFrahtInDecontare"
        Me.DataGridViewTextBoxColumn55.HeaderText = "Valoare fraht in"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "ProcentActualizare"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Procent de actualizare fraht"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Visible = False
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "codResursa"
        Me.DataGridViewTextBoxColumn57.HeaderText = "codResursa"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Visible = False
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "Tip"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Visible = False
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "Cod"
        Me.DataGridViewTextBoxColumn59.HeaderText = "Cod"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Width = 70
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "Denumire"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn60.HeaderText = "DenumireOriginala"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.Visible = False
        Me.DataGridViewTextBoxColumn60.Width = 250
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "DenumireAlternativa"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn61.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn61.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Width = 250
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn62.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn62.Width = 60
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "Cantitate"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N4"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn63.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "PretUnitar"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.Format = "n2"
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn64.HeaderText = "Pret unitar"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.Visible = False
        Me.DataGridViewTextBoxColumn64.Width = 60
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "Moneda"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn65.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn65.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn65.Visible = False
        Me.DataGridViewTextBoxColumn65.Width = 60
        '
        'DataGridViewDateTimePickerColumn5
        '
        Me.DataGridViewDateTimePickerColumn5.DataPropertyName = "Data"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "d"
        Me.DataGridViewDateTimePickerColumn5.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewDateTimePickerColumn5.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn5.Name = "DataGridViewDateTimePickerColumn5"
        Me.DataGridViewDateTimePickerColumn5.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDateTimePickerColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "PretUnitarIn"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "n2"
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn66.HeaderText = "Pret unitar in"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Width = 80
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "ValoareIn"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "n2"
        Me.DataGridViewTextBoxColumn67.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn67.HeaderText = "Valoare in"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.DataPropertyName = "Pondere"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "n2"
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn68.HeaderText = "Pondere"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.HeaderText = "Cantitate realizata"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Visible = False
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.HeaderText = "Cantitate suplimentara"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Visible = False
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "Cantitate renuntata"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.DataPropertyName = "PretUnitarDecontare"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn72.HeaderText = "Pret unitar"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Visible = False
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.DataPropertyName = "MonedaDecontare"
        Me.DataGridViewTextBoxColumn73.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Visible = False
        '
        'DataGridViewDateTimePickerColumn6
        '
        Me.DataGridViewDateTimePickerColumn6.DataPropertyName = "dataDecontare"
    End Sub

End Class
