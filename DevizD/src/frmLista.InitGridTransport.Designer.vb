Partial Class frmLista
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvtbcUtilaj_SursaPret.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcUtilaj_SursaPret.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcUtilaj_SursaPret.Visible = False
        Me.dgvtbcUtilaj_TipUtilaj.DataPropertyName = "TipUtilaj"
        Me.dgvtbcUtilaj_TipUtilaj.HeaderText = "Tip"
        Me.dgvtbcUtilaj_TipUtilaj.Name = "dgvtbcUtilaj_TipUtilaj"
        Me.dgvtbcUtilaj_TipUtilaj.ReadOnly = True
        Me.dgvtbcUtilaj_TipUtilaj.Visible = False
        Me.dgvtbcUtilaj_Index3.DataPropertyName = "Index3"
        Me.dgvtbcUtilaj_Index3.HeaderText = "Index3"
        Me.dgvtbcUtilaj_Index3.Name = "dgvtbcUtilaj_Index3"
        Me.dgvtbcUtilaj_Index3.ReadOnly = True
        Me.dgvtbcUtilaj_Index3.Visible = False
        Me.dgvtbcUtilaj_Spor3.DataPropertyName = "Spor3"
        Me.dgvtbcUtilaj_Spor3.HeaderText = "Spor3"
        Me.dgvtbcUtilaj_Spor3.Name = "dgvtbcUtilaj_Spor3"
        Me.dgvtbcUtilaj_Spor3.ReadOnly = True
        Me.dgvtbcUtilaj_Spor3.Visible = False
        Me.dgvtbcUtilaj_codSursa.DataPropertyName = "codSursa"
        Me.dgvtbcUtilaj_codSursa.HeaderText = "codSursa"
        Me.dgvtbcUtilaj_codSursa.Name = "dgvtbcUtilaj_codSursa"
        Me.dgvtbcUtilaj_codSursa.ReadOnly = True
        Me.dgvtbcUtilaj_codSursa.Visible = False
        Me.dgvtbcUtilaj_IndexPretReferinta.DataPropertyName = "IndexPretreferinta"
        Me.dgvtbcUtilaj_IndexPretReferinta.HeaderText = "IndexPretReferinta"
        Me.dgvtbcUtilaj_IndexPretReferinta.Name = "dgvtbcUtilaj_IndexPretReferinta"
        Me.dgvtbcUtilaj_IndexPretReferinta.ReadOnly = True
        Me.dgvtbcUtilaj_IndexPretReferinta.Visible = False
        Me.dgvtbcUtilaj_codPretSursa.DataPropertyName = "codPretSursa"
        Me.dgvtbcUtilaj_codPretSursa.HeaderText = "codPretSursa"
        Me.dgvtbcUtilaj_codPretSursa.Name = "dgvtbcUtilaj_codPretSursa"
        Me.dgvtbcUtilaj_codPretSursa.ReadOnly = True
        Me.dgvtbcUtilaj_codPretSursa.Visible = False
        Me.dgvtbcUtilaj_TipPret.DataPropertyName = "TipPretAfisat"
        Me.dgvtbcUtilaj_TipPret.HeaderText = "Tip pret"
        Me.dgvtbcUtilaj_TipPret.Name = "dgvtbcUtilaj_TipPret"
        Me.dgvtbcUtilaj_TipPret.ReadOnly = True
        Me.dgvtbcUtilaj_TipPret.Visible = False
        Me.tabTransport.Controls.Add(Me.dgvListaPreturiTransport)
        Me.tabTransport.Location = New System.Drawing.Point(4, 26)
        Me.tabTransport.Margin = New System.Windows.Forms.Padding(0)
        Me.tabTransport.Name = "tabTransport"
        Me.tabTransport.Size = New System.Drawing.Size(1363, 275)
        Me.tabTransport.TabIndex = 3
        Me.tabTransport.Text = "Transport"
        Me.tabTransport.UseVisualStyleBackColor = True
        '
        'dgvListaPreturiTransport
        '
        Me.dgvListaPreturiTransport.AfiseazaButonExport = True
        Me.dgvListaPreturiTransport.AfiseazaButonExportPermanent = False
        Me.dgvListaPreturiTransport.AllowUserToAddRows = False
        Me.dgvListaPreturiTransport.AllowUserToDeleteRows = False
        Me.dgvListaPreturiTransport.AutoGerenareColoane = False
        Me.dgvListaPreturiTransport.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle95.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle95.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle95.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle95.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle95.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiTransport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle95
        Me.dgvListaPreturiTransport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListaPreturiTransport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbcTransport_codResursa, Me.dgvtbcTransport_PretFraht, Me.dgvtbcTransport_PretFrahtDecontare, Me.dgvtbcTransport_Tip, Me.dgvtbcTransport_IndexPretReferinta, Me.dgvtbcTransport_Cod, Me.dgvtbcTransport_Denumire, Me.dgvtbcTransport_DenumireAlternativa, Me.dgvtbcTransport_UM, Me.dgvtbcTransport_Cantitate, Me.dgvtbcTransport_StringCalculPret, Me.dgvtbcTransport_CapacitateFraht, Me.dgvtbcTransport_Pret, Me.dgvtbcTransport_Moneda, Me.dgvtbcTransport_PretUnitarIn, Me.dgvtbcTransport_ValoareIn, Me.dgvtbcTransport_Pondere, Me.dgvtbcTransport_CantitateRealizata, Me.dgvtbcTransport_CantitateSuplimentara, Me.dgvtbcTransport_CantitateRenuntata, Me.dgvtbcTransport_CoeficientRevizuire, Me.dgvtbcTransport_StringCalculPretDecontare, Me.dgvtbcTransport_PretDecontare, Me.dgvtbcTransport_MonedaDecontare, Me.dgvtbcTransport_PretConvertitDecontare, Me.dgvtbcTransport_ValoareTotalaDecontare, Me.dgvtbcTransport_ProcentActualizare, Me.dgvtbcTransport_codSursa, Me.dgvtbcTransport_codPretSursa, Me.dgvtbcTransport_Pret449, Me.dgvtbcTransport_TipPret})
        Me.dgvListaPreturiTransport.ContextMenuStrip = Me.cmsListaPreturiTransport
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle96.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle96.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle96.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle96.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle96.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle96.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaPreturiTransport.DefaultCellStyle = DataGridViewCellStyle96
        Me.dgvListaPreturiTransport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvListaPreturiTransport.Location = New System.Drawing.Point(0, 0)
        Me.dgvListaPreturiTransport.Name = "dgvListaPreturiTransport"
        Me.dgvListaPreturiTransport.PermiteEditareaMultipla = False
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle97.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle97.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle97.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle97.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle97.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiTransport.RowHeadersDefaultCellStyle = DataGridViewCellStyle97
        Me.dgvListaPreturiTransport.Size = New System.Drawing.Size(1363, 275)
        Me.dgvListaPreturiTransport.TabIndex = 3
        '
        'dgvtbcTransport_codResursa
        '
        Me.dgvtbcTransport_codResursa.DataPropertyName = "codResursa"
        Me.dgvtbcTransport_codResursa.HeaderText = "codResursa"
        Me.dgvtbcTransport_codResursa.Name = "dgvtbcTransport_codResursa"
        Me.dgvtbcTransport_codResursa.ReadOnly = True
        Me.dgvtbcTransport_codResursa.Visible = False
        '
        'dgvtbcTransport_PretFraht
        '
        Me.dgvtbcTransport_PretFraht.DataPropertyName = "PretFraht"
        Me.dgvtbcTransport_PretFraht.HeaderText = "PretFraht"
        Me.dgvtbcTransport_PretFraht.Name = "dgvtbcTransport_PretFraht"
        Me.dgvtbcTransport_PretFraht.ReadOnly = True
        Me.dgvtbcTransport_PretFraht.Visible = False
        '
        'dgvtbcTransport_PretFrahtDecontare
        '
        Me.dgvtbcTransport_PretFrahtDecontare.DataPropertyName = "PretFrahtDecontare"
        Me.dgvtbcTransport_PretFrahtDecontare.HeaderText = "PretFrahtDecontare"
        Me.dgvtbcTransport_PretFrahtDecontare.Name = "dgvtbcTransport_PretFrahtDecontare"
        Me.dgvtbcTransport_PretFrahtDecontare.ReadOnly = True
        Me.dgvtbcTransport_PretFrahtDecontare.Visible = False
        '
        'dgvtbcTransport_Tip
        '
        Me.dgvtbcTransport_Tip.DataPropertyName = "Tip"
        Me.dgvtbcTransport_Tip.HeaderText = "Tip"
        Me.dgvtbcTransport_Tip.Name = "dgvtbcTransport_Tip"
        Me.dgvtbcTransport_Tip.ReadOnly = True
        Me.dgvtbcTransport_Tip.Visible = False
        '
        'dgvtbcTransport_IndexPretReferinta
        '
        Me.dgvtbcTransport_IndexPretReferinta.DataPropertyName = "IndexPretReferinta"
        Me.dgvtbcTransport_IndexPretReferinta.HeaderText = "IndexPretReferinta"
        Me.dgvtbcTransport_IndexPretReferinta.Name = "dgvtbcTransport_IndexPretReferinta"
        Me.dgvtbcTransport_IndexPretReferinta.ReadOnly = True
        Me.dgvtbcTransport_IndexPretReferinta.Visible = False
        '
        'dgvtbcTransport_Cod
        '
        Me.dgvtbcTransport_Cod.DataPropertyName = "Cod"
        Me.dgvtbcTransport_Cod.HeaderText = "Cod"
        Me.dgvtbcTransport_Cod.Name = "dgvtbcTransport_Cod"
        Me.dgvtbcTransport_Cod.ReadOnly = True
        Me.dgvtbcTransport_Cod.Width = 70
        '
        'dgvtbcTransport_Denumire
        '
        Me.dgvtbcTransport_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbcTransport_Denumire.HeaderText = "DenumireOriginala"
        Me.dgvtbcTransport_Denumire.Name = "dgvtbcTransport_Denumire"
        Me.dgvtbcTransport_Denumire.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcTransport_Denumire.Visible = False
        Me.dgvtbcTransport_Denumire.Width = 250
        '
        'dgvtbcTransport_DenumireAlternativa
        '
        Me.dgvtbcTransport_DenumireAlternativa.DataPropertyName = "DenumireAlternativa"
        Me.dgvtbcTransport_DenumireAlternativa.HeaderText = "Denumire"
        Me.dgvtbcTransport_DenumireAlternativa.Name = "dgvtbcTransport_DenumireAlternativa"
        Me.dgvtbcTransport_DenumireAlternativa.Width = 250
        '
        'dgvtbcTransport_UM
        '
        Me.dgvtbcTransport_UM.DataPropertyName = "UM"
        Me.dgvtbcTransport_UM.HeaderText = "UM"
        Me.dgvtbcTransport_UM.Name = "dgvtbcTransport_UM"
        Me.dgvtbcTransport_UM.ReadOnly = True
        Me.dgvtbcTransport_UM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcTransport_UM.Width = 60
        '
        'dgvtbcTransport_Cantitate
        '
        Me.dgvtbcTransport_Cantitate.DataPropertyName = "Cantitate"
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle98.NullValue = Nothing
        Me.dgvtbcTransport_Cantitate.DefaultCellStyle = DataGridViewCellStyle98
        Me.dgvtbcTransport_Cantitate.HeaderText = "Cantitate"
        Me.dgvtbcTransport_Cantitate.Name = "dgvtbcTransport_Cantitate"
        Me.dgvtbcTransport_Cantitate.ReadOnly = True
        '
        'dgvtbcTransport_StringCalculPret
        '
        Me.dgvtbcTransport_StringCalculPret.DataPropertyName = "StringCalcul"
        Me.dgvtbcTransport_StringCalculPret.HeaderText = "String de calcul PU"
        Me.dgvtbcTransport_StringCalculPret.Name = "dgvtbcTransport_StringCalculPret"
        Me.dgvtbcTransport_StringCalculPret.Visible = False
        '
        'dgvtbcTransport_CapacitateFraht
        '
        Me.dgvtbcTransport_CapacitateFraht.DataPropertyName = "CapacitateFraht"
        Me.dgvtbcTransport_CapacitateFraht.HeaderText = "CapacitateFraht"
        Me.dgvtbcTransport_CapacitateFraht.Name = "dgvtbcTransport_CapacitateFraht"
        Me.dgvtbcTransport_CapacitateFraht.ReadOnly = True
        Me.dgvtbcTransport_CapacitateFraht.Visible = False
        '
        'dgvtbcTransport_Pret
        '
        Me.dgvtbcTransport_Pret.DataPropertyName = "PretUnitar"
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle99.Format = "n2"
        Me.dgvtbcTransport_Pret.DefaultCellStyle = DataGridViewCellStyle99
        Me.dgvtbcTransport_Pret.HeaderText = "Pret unitar"
        Me.dgvtbcTransport_Pret.Name = "dgvtbcTransport_Pret"
        Me.dgvtbcTransport_Pret.Visible = False
        Me.dgvtbcTransport_Pret.Width = 60
        '
        'dgvtbcTransport_Moneda
        '
        Me.dgvtbcTransport_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbcTransport_Moneda.HeaderText = "Moneda"
        Me.dgvtbcTransport_Moneda.Name = "dgvtbcTransport_Moneda"
        Me.dgvtbcTransport_Moneda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcTransport_Moneda.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcTransport_Moneda.Visible = False
        Me.dgvtbcTransport_Moneda.Width = 60
        '
        'dgvtbcTransport_PretUnitarIn
        '
        Me.dgvtbcTransport_PretUnitarIn.DataPropertyName = "PretUnitarIn"
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcTransport_PretUnitarIn.DefaultCellStyle = DataGridViewCellStyle100
        Me.dgvtbcTransport_PretUnitarIn.HeaderText = "Pret unitar in"
        Me.dgvtbcTransport_PretUnitarIn.Name = "dgvtbcTransport_PretUnitarIn"
        Me.dgvtbcTransport_PretUnitarIn.ReadOnly = True
        Me.dgvtbcTransport_PretUnitarIn.Visible = False
        Me.dgvtbcTransport_PretUnitarIn.Width = 80
        '
        'dgvtbcTransport_ValoareIn
        '
        Me.dgvtbcTransport_ValoareIn.DataPropertyName = "ValoareIn"
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle101.NullValue = Nothing
        Me.dgvtbcTransport_ValoareIn.DefaultCellStyle = DataGridViewCellStyle101
        Me.dgvtbcTransport_ValoareIn.HeaderText = "Valoare in"
        Me.dgvtbcTransport_ValoareIn.Name = "dgvtbcTransport_ValoareIn"
        Me.dgvtbcTransport_ValoareIn.ReadOnly = True
        Me.dgvtbcTransport_ValoareIn.Visible = False
        '
        'dgvtbcTransport_Pondere
        '
        Me.dgvtbcTransport_Pondere.DataPropertyName = "Pondere"
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle102.NullValue = Nothing
        Me.dgvtbcTransport_Pondere.DefaultCellStyle = DataGridViewCellStyle102
        Me.dgvtbcTransport_Pondere.HeaderText = "Pondere"
        Me.dgvtbcTransport_Pondere.Name = "dgvtbcTransport_Pondere"
        Me.dgvtbcTransport_Pondere.ReadOnly = True
        Me.dgvtbcTransport_Pondere.Visible = False
        '
        'dgvtbcTransport_CantitateRealizata
        '
        Me.dgvtbcTransport_CantitateRealizata.DataPropertyName = "CantitateRealizata"
        Me.dgvtbcTransport_CantitateRealizata.HeaderText = "Cantitate realizata"
        Me.dgvtbcTransport_CantitateRealizata.Name = "dgvtbcTransport_CantitateRealizata"
        Me.dgvtbcTransport_CantitateRealizata.ReadOnly = True
        Me.dgvtbcTransport_CantitateRealizata.Visible = False
        '
        'dgvtbcTransport_CantitateSuplimentara
        '
        Me.dgvtbcTransport_CantitateSuplimentara.DataPropertyName = "CantitateSuplimentara"
        Me.dgvtbcTransport_CantitateSuplimentara.HeaderText = "Cantitate suplimentara"
        Me.dgvtbcTransport_CantitateSuplimentara.Name = "dgvtbcTransport_CantitateSuplimentara"
        Me.dgvtbcTransport_CantitateSuplimentara.ReadOnly = True
        Me.dgvtbcTransport_CantitateSuplimentara.Visible = False
        '
        'dgvtbcTransport_CantitateRenuntata
        '
        Me.dgvtbcTransport_CantitateRenuntata.DataPropertyName = "CantitateRenuntata"
        Me.dgvtbcTransport_CantitateRenuntata.HeaderText = "Cantitate renuntata"
        Me.dgvtbcTransport_CantitateRenuntata.Name = "dgvtbcTransport_CantitateRenuntata"
        Me.dgvtbcTransport_CantitateRenuntata.ReadOnly = True
        Me.dgvtbcTransport_CantitateRenuntata.Visible = False
        '
        'dgvtbcTransport_CoeficientRevizuire
        '
        Me.dgvtbcTransport_CoeficientRevizuire.DataPropertyName = "CoeficientRevizuire"
        Me.dgvtbcTransport_CoeficientRevizuire.HeaderText = "Coeficient de revizuire"
        Me.dgvtbcTransport_CoeficientRevizuire.Name = "dgvtbcTransport_CoeficientRevizuire"
        Me.dgvtbcTransport_CoeficientRevizuire.ReadOnly = True
        Me.dgvtbcTransport_CoeficientRevizuire.Visible = False
        '
        'dgvtbcTransport_StringCalculPretDecontare
        '
        Me.dgvtbcTransport_StringCalculPretDecontare.DataPropertyName = "StringCalculDecontare"
        Me.dgvtbcTransport_StringCalculPretDecontare.HeaderText = "String de calcul PU"
        Me.dgvtbcTransport_StringCalculPretDecontare.Name = "dgvtbcTransport_StringCalculPretDecontare"
        Me.dgvtbcTransport_StringCalculPretDecontare.ReadOnly = True
        Me.dgvtbcTransport_StringCalculPretDecontare.Visible = False
        '
        'dgvtbcTransport_PretDecontare
        '
        Me.dgvtbcTransport_PretDecontare.DataPropertyName = "PretUnitarDecontare"
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle85.NullValue = Nothing
        Me.dgvtbcTransport_PretDecontare.DefaultCellStyle = DataGridViewCellStyle85
        Me.dgvtbcTransport_PretDecontare.HeaderText = "Pret unitar"
        Me.dgvtbcTransport_PretDecontare.Name = "dgvtbcTransport_PretDecontare"
        Me.dgvtbcTransport_PretDecontare.ReadOnly = True
        Me.dgvtbcTransport_PretDecontare.Visible = False
        Me.dgvtbcTransport_PretDecontare.Width = 70
        '
        'dgvtbcTransport_MonedaDecontare
        '
        Me.dgvtbcTransport_MonedaDecontare.DataPropertyName = "MonedaDecontare"
        Me.dgvtbcTransport_MonedaDecontare.HeaderText = "Moneda"
        Me.dgvtbcTransport_MonedaDecontare.Name = "dgvtbcTransport_MonedaDecontare"
        Me.dgvtbcTransport_MonedaDecontare.ReadOnly = True
        Me.dgvtbcTransport_MonedaDecontare.Visible = False
        Me.dgvtbcTransport_MonedaDecontare.Width = 70
        '
        'dgvtbcTransport_PretConvertitDecontare
        '
        Me.dgvtbcTransport_PretConvertitDecontare.DataPropertyName = "PretUnitarInDecontare"
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle86.NullValue = Nothing
        Me.dgvtbcTransport_PretConvertitDecontare.DefaultCellStyle = DataGridViewCellStyle86
        Me.dgvtbcTransport_PretConvertitDecontare.HeaderText = "Pret unitar in"
        Me.dgvtbcTransport_PretConvertitDecontare.Name = "dgvtbcTransport_PretConvertitDecontare"
        Me.dgvtbcTransport_PretConvertitDecontare.ReadOnly = True
        Me.dgvtbcTransport_PretConvertitDecontare.Visible = False
        Me.dgvtbcTransport_PretConvertitDecontare.Width = 70
        '
        'dgvtbcTransport_ValoareTotalaDecontare
        '
        Me.dgvtbcTransport_ValoareTotalaDecontare.DataPropertyName = "ValoareInDecontare"
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle87.NullValue = Nothing
        Me.dgvtbcTransport_ValoareTotalaDecontare.DefaultCellStyle = DataGridViewCellStyle87
        Me.dgvtbcTransport_ValoareTotalaDecontare.HeaderText = "Valoare in"
        Me.dgvtbcTransport_ValoareTotalaDecontare.Name = "dgvtbcTransport_ValoareTotalaDecontare"
        Me.dgvtbcTransport_ValoareTotalaDecontare.ReadOnly = True
        Me.dgvtbcTransport_ValoareTotalaDecontare.Visible = False
        Me.dgvtbcTransport_ValoareTotalaDecontare.Width = 70
        '
        'dgvtbcTransport_ProcentActualizare
        '
        Me.dgvtbcTransport_ProcentActualizare.DataPropertyName = "ProcentActualizare"
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcTransport_ProcentActualizare.DefaultCellStyle = DataGridViewCellStyle88
        Me.dgvtbcTransport_ProcentActualizare.HeaderText = "Procent de actualizare"
        Me.dgvtbcTransport_ProcentActualizare.Name = "dgvtbcTransport_ProcentActualizare"
        Me.dgvtbcTransport_ProcentActualizare.ReadOnly = True
        Me.dgvtbcTransport_ProcentActualizare.Visible = False
        Me.dgvtbcTransport_ProcentActualizare.Width = 70
        '
        'dgvtbcTransport_codSursa
        '
        Me.dgvtbcTransport_codSursa.DataPropertyName = "codSursa"
        Me.dgvtbcTransport_codSursa.HeaderText = "codSursa"
        Me.dgvtbcTransport_codSursa.Name = "dgvtbcTransport_codSursa"
        Me.dgvtbcTransport_codSursa.ReadOnly = True
        Me.dgvtbcTransport_codSursa.Visible = False
        '
        'dgvtbcTransport_codPretSursa
        '
        Me.dgvtbcTransport_codPretSursa.DataPropertyName = "codPretSursa"
        Me.dgvtbcTransport_codPretSursa.HeaderText = "codPretSursa"
        Me.dgvtbcTransport_codPretSursa.Name = "dgvtbcTransport_codPretSursa"
        Me.dgvtbcTransport_codPretSursa.ReadOnly = True
        Me.dgvtbcTransport_codPretSursa.Visible = False
        '
        'dgvtbcTransport_Pret449
        '
        Me.dgvtbcTransport_Pret449.DataPropertyName = "Pret449"
        Me.dgvtbcTransport_Pret449.HeaderText = "Pret449"
        Me.dgvtbcTransport_Pret449.Name = "dgvtbcTransport_Pret449"
        Me.dgvtbcTransport_Pret449.ReadOnly = True
        Me.dgvtbcTransport_Pret449.Visible = False
        '
        'dgvtbcTransport_TipPret
        '
        Me.dgvtbcTransport_TipPret.DataPropertyName = "TipPretAfisat"
        Me.dgvtbcTransport_TipPret.HeaderText = "Tip pret"
        Me.dgvtbcTransport_TipPret.Name = "dgvtbcTransport_TipPret"
        Me.dgvtbcTransport_TipPret.ReadOnly = True
        Me.dgvtbcTransport_TipPret.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcTransport_TipPret.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcTransport_TipPret.Visible = False
        '
        'tabFraht
        '
        Me.tabFraht.Controls.Add(Me.dgvListaPreturiFraht)
        Me.tabFraht.Location = New System.Drawing.Point(4, 26)
        Me.tabFraht.Margin = New System.Windows.Forms.Padding(0)
        Me.tabFraht.Name = "tabFraht"
        Me.tabFraht.Size = New System.Drawing.Size(1363, 275)
        Me.tabFraht.TabIndex = 9
        Me.tabFraht.Text = "Fraht"
        Me.tabFraht.UseVisualStyleBackColor = True
        '
        'dgvListaPreturiFraht
        '
        Me.dgvListaPreturiFraht.AfiseazaButonExport = True
        Me.dgvListaPreturiFraht.AfiseazaButonExportPermanent = False
        Me.dgvListaPreturiFraht.AllowUserToAddRows = False
        Me.dgvListaPreturiFraht.AllowUserToDeleteRows = False
        Me.dgvListaPreturiFraht.AutoGerenareColoane = False
        Me.dgvListaPreturiFraht.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle89.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle89.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiFraht.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.dgvListaPreturiFraht.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListaPreturiFraht.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn139, Me.DataGridViewTextBoxColumn140, Me.DataGridViewTextBoxColumn141, Me.DataGridViewTextBoxColumn142, Me.DataGridViewTextBoxColumn143, Me.DataGridViewTextBoxColumn144, Me.dgvtbcFraht_Cod, Me.dgvtbcFraht_DenumireTransport, Me.dgvtbcFraht_DenumireGrupaMateriale, Me.DataGridViewTextBoxColumn146, Me.dgvtbcFraht_DenumireAlternativa, Me.dgvtbcFraht_UM, Me.dgvtbcFraht_Greutate, Me.dgvtbcFraht_Cantitate, Me.dgvtbcFraht_GreutateTotala, Me.dgvtbcFraht_stringCalculFraht, Me.dgvtbcFraht_PretFraht, Me.dgvtbcFraht_MonedaFraht, Me.dgvtbcFraht_MijlocTransport, Me.dgvtbcFraht_TipFraht, Me.dgvtbcFraht_ProprietateFraht, Me.dgvtbcFraht_VitezaMedieFraht, Me.dgvtbcFraht_CapacitateFraht, Me.dgvtbcFraht_PretFrahtIn, Me.dgvtbcFraht_DistantaFraht, Me.dgvtbcFraht_ValoareFraht, Me.dgvtbcFraht_PondereFraht, Me.dgvtbcFraht_CoeficientRevizuireFraht, Me.dgvtbcFraht_stringCalculFrahtdecontare, Me.dgvtbcFraht_PretFrahtDecontare, Me.dgvtbcFraht_MonedaFrahtDecontare, Me.dgvtbcFraht_PretFrahtIndecontare, Me.dgvtbcFraht_ValoareFrahtInDecontare, Me.dgvtbcFraht_ProcentActualizareFraht})
        Me.dgvListaPreturiFraht.ContextMenuStrip = Me.cmsListaPreturiMateriale
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle90.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle90.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle90.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle90.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle90.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle90.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaPreturiFraht.DefaultCellStyle = DataGridViewCellStyle90
        Me.dgvListaPreturiFraht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvListaPreturiFraht.Location = New System.Drawing.Point(0, 0)
        Me.dgvListaPreturiFraht.Name = "dgvListaPreturiFraht"
        Me.dgvListaPreturiFraht.PermiteEditareaMultipla = False
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle91.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle91.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle91.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle91.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiFraht.RowHeadersDefaultCellStyle = DataGridViewCellStyle91
        Me.dgvListaPreturiFraht.Size = New System.Drawing.Size(1363, 275)
        Me.dgvListaPreturiFraht.TabIndex = 1
        '
        'DataGridViewTextBoxColumn139
        '
        Me.DataGridViewTextBoxColumn139.DataPropertyName = "codResursa"
        Me.DataGridViewTextBoxColumn139.HeaderText = "codResursa"
        Me.DataGridViewTextBoxColumn139.Name = "DataGridViewTextBoxColumn139"
        Me.DataGridViewTextBoxColumn139.ReadOnly = True
        Me.DataGridViewTextBoxColumn139.Visible = False
        '
        'DataGridViewTextBoxColumn140
        '
        Me.DataGridViewTextBoxColumn140.DataPropertyName = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn140.HeaderText = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn140.Name = "DataGridViewTextBoxColumn140"
        Me.DataGridViewTextBoxColumn140.ReadOnly = True
        Me.DataGridViewTextBoxColumn140.Visible = False
        '
        'DataGridViewTextBoxColumn141
        '
        Me.DataGridViewTextBoxColumn141.DataPropertyName = "codPretSursa"
        Me.DataGridViewTextBoxColumn141.HeaderText = "codPretSursa"
        Me.DataGridViewTextBoxColumn141.Name = "DataGridViewTextBoxColumn141"
        Me.DataGridViewTextBoxColumn141.ReadOnly = True
        Me.DataGridViewTextBoxColumn141.Visible = False
        '
        'DataGridViewTextBoxColumn142
        '
        Me.DataGridViewTextBoxColumn142.DataPropertyName = "codSursa"
        Me.DataGridViewTextBoxColumn142.HeaderText = "codSursa"
        Me.DataGridViewTextBoxColumn142.Name = "DataGridViewTextBoxColumn142"
        Me.DataGridViewTextBoxColumn142.ReadOnly = True
        Me.DataGridViewTextBoxColumn142.Visible = False
        '
        'DataGridViewTextBoxColumn143
        '
        Me.DataGridViewTextBoxColumn143.DataPropertyName = "Pret449"
        Me.DataGridViewTextBoxColumn143.HeaderText = "Pret449"
        Me.DataGridViewTextBoxColumn143.Name = "DataGridViewTextBoxColumn143"
        Me.DataGridViewTextBoxColumn143.ReadOnly = True
        Me.DataGridViewTextBoxColumn143.Visible = False
        '
        'DataGridViewTextBoxColumn144
        '
        Me.DataGridViewTextBoxColumn144.DataPropertyName = "Tip"
        Me.DataGridViewTextBoxColumn144.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn144.Name = "DataGridViewTextBoxColumn144"
        Me.DataGridViewTextBoxColumn144.ReadOnly = True
        Me.DataGridViewTextBoxColumn144.Visible = False
        '
        'dgvtbcFraht_Cod
        '
        Me.dgvtbcFraht_Cod.DataPropertyName = "Cod"
        Me.dgvtbcFraht_Cod.HeaderText = "Cod"
        Me.dgvtbcFraht_Cod.Name = "dgvtbcFraht_Cod"
        Me.dgvtbcFraht_Cod.ReadOnly = True
        Me.dgvtbcFraht_Cod.Visible = False
        Me.dgvtbcFraht_Cod.Width = 70
        '
        'dgvtbcFraht_DenumireTransport
        '
        Me.dgvtbcFraht_DenumireTransport.DataPropertyName = "DenumireTransport"
        Me.dgvtbcFraht_DenumireTransport.HeaderText = "Denumire Transport"
        Me.dgvtbcFraht_DenumireTransport.Name = "dgvtbcFraht_DenumireTransport"
        Me.dgvtbcFraht_DenumireTransport.ReadOnly = True
        Me.dgvtbcFraht_DenumireTransport.Visible = False
        '
        'dgvtbcFraht_DenumireGrupaMateriale
        '
        Me.dgvtbcFraht_DenumireGrupaMateriale.DataPropertyName = "DenumireGrupaMateriale"
        Me.dgvtbcFraht_DenumireGrupaMateriale.HeaderText = "Categoria de materiale"
        Me.dgvtbcFraht_DenumireGrupaMateriale.Name = "dgvtbcFraht_DenumireGrupaMateriale"
        Me.dgvtbcFraht_DenumireGrupaMateriale.ReadOnly = True
        Me.dgvtbcFraht_DenumireGrupaMateriale.Visible = False
        '
        'DataGridViewTextBoxColumn146
        '
        Me.DataGridViewTextBoxColumn146.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn146.HeaderText = "DenumireOriginala"
        Me.DataGridViewTextBoxColumn146.Name = "DataGridViewTextBoxColumn146"
        Me.DataGridViewTextBoxColumn146.Visible = False
        Me.DataGridViewTextBoxColumn146.Width = 250
        '
        'dgvtbcFraht_DenumireAlternativa
        '
        Me.dgvtbcFraht_DenumireAlternativa.DataPropertyName = "DenumireAlternativa"
        Me.dgvtbcFraht_DenumireAlternativa.HeaderText = "Denumire"
        Me.dgvtbcFraht_DenumireAlternativa.Name = "dgvtbcFraht_DenumireAlternativa"
        Me.dgvtbcFraht_DenumireAlternativa.Visible = False
        Me.dgvtbcFraht_DenumireAlternativa.Width = 250
        '
        'dgvtbcFraht_UM
        '
        Me.dgvtbcFraht_UM.DataPropertyName = "UM"
        Me.dgvtbcFraht_UM.HeaderText = "UM"
        Me.dgvtbcFraht_UM.Name = "dgvtbcFraht_UM"
        Me.dgvtbcFraht_UM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcFraht_UM.Visible = False
        Me.dgvtbcFraht_UM.Width = 60
        '
        'dgvtbcFraht_Greutate
        '
        Me.dgvtbcFraht_Greutate.DataPropertyName = "GreutateUnitar"
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcFraht_Greutate.DefaultCellStyle = DataGridViewCellStyle92
        Me.dgvtbcFraht_Greutate.HeaderText = "Greutate unitar (kg)"
        Me.dgvtbcFraht_Greutate.Name = "dgvtbcFraht_Greutate"
        Me.dgvtbcFraht_Greutate.Visible = False
        Me.dgvtbcFraht_Greutate.Width = 60
        '
        'dgvtbcFraht_Cantitate
        '
        Me.dgvtbcFraht_Cantitate.DataPropertyName = "Cantitate"
        Me.dgvtbcFraht_Cantitate.HeaderText = "Cantitate"
        Me.dgvtbcFraht_Cantitate.Name = "dgvtbcFraht_Cantitate"
        Me.dgvtbcFraht_Cantitate.ReadOnly = True
        '
        'dgvtbcFraht_GreutateTotala
        '
        Me.dgvtbcFraht_GreutateTotala.DataPropertyName = "GreutateTotala"
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle93.NullValue = Nothing
        Me.dgvtbcFraht_GreutateTotala.DefaultCellStyle = DataGridViewCellStyle93
        Me.dgvtbcFraht_GreutateTotala.HeaderText = "Greutate totala (kg)"
        Me.dgvtbcFraht_GreutateTotala.Name = "dgvtbcFraht_GreutateTotala"
        Me.dgvtbcFraht_GreutateTotala.ReadOnly = True
        Me.dgvtbcFraht_GreutateTotala.Visible = False
        '
        'dgvtbcFraht_stringCalculFraht
        '
        Me.dgvtbcFraht_stringCalculFraht.DataPropertyName = "StringCalcul"
        Me.dgvtbcFraht_stringCalculFraht.HeaderText = "String de calcul fraht"
        Me.dgvtbcFraht_stringCalculFraht.Name = "dgvtbcFraht_stringCalculFraht"
        Me.dgvtbcFraht_stringCalculFraht.ReadOnly = True
        Me.dgvtbcFraht_stringCalculFraht.Visible = False
        '
        'dgvtbcFraht_PretFraht
        '
        Me.dgvtbcFraht_PretFraht.DataPropertyName = "PretFraht"
        Me.dgvtbcFraht_PretFraht.HeaderText = "Fraht (moneda/tona/km)"
        Me.dgvtbcFraht_PretFraht.Name = "dgvtbcFraht_PretFraht"
        Me.dgvtbcFraht_PretFraht.ReadOnly = True
        Me.dgvtbcFraht_PretFraht.Visible = False
        '
        'dgvtbcFraht_MonedaFraht
        '
        Me.dgvtbcFraht_MonedaFraht.DataPropertyName = "MonedaFraht"
        Me.dgvtbcFraht_MonedaFraht.HeaderText = "Moneda"
        Me.dgvtbcFraht_MonedaFraht.Name = "dgvtbcFraht_MonedaFraht"
        Me.dgvtbcFraht_MonedaFraht.ReadOnly = True
        Me.dgvtbcFraht_MonedaFraht.Visible = False
        '
        'dgvtbcFraht_MijlocTransport
        '
        Me.dgvtbcFraht_MijlocTransport.DataPropertyName = "MijlocTransport"
        Me.dgvtbcFraht_MijlocTransport.HeaderText = "Mijloc de transport"
        Me.dgvtbcFraht_MijlocTransport.Name = "dgvtbcFraht_MijlocTransport"
        Me.dgvtbcFraht_MijlocTransport.ReadOnly = True
        Me.dgvtbcFraht_MijlocTransport.Visible = False
        '
        'dgvtbcFraht_TipFraht
        '
        Me.dgvtbcFraht_TipFraht.DataPropertyName = "TipFraht"
        Me.dgvtbcFraht_TipFraht.HeaderText = "Tip"
        Me.dgvtbcFraht_TipFraht.Name = "dgvtbcFraht_TipFraht"
        Me.dgvtbcFraht_TipFraht.ReadOnly = True
        Me.dgvtbcFraht_TipFraht.Visible = False
        '
        'dgvtbcFraht_ProprietateFraht
        '
        Me.dgvtbcFraht_ProprietateFraht.DataPropertyName = "ProprietateFraht"
        Me.dgvtbcFraht_ProprietateFraht.HeaderText = "Proprietate"
        Me.dgvtbcFraht_ProprietateFraht.Name = "dgvtbcFraht_ProprietateFraht"
        Me.dgvtbcFraht_ProprietateFraht.ReadOnly = True
        Me.dgvtbcFraht_ProprietateFraht.Visible = False
        '
        'dgvtbcFraht_VitezaMedieFraht
        '
        Me.dgvtbcFraht_VitezaMedieFraht.DataPropertyName = "VitezaMedieFraht"
        Me.dgvtbcFraht_VitezaMedieFraht.HeaderText = "Viteza medie"
        Me.dgvtbcFraht_VitezaMedieFraht.Name = "dgvtbcFraht_VitezaMedieFraht"
        Me.dgvtbcFraht_VitezaMedieFraht.ReadOnly = True
        Me.dgvtbcFraht_VitezaMedieFraht.Visible = False
        '
        'dgvtbcFraht_CapacitateFraht
        '
        Me.dgvtbcFraht_CapacitateFraht.DataPropertyName = "CapacitateFraht"
        Me.dgvtbcFraht_CapacitateFraht.HeaderText = "Capacitate"
        Me.dgvtbcFraht_CapacitateFraht.Name = "dgvtbcFraht_CapacitateFraht"
        Me.dgvtbcFraht_CapacitateFraht.ReadOnly = True
        Me.dgvtbcFraht_CapacitateFraht.Visible = False
        '
        'dgvtbcFraht_PretFrahtIn
        '
        Me.dgvtbcFraht_PretFrahtIn.DataPropertyName = "PretUnitarFrahtIn"
        Me.dgvtbcFraht_PretFrahtIn.HeaderText = "Fraht in"
        Me.dgvtbcFraht_PretFrahtIn.Name = "dgvtbcFraht_PretFrahtIn"
        Me.dgvtbcFraht_PretFrahtIn.ReadOnly = True
        Me.dgvtbcFraht_PretFrahtIn.Visible = False
        '
        'dgvtbcFraht_DistantaFraht
        '
        Me.dgvtbcFraht_DistantaFraht.DataPropertyName = "DistantaFraht"
        Me.dgvtbcFraht_DistantaFraht.HeaderText = "Distanta (km)"
        Me.dgvtbcFraht_DistantaFraht.Name = "dgvtbcFraht_DistantaFraht"
        Me.dgvtbcFraht_DistantaFraht.ReadOnly = True
        Me.dgvtbcFraht_DistantaFraht.Visible = False
        '
        'dgvtbcFraht_ValoareFraht
        '
        Me.dgvtbcFraht_ValoareFraht.DataPropertyName = "ValoareFrahtIn"
        Me.dgvtbcFraht_ValoareFraht.HeaderText = "Valoare fraht"
        Me.dgvtbcFraht_ValoareFraht.Name = "dgvtbcFraht_ValoareFraht"
        Me.dgvtbcFraht_ValoareFraht.ReadOnly = True
        Me.dgvtbcFraht_ValoareFraht.Visible = False
        '
        'dgvtbcFraht_PondereFraht
        '
        Me.dgvtbcFraht_PondereFraht.DataPropertyName = "PondereFraht"
        Me.dgvtbcFraht_PondereFraht.HeaderText = "Pondere"
        Me.dgvtbcFraht_PondereFraht.Name = "dgvtbcFraht_PondereFraht"
        Me.dgvtbcFraht_PondereFraht.ReadOnly = True
        Me.dgvtbcFraht_PondereFraht.Visible = False
        '
        'dgvtbcFraht_CoeficientRevizuireFraht
        '
        Me.dgvtbcFraht_CoeficientRevizuireFraht.DataPropertyName = "CoeficientRevizuireFraht"
        Me.dgvtbcFraht_CoeficientRevizuireFraht.HeaderText = "Coeficient de revizuire"
        Me.dgvtbcFraht_CoeficientRevizuireFraht.Name = "dgvtbcFraht_CoeficientRevizuireFraht"
        Me.dgvtbcFraht_CoeficientRevizuireFraht.ReadOnly = True
        Me.dgvtbcFraht_CoeficientRevizuireFraht.Visible = False
        '
        'dgvtbcFraht_stringCalculFrahtdecontare
        '
        Me.dgvtbcFraht_stringCalculFrahtdecontare.DataPropertyName = "StringCalculDecontare"
        Me.dgvtbcFraht_stringCalculFrahtdecontare.HeaderText = "String de calcul"
        Me.dgvtbcFraht_stringCalculFrahtdecontare.Name = "dgvtbcFraht_stringCalculFrahtdecontare"
        Me.dgvtbcFraht_stringCalculFrahtdecontare.ReadOnly = True
        Me.dgvtbcFraht_stringCalculFrahtdecontare.Visible = False
        '
        'dgvtbcFraht_PretFrahtDecontare
        '
        Me.dgvtbcFraht_PretFrahtDecontare.DataPropertyName = "PretFrahtDecontare"
        Me.dgvtbcFraht_PretFrahtDecontare.HeaderText = "Fraht (moneda/tona/km)"
        Me.dgvtbcFraht_PretFrahtDecontare.Name = "dgvtbcFraht_PretFrahtDecontare"
        Me.dgvtbcFraht_PretFrahtDecontare.ReadOnly = True
        Me.dgvtbcFraht_PretFrahtDecontare.Visible = False
        '
        'dgvtbcFraht_MonedaFrahtDecontare
        '
        Me.dgvtbcFraht_MonedaFrahtDecontare.DataPropertyName = "MonedaFrahtDecontare"
        Me.dgvtbcFraht_MonedaFrahtDecontare.HeaderText = "Moneda"
        Me.dgvtbcFraht_MonedaFrahtDecontare.Name = "dgvtbcFraht_MonedaFrahtDecontare"
        Me.dgvtbcFraht_MonedaFrahtDecontare.ReadOnly = True
        Me.dgvtbcFraht_MonedaFrahtDecontare.Visible = False
        '
        'dgvtbcFraht_PretFrahtIndecontare
        '
        Me.dgvtbcFraht_PretFrahtIndecontare.DataPropertyName = "FrahtInDecontare"
        Me.dgvtbcFraht_PretFrahtIndecontare.HeaderText = "Fraht in"
        Me.dgvtbcFraht_PretFrahtIndecontare.Name = "dgvtbcFraht_PretFrahtIndecontare"
        Me.dgvtbcFraht_PretFrahtIndecontare.ReadOnly = True
        Me.dgvtbcFraht_PretFrahtIndecontare.Visible = False
        '
        'dgvtbcFraht_ValoareFrahtInDecontare
        '
        Me.dgvtbcFraht_ValoareFrahtInDecontare.DataPropertyName = "ValoareFrahtInDecontare"
        Me.dgvtbcFraht_ValoareFrahtInDecontare.HeaderText = "Valoare fraht in"
        Me.dgvtbcFraht_ValoareFrahtInDecontare.Name = "dgvtbcFraht_ValoareFrahtInDecontare"
        Me.dgvtbcFraht_ValoareFrahtInDecontare.ReadOnly = True
        Me.dgvtbcFraht_ValoareFrahtInDecontare.Visible = False
        '
        'dgvtbcFraht_ProcentActualizareFraht
        '
        Me.dgvtbcFraht_ProcentActualizareFraht.DataPropertyName = "ProcentActualizare"
        Me.dgvtbcFraht_ProcentActualizareFraht.HeaderText = "Procent de actualizare fraht"
        Me.dgvtbcFraht_ProcentActualizareFraht.Name = "dgvtbcFraht_ProcentActualizareFraht"
        Me.dgvtbcFraht_ProcentActualizareFraht.ReadOnly = True
        Me.dgvtbcFraht_ProcentActualizareFraht.Visible = False
        '
        'pnlRadioButoane
        '
        Me.pnlRadioButoane.Controls.Add(Me.rbtFraht)
        Me.pnlRadioButoane.Controls.Add(Me.rbtTransport)
        Me.pnlRadioButoane.Controls.Add(Me.rbtUtilaj)
        Me.pnlRadioButoane.Controls.Add(Me.rbtManopera)
        Me.pnlRadioButoane.Controls.Add(Me.rbtMateriale)
        Me.pnlRadioButoane.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRadioButoane.Location = New System.Drawing.Point(0, 39)
        Me.pnlRadioButoane.Name = "pnlRadioButoane"
        Me.pnlRadioButoane.Size = New System.Drawing.Size(1371, 23)
        Me.pnlRadioButoane.TabIndex = 27
        '
        'rbtFraht
        '
        Me.rbtFraht.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtFraht.AutoSize = True
        Me.rbtFraht.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtFraht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtFraht.ForeColor = System.Drawing.Color.Blue
        Me.rbtFraht.Location = New System.Drawing.Point(259, 0)
        Me.rbtFraht.Name = "rbtFraht"
        Me.rbtFraht.Size = New System.Drawing.Size(46, 23)
        Me.rbtFraht.TabIndex = 9
        Me.rbtFraht.Text = "Fraht"
        Me.rbtFraht.UseVisualStyleBackColor = True
        '
        'rbtTransport
        '
        Me.rbtTransport.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtTransport.AutoSize = True
        Me.rbtTransport.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtTransport.ForeColor = System.Drawing.Color.Blue
        Me.rbtTransport.Location = New System.Drawing.Point(188, 0)
        Me.rbtTransport.Name = "rbtTransport"
        Me.rbtTransport.Size = New System.Drawing.Size(71, 23)
        Me.rbtTransport.TabIndex = 8
        Me.rbtTransport.Text = "Transport"
        Me.rbtTransport.UseVisualStyleBackColor = True
        '
        'rbtUtilaj
        '
        Me.rbtUtilaj.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtUtilaj.AutoSize = True
        Me.rbtUtilaj.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtUtilaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtUtilaj.ForeColor = System.Drawing.Color.Blue
        Me.rbtUtilaj.Location = New System.Drawing.Point(142, 0)
        Me.rbtUtilaj.Name = "rbtUtilaj"
        Me.rbtUtilaj.Size = New System.Drawing.Size(46, 23)
        Me.rbtUtilaj.TabIndex = 7
        Me.rbtUtilaj.Text = "Utilaj"
        Me.rbtUtilaj.UseVisualStyleBackColor = True
        '
        'rbtManopera
        '
        Me.rbtManopera.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtManopera.AutoSize = True
        Me.rbtManopera.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtManopera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtManopera.ForeColor = System.Drawing.Color.Blue
        Me.rbtManopera.Location = New System.Drawing.Point(69, 0)
        Me.rbtManopera.Name = "rbtManopera"
        Me.rbtManopera.Size = New System.Drawing.Size(73, 23)
        Me.rbtManopera.TabIndex = 6
        Me.rbtManopera.Text = "Manopera"
        Me.rbtManopera.UseVisualStyleBackColor = True
        '
        'rbtMateriale
        '
        Me.rbtMateriale.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtMateriale.AutoSize = True
        Me.rbtMateriale.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtMateriale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtMateriale.ForeColor = System.Drawing.Color.Blue
        Me.rbtMateriale.Location = New System.Drawing.Point(0, 0)
        Me.rbtMateriale.Name = "rbtMateriale"
        Me.rbtMateriale.Size = New System.Drawing.Size(69, 23)
        Me.rbtMateriale.TabIndex = 5
        Me.rbtMateriale.Text = "Materiale"
        Me.rbtMateriale.UseVisualStyleBackColor = True
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(1371, 39)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(5, 328)
        Me.Splitter2.TabIndex = 25
        Me.Splitter2.TabStop = False
        Me.Splitter2.Visible = False
        '
        'DataGridViewExempluRecapitulatie1
        '
        Me.DataGridViewExempluRecapitulatie1.AfiseazaButonExport = True
        Me.DataGridViewExempluRecapitulatie1.AfiseazaButonExportPermanent = False
        Me.DataGridViewExempluRecapitulatie1.AllowUserToAddRows = False
        Me.DataGridViewExempluRecapitulatie1.AllowUserToDeleteRows = False
        Me.DataGridViewExempluRecapitulatie1.AutoGerenareColoane = False
        Me.DataGridViewExempluRecapitulatie1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewExempluRecapitulatie1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewExempluRecapitulatie1.Dock = System.Windows.Forms.DockStyle.Right
        Me.DataGridViewExempluRecapitulatie1.FormatProcente = "#,#0.00"
        Me.DataGridViewExempluRecapitulatie1.FormatValori = "#,#0.00"
        Me.DataGridViewExempluRecapitulatie1.Location = New System.Drawing.Point(1376, 39)
        Me.DataGridViewExempluRecapitulatie1.Name = "DataGridViewExempluRecapitulatie1"
        Me.DataGridViewExempluRecapitulatie1.PermiteEditareaMultipla = False
        DataGridViewCellStyle94.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle94.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewExempluRecapitulatie1.RowsDefaultCellStyle = DataGridViewCellStyle94
        Me.DataGridViewExempluRecapitulatie1.Size = New System.Drawing.Size(126, 328)
        Me.DataGridViewExempluRecapitulatie1.TabIndex = 24
        Me.DataGridViewExempluRecapitulatie1.Visible = False
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter3.Location = New System.Drawing.Point(0, 367)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(1502, 4)
        Me.Splitter3.TabIndex = 26
        Me.Splitter3.TabStop = False
        '
        'tlsListaPreturi
        '
        Me.tlsListaPreturi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnAfisare, Me.tsbtnCaracteristici, Me.tsbtnCalculeazaPonderiPreturi, Me.ToolStripSeparator6, Me.tsbtnAdaugare, Me.tsbtnStergere, Me.ToolStripSeparator7, Me.tsbPreturiReferintaResursa, Me.tsbPreturiFavoriteResursa, Me.ToolStripSeparator8, Me.tsbtnResursaBeneficiar, Me.tsbtnPreluarePretDinInvestitii, Me.tsbtnSalvarePreturiInBP, Me.tsbtnPreluarePretDinBazaPret, Me.tsbtnComparativBP, Me.ToolStripSeparator18, Me.tsbUniformizarePreturi, Me.ToolStripSeparator9, Me.tsbtnStatistici, Me.ToolStripSeparator5, Me.tsbtnCautare, Me.tsb___Cautare___btnAnterior, Me.tsb___Cautare___tstbCautare, Me.tsb___Cautare___btnUrmator, Me.tsbtnSalvare, Me.tsbtnAfiseazaSumare, Me.tsbtnOptiuniCalculare, Me.ToolStripSeparator11, Me.tsbtnCopytoclipboard, Me.tsbtnExportToExcel, Me.ToolStripSeparator10, Me.tsbtnCalcul, Me.tsbtnIesire})
        Me.tlsListaPreturi.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tlsListaPreturi.Location = New System.Drawing.Point(0, 0)
        Me.tlsListaPreturi.Name = "tlsListaPreturi"
        Me.tlsListaPreturi.Size = New System.Drawing.Size(1502, 39)
        Me.tlsListaPreturi.TabIndex = 18
        Me.tlsListaPreturi.Text = "ToolStrip1"
        '
        'tsbtnAfisare
        '
        Me.tsbtnAfisare.AutoSize = False
        Me.tsbtnAfisare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfisare.Image = My.Resources.Resources.Diverse_TreeIcon
        Me.tsbtnAfisare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAfisare.Name = "tsbtnAfisare"
        Me.tsbtnAfisare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfisare.Text = "Afisare"
        '
        'tsbtnCaracteristici
        '
        Me.tsbtnCaracteristici.AutoSize = False
        Me.tsbtnCaracteristici.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCaracteristici.Image = My.Resources.Resources.General_Configurare
        Me.tsbtnCaracteristici.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCaracteristici.Name = "tsbtnCaracteristici"
        Me.tsbtnCaracteristici.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCaracteristici.Text = "Caracteristici"
        '
        'tsbtnCalculeazaPonderiPreturi
        '
        Me.tsbtnCalculeazaPonderiPreturi.AutoSize = False
        Me.tsbtnCalculeazaPonderiPreturi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCalculeazaPonderiPreturi.Image = My.Resources.Resources.aaaaaa___Functii
        Me.tsbtnCalculeazaPonderiPreturi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCalculeazaPonderiPreturi.Name = "tsbtnCalculeazaPonderiPreturi"
        Me.tsbtnCalculeazaPonderiPreturi.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCalculeazaPonderiPreturi.Text = "Calculeaza" & ChrW(13) & ChrW(10) & "Ponderi"
        Me.tsbtnCalculeazaPonderiPreturi.ToolTipText = "Calculeaza Ponderi Valoare Resurse in Total Valoare"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnAdaugare
        '
        Me.tsbtnAdaugare.AutoSize = False
        Me.tsbtnAdaugare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAdaugare.Image = My.Resources.Resources.Investitii_Actiune_Adaugare_DosarRaportare
        Me.tsbtnAdaugare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAdaugare.Name = "tsbtnAdaugare"
        Me.tsbtnAdaugare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAdaugare.Text = "Adaugare"
        '
        'tsbtnStergere
        '
        Me.tsbtnStergere.AutoSize = False
        Me.tsbtnStergere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnStergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsbtnStergere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnStergere.Name = "tsbtnStergere"
        Me.tsbtnStergere.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnStergere.Text = "Stergere"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.AutoSize = False
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 36)
        '
        'tsbPreturiReferintaResursa
        '
        Me.tsbPreturiReferintaResursa.AutoSize = False
        Me.tsbPreturiReferintaResursa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreturiReferintaResursa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualReferintaResursa, Me.tsmiPretMaximReferintaResursa, Me.tsmiPretMediuReferintaResursa, Me.tsmiPretMinimReferintaResursa})
        Me.tsbPreturiReferintaResursa.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsbPreturiReferintaResursa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreturiReferintaResursa.Name = "tsbPreturiReferintaResursa"
        Me.tsbPreturiReferintaResursa.Size = New System.Drawing.Size(42, 36)
        Me.tsbPreturiReferintaResursa.Text = "Preturi de referinta"
        Me.tsbPreturiReferintaResursa.ToolTipText = "Preturi de referinta"
        '
        'tsmiPretActualReferintaResursa
        '
        Me.tsmiPretActualReferintaResursa.Name = "tsmiPretActualReferintaResursa"
        Me.tsmiPretActualReferintaResursa.Size = New System.Drawing.Size(152, 22)
        Me.tsmiPretActualReferintaResursa.Text = "Actual"
        '
        'tsmiPretMaximReferintaResursa
        '
        Me.tsmiPretMaximReferintaResursa.Name = "tsmiPretMaximReferintaResursa"
        Me.tsmiPretMaximReferintaResursa.Size = New System.Drawing.Size(152, 22)
        Me.tsmiPretMaximReferintaResursa.Text = "Maxim"
        '
        'tsmiPretMediuReferintaResursa
        '
        Me.tsmiPretMediuReferintaResursa.Name = "tsmiPretMediuReferintaResursa"
        Me.tsmiPretMediuReferintaResursa.Size = New System.Drawing.Size(152, 22)
        Me.tsmiPretMediuReferintaResursa.Text = "Mediu"
        '
        'tsmiPretMinimReferintaResursa
        '
        Me.tsmiPretMinimReferintaResursa.Name = "tsmiPretMinimReferintaResursa"
        Me.tsmiPretMinimReferintaResursa.Size = New System.Drawing.Size(152, 22)
        Me.tsmiPretMinimReferintaResursa.Text = "Minim"
        '
        'tsbPreturiFavoriteResursa
        '
        Me.tsbPreturiFavoriteResursa.AutoSize = False
        Me.tsbPreturiFavoriteResursa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    End Sub
End Class
