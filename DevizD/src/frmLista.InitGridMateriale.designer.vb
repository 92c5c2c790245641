Partial Class frmLista
     Inherits System.Windows.Forms.Form

     'NOTE: The following procedure is required by the Windows Form Designer
     'It can be modified using the Windows Form Designer.  
     'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvListaPreturiMateriale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListaPreturiMateriale.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbcMaterial_codResursa, Me.dgvtbcMaterial_IndexPretReferinta, Me.dgvtbcMaterial_codPretSursa, Me.dgvtbcMaterial_codSursa, Me.dgvtbcMaterial_Pret449, Me.dgvtbcMaterial_Tip, Me.dgvtbcMaterial_Cod, Me.dgvtbcMaterial_Denumire, Me.dgvtbcMaterial_DenumireAlternativa, Me.dgvtbcMaterial_UM, Me.dgvtbcMaterial_NrOferteFavorite, Me.dgvtbcMaterial_Semnificativ, Me.dgvtbcMaterial_Cantitate, Me.dgvtbcMaterial_CantitateBeneficiar, Me.dgvtbcMaterial_Pret, Me.dgvtbcMaterial_Moneda, Me.dgvtbcMaterial_DenumirePartener, Me.dgvtbcMaterial_codPartener, Me.dgvtbcMaterial_PretUnitarIn, Me.dgvtbcMaterial_ValoareIn, Me.dgvtbcMaterial_ResursaTransportataSantier, Me.dgvtbcMaterial_Pondere, Me.dgvtbcMaterial_CantitateRealizata, Me.dgvtbcMaterial_CantitateSuplimentara, Me.dgvtbcMaterial_CantitateRenuntata, Me.dgvtbcMaterial_GreutateTotalaDecontare, Me.dgvtbcMaterial_GrupaCAEN, Me.dgvtbcMaterial_ICPCAEN, Me.dgvtbcMaterial_btnICPCAENOfertare, Me.dgvtbcMaterial_ICPCAENDEcontare, Me.dgvtbcMaterial_btnICPCAENDecontare, Me.dgvtbcMaterial_ICTP, Me.dgvtbcMaterial_ICTPDecontare, Me.dgvtbcMaterial_CoeficientRevizuire, Me.dgvtbcMaterial_PretUnitarDecontare, Me.dgvtbcMaterial_MonedaDecontare, Me.dgvtbcMaterial_FurnizorDecontare, Me.dgvtbcMaterial_codPartenerdecontare, Me.dgvtbcMaterial_PretUnitarInDecontare, Me.dgvtbcMaterial_ValoareIndecontare, Me.dgvtbcMaterial_IndiceActualizare, Me.dgvtbcMaterial_TipPret})
        Me.dgvListaPreturiMateriale.ContextMenuStrip = Me.cmsListaPreturiMateriale
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaPreturiMateriale.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvListaPreturiMateriale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvListaPreturiMateriale.Location = New System.Drawing.Point(0, 0)
        Me.dgvListaPreturiMateriale.Name = "dgvListaPreturiMateriale"
        Me.dgvListaPreturiMateriale.PermiteEditareaMultipla = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiMateriale.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvListaPreturiMateriale.Size = New System.Drawing.Size(1363, 275)
        Me.dgvListaPreturiMateriale.TabIndex = 0
        '
        'dgvtbcMaterial_codResursa
        '
        Me.dgvtbcMaterial_codResursa.DataPropertyName = "codResursa"
        Me.dgvtbcMaterial_codResursa.HeaderText = "codResursa"
        Me.dgvtbcMaterial_codResursa.Name = "dgvtbcMaterial_codResursa"
        Me.dgvtbcMaterial_codResursa.ReadOnly = True
        Me.dgvtbcMaterial_codResursa.Visible = False
        '
        'dgvtbcMaterial_IndexPretReferinta
        '
        Me.dgvtbcMaterial_IndexPretReferinta.DataPropertyName = "IndexPretReferinta"
        Me.dgvtbcMaterial_IndexPretReferinta.HeaderText = "IndexPretReferinta"
        Me.dgvtbcMaterial_IndexPretReferinta.Name = "dgvtbcMaterial_IndexPretReferinta"
        Me.dgvtbcMaterial_IndexPretReferinta.ReadOnly = True
        Me.dgvtbcMaterial_IndexPretReferinta.Visible = False
        '
        'dgvtbcMaterial_codPretSursa
        '
        Me.dgvtbcMaterial_codPretSursa.DataPropertyName = "codPretSursa"
        Me.dgvtbcMaterial_codPretSursa.HeaderText = "codPretSursa"
        Me.dgvtbcMaterial_codPretSursa.Name = "dgvtbcMaterial_codPretSursa"
        Me.dgvtbcMaterial_codPretSursa.ReadOnly = True
        Me.dgvtbcMaterial_codPretSursa.Visible = False
        '
        'dgvtbcMaterial_codSursa
        '
        Me.dgvtbcMaterial_codSursa.DataPropertyName = "codSursa"
        Me.dgvtbcMaterial_codSursa.HeaderText = "codSursa"
        Me.dgvtbcMaterial_codSursa.Name = "dgvtbcMaterial_codSursa"
        Me.dgvtbcMaterial_codSursa.ReadOnly = True
        Me.dgvtbcMaterial_codSursa.Visible = False
        '
        'dgvtbcMaterial_Pret449
        '
        Me.dgvtbcMaterial_Pret449.DataPropertyName = "Pret449"
        Me.dgvtbcMaterial_Pret449.HeaderText = "Pret449"
        Me.dgvtbcMaterial_Pret449.Name = "dgvtbcMaterial_Pret449"
        Me.dgvtbcMaterial_Pret449.ReadOnly = True
        Me.dgvtbcMaterial_Pret449.Visible = False
        '
        'dgvtbcMaterial_Tip
        '
        Me.dgvtbcMaterial_Tip.DataPropertyName = "Tip"
        Me.dgvtbcMaterial_Tip.HeaderText = "Tip"
        Me.dgvtbcMaterial_Tip.Name = "dgvtbcMaterial_Tip"
        Me.dgvtbcMaterial_Tip.ReadOnly = True
        Me.dgvtbcMaterial_Tip.Visible = False
        '
        'dgvtbcMaterial_Cod
        '
        Me.dgvtbcMaterial_Cod.DataPropertyName = "Cod"
        Me.dgvtbcMaterial_Cod.HeaderText = "Cod"
        Me.dgvtbcMaterial_Cod.Name = "dgvtbcMaterial_Cod"
        Me.dgvtbcMaterial_Cod.ReadOnly = True
        Me.dgvtbcMaterial_Cod.Visible = False
        Me.dgvtbcMaterial_Cod.Width = 70
        '
        'dgvtbcMaterial_Denumire
        '
        Me.dgvtbcMaterial_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbcMaterial_Denumire.HeaderText = "DenumireOriginala"
        Me.dgvtbcMaterial_Denumire.Name = "dgvtbcMaterial_Denumire"
        Me.dgvtbcMaterial_Denumire.Visible = False
        Me.dgvtbcMaterial_Denumire.Width = 250
        '
        'dgvtbcMaterial_DenumireAlternativa
        '
        Me.dgvtbcMaterial_DenumireAlternativa.DataPropertyName = "DenumireAlternativa"
        Me.dgvtbcMaterial_DenumireAlternativa.HeaderText = "Denumire"
        Me.dgvtbcMaterial_DenumireAlternativa.Name = "dgvtbcMaterial_DenumireAlternativa"
        Me.dgvtbcMaterial_DenumireAlternativa.Visible = False
        Me.dgvtbcMaterial_DenumireAlternativa.Width = 250
        '
        'dgvtbcMaterial_UM
        '
        Me.dgvtbcMaterial_UM.DataPropertyName = "UM"
        Me.dgvtbcMaterial_UM.HeaderText = "UM"
        Me.dgvtbcMaterial_UM.Name = "dgvtbcMaterial_UM"
        Me.dgvtbcMaterial_UM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcMaterial_UM.Visible = False
        Me.dgvtbcMaterial_UM.Width = 60
        '
        'dgvtbcMaterial_NrOferteFavorite
        '
        Me.dgvtbcMaterial_NrOferteFavorite.DataPropertyName = "NrOferteFavorite"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_NrOferteFavorite.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvtbcMaterial_NrOferteFavorite.HeaderText = "Nr. oferte reprezentative"
        Me.dgvtbcMaterial_NrOferteFavorite.Name = "dgvtbcMaterial_NrOferteFavorite"
        Me.dgvtbcMaterial_NrOferteFavorite.ReadOnly = True
        Me.dgvtbcMaterial_NrOferteFavorite.Visible = False
        '
        'dgvtbcMaterial_Semnificativ
        '
        Me.dgvtbcMaterial_Semnificativ.DataPropertyName = "Semnificativ"
        Me.dgvtbcMaterial_Semnificativ.HeaderText = "Semnificativ"
        Me.dgvtbcMaterial_Semnificativ.Name = "dgvtbcMaterial_Semnificativ"
        Me.dgvtbcMaterial_Semnificativ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgvtbcMaterial_Semnificativ.Visible = False
        Me.dgvtbcMaterial_Semnificativ.Width = 30
        '
        'dgvtbcMaterial_Cantitate
        '
        Me.dgvtbcMaterial_Cantitate.DataPropertyName = "Cantitate"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.NullValue = Nothing
        Me.dgvtbcMaterial_Cantitate.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvtbcMaterial_Cantitate.HeaderText = "Cantitate"
        Me.dgvtbcMaterial_Cantitate.Name = "dgvtbcMaterial_Cantitate"
        Me.dgvtbcMaterial_Cantitate.ReadOnly = True
        Me.dgvtbcMaterial_Cantitate.Visible = False
        '
        'dgvtbcMaterial_CantitateBeneficiar
        '
        Me.dgvtbcMaterial_CantitateBeneficiar.DataPropertyName = "CantitateBeneficiar"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.NullValue = Nothing
        Me.dgvtbcMaterial_CantitateBeneficiar.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvtbcMaterial_CantitateBeneficiar.HeaderText = "Cantitate beneficiar"
        Me.dgvtbcMaterial_CantitateBeneficiar.Name = "dgvtbcMaterial_CantitateBeneficiar"
        Me.dgvtbcMaterial_CantitateBeneficiar.Visible = False
        '
        'dgvtbcMaterial_Pret
        '
        Me.dgvtbcMaterial_Pret.DataPropertyName = "PretUnitar"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_Pret.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvtbcMaterial_Pret.HeaderText = "Pret unitar"
        Me.dgvtbcMaterial_Pret.Name = "dgvtbcMaterial_Pret"
        Me.dgvtbcMaterial_Pret.Visible = False
        Me.dgvtbcMaterial_Pret.Width = 60
        '
        'dgvtbcMaterial_Moneda
        '
        Me.dgvtbcMaterial_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbcMaterial_Moneda.HeaderText = "Moneda"
        Me.dgvtbcMaterial_Moneda.Name = "dgvtbcMaterial_Moneda"
        Me.dgvtbcMaterial_Moneda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcMaterial_Moneda.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcMaterial_Moneda.Visible = False
        Me.dgvtbcMaterial_Moneda.Width = 60
        '
        'dgvtbcMaterial_DenumirePartener
        '
        Me.dgvtbcMaterial_DenumirePartener.DataPropertyName = "Furnizor"
        Me.dgvtbcMaterial_DenumirePartener.HeaderText = "Furnizor"
        Me.dgvtbcMaterial_DenumirePartener.Name = "dgvtbcMaterial_DenumirePartener"
        Me.dgvtbcMaterial_DenumirePartener.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcMaterial_DenumirePartener.Visible = False
        Me.dgvtbcMaterial_DenumirePartener.Width = 150
        '
        'dgvtbcMaterial_codPartener
        '
        Me.dgvtbcMaterial_codPartener.DataPropertyName = "codPartener"
        Me.dgvtbcMaterial_codPartener.HeaderText = "codPartener"
        Me.dgvtbcMaterial_codPartener.Name = "dgvtbcMaterial_codPartener"
        Me.dgvtbcMaterial_codPartener.ReadOnly = True
        Me.dgvtbcMaterial_codPartener.Visible = False
        '
        'dgvtbcMaterial_PretUnitarIn
        '
        Me.dgvtbcMaterial_PretUnitarIn.DataPropertyName = "PretUnitarIn"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_PretUnitarIn.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvtbcMaterial_PretUnitarIn.HeaderText = "Pret unitar in"
        Me.dgvtbcMaterial_PretUnitarIn.Name = "dgvtbcMaterial_PretUnitarIn"
        Me.dgvtbcMaterial_PretUnitarIn.ReadOnly = True
        Me.dgvtbcMaterial_PretUnitarIn.Visible = False
        '
        'dgvtbcMaterial_ValoareIn
        '
        Me.dgvtbcMaterial_ValoareIn.DataPropertyName = "ValoareIn"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_ValoareIn.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvtbcMaterial_ValoareIn.HeaderText = "Valoare in"
        Me.dgvtbcMaterial_ValoareIn.Name = "dgvtbcMaterial_ValoareIn"
        Me.dgvtbcMaterial_ValoareIn.ReadOnly = True
        Me.dgvtbcMaterial_ValoareIn.Visible = False
        '
        'dgvtbcMaterial_ResursaTransportataSantier
        '
        Me.dgvtbcMaterial_ResursaTransportataSantier.DataPropertyName = "ResursaTransportataSantier"
        Me.dgvtbcMaterial_ResursaTransportataSantier.HeaderText = "Vagonabil"
        Me.dgvtbcMaterial_ResursaTransportataSantier.Name = "dgvtbcMaterial_ResursaTransportataSantier"
        Me.dgvtbcMaterial_ResursaTransportataSantier.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgvtbcMaterial_ResursaTransportataSantier.Visible = False
        Me.dgvtbcMaterial_ResursaTransportataSantier.Width = 90
        '
        'dgvtbcMaterial_Pondere
        '
        Me.dgvtbcMaterial_Pondere.DataPropertyName = "Pondere"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_Pondere.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvtbcMaterial_Pondere.HeaderText = "Pondere"
        Me.dgvtbcMaterial_Pondere.Name = "dgvtbcMaterial_Pondere"
        Me.dgvtbcMaterial_Pondere.ReadOnly = True
        Me.dgvtbcMaterial_Pondere.Visible = False
        '
        'dgvtbcMaterial_CantitateRealizata
        '
        Me.dgvtbcMaterial_CantitateRealizata.DataPropertyName = "CantitateRealizata"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_CantitateRealizata.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvtbcMaterial_CantitateRealizata.HeaderText = "Cantitate realizata"
        Me.dgvtbcMaterial_CantitateRealizata.Name = "dgvtbcMaterial_CantitateRealizata"
        Me.dgvtbcMaterial_CantitateRealizata.ReadOnly = True
        Me.dgvtbcMaterial_CantitateRealizata.Visible = False
        '
        'dgvtbcMaterial_CantitateSuplimentara
        '
        Me.dgvtbcMaterial_CantitateSuplimentara.DataPropertyName = "CantitateSuplimentara"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_CantitateSuplimentara.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvtbcMaterial_CantitateSuplimentara.HeaderText = "Cantitate suplimentara"
        Me.dgvtbcMaterial_CantitateSuplimentara.Name = "dgvtbcMaterial_CantitateSuplimentara"
        Me.dgvtbcMaterial_CantitateSuplimentara.ReadOnly = True
        Me.dgvtbcMaterial_CantitateSuplimentara.Visible = False
        '
        'dgvtbcMaterial_CantitateRenuntata
        '
        Me.dgvtbcMaterial_CantitateRenuntata.DataPropertyName = "cantitateRenuntata"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_CantitateRenuntata.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvtbcMaterial_CantitateRenuntata.HeaderText = "Cantitate renuntata"
        Me.dgvtbcMaterial_CantitateRenuntata.Name = "dgvtbcMaterial_CantitateRenuntata"
        Me.dgvtbcMaterial_CantitateRenuntata.ReadOnly = True
        Me.dgvtbcMaterial_CantitateRenuntata.Visible = False
        '
        'dgvtbcMaterial_GreutateTotalaDecontare
        '
        Me.dgvtbcMaterial_GreutateTotalaDecontare.DataPropertyName = "GreutateTotalaDecontata"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_GreutateTotalaDecontare.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvtbcMaterial_GreutateTotalaDecontare.HeaderText = "Greutate totala"
        Me.dgvtbcMaterial_GreutateTotalaDecontare.Name = "dgvtbcMaterial_GreutateTotalaDecontare"
        Me.dgvtbcMaterial_GreutateTotalaDecontare.ReadOnly = True
        Me.dgvtbcMaterial_GreutateTotalaDecontare.Visible = False
        '
        'dgvtbcMaterial_GrupaCAEN
        '
        Me.dgvtbcMaterial_GrupaCAEN.DataPropertyName = "GrupaCAEN"
        Me.dgvtbcMaterial_GrupaCAEN.HeaderText = "Grupa CAEN"
        Me.dgvtbcMaterial_GrupaCAEN.Name = "dgvtbcMaterial_GrupaCAEN"
        Me.dgvtbcMaterial_GrupaCAEN.ReadOnly = True
        Me.dgvtbcMaterial_GrupaCAEN.Visible = False
        '
        'dgvtbcMaterial_ICPCAEN
        '
        Me.dgvtbcMaterial_ICPCAEN.DataPropertyName = "ICPCAEN"
        Me.dgvtbcMaterial_ICPCAEN.HeaderText = "ICP / CAEN"
        Me.dgvtbcMaterial_ICPCAEN.Name = "dgvtbcMaterial_ICPCAEN"
        Me.dgvtbcMaterial_ICPCAEN.ReadOnly = True
        Me.dgvtbcMaterial_ICPCAEN.Visible = False
        '
        'dgvtbcMaterial_btnICPCAENOfertare
        '
        Me.dgvtbcMaterial_btnICPCAENOfertare.HeaderText = ""
        Me.dgvtbcMaterial_btnICPCAENOfertare.Name = "dgvtbcMaterial_btnICPCAENOfertare"
        Me.dgvtbcMaterial_btnICPCAENOfertare.Text = "..."
        Me.dgvtbcMaterial_btnICPCAENOfertare.Visible = False
        Me.dgvtbcMaterial_btnICPCAENOfertare.Width = 20
        '
        'dgvtbcMaterial_ICPCAENDEcontare
        '
        Me.dgvtbcMaterial_ICPCAENDEcontare.DataPropertyName = "ICPCAENDecontare"
        Me.dgvtbcMaterial_ICPCAENDEcontare.HeaderText = "ICP/CAEN"
        Me.dgvtbcMaterial_ICPCAENDEcontare.Name = "dgvtbcMaterial_ICPCAENDEcontare"
        Me.dgvtbcMaterial_ICPCAENDEcontare.ReadOnly = True
        Me.dgvtbcMaterial_ICPCAENDEcontare.Visible = False
        '
        'dgvtbcMaterial_btnICPCAENDecontare
        '
        Me.dgvtbcMaterial_btnICPCAENDecontare.HeaderText = ""
        Me.dgvtbcMaterial_btnICPCAENDecontare.Name = "dgvtbcMaterial_btnICPCAENDecontare"
        Me.dgvtbcMaterial_btnICPCAENDecontare.Text = "..."
        Me.dgvtbcMaterial_btnICPCAENDecontare.Visible = False
        Me.dgvtbcMaterial_btnICPCAENDecontare.Width = 20
        '
        'dgvtbcMaterial_ICTP
        '
        Me.dgvtbcMaterial_ICTP.DataPropertyName = "ICTP"
        Me.dgvtbcMaterial_ICTP.HeaderText = "ICTP"
        Me.dgvtbcMaterial_ICTP.Name = "dgvtbcMaterial_ICTP"
        Me.dgvtbcMaterial_ICTP.ReadOnly = True
        Me.dgvtbcMaterial_ICTP.Visible = False
        '
        'dgvtbcMaterial_ICTPDecontare
        '
        Me.dgvtbcMaterial_ICTPDecontare.DataPropertyName = "ICTPDecontare"
        Me.dgvtbcMaterial_ICTPDecontare.HeaderText = "ICTP"
        Me.dgvtbcMaterial_ICTPDecontare.Name = "dgvtbcMaterial_ICTPDecontare"
        Me.dgvtbcMaterial_ICTPDecontare.ReadOnly = True
        Me.dgvtbcMaterial_ICTPDecontare.Visible = False
        '
        'dgvtbcMaterial_CoeficientRevizuire
        '
        Me.dgvtbcMaterial_CoeficientRevizuire.DataPropertyName = "CoeficientRevizuire"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcMaterial_CoeficientRevizuire.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvtbcMaterial_CoeficientRevizuire.HeaderText = "Coeficient revizuire"
        Me.dgvtbcMaterial_CoeficientRevizuire.Name = "dgvtbcMaterial_CoeficientRevizuire"
        Me.dgvtbcMaterial_CoeficientRevizuire.ReadOnly = True
        Me.dgvtbcMaterial_CoeficientRevizuire.Visible = False
        '
        'dgvtbcMaterial_PretUnitarDecontare
        '
        Me.dgvtbcMaterial_PretUnitarDecontare.DataPropertyName = "PretUnitarDecontare"
        Me.dgvtbcMaterial_PretUnitarDecontare.HeaderText = "Pret unitar"
        Me.dgvtbcMaterial_PretUnitarDecontare.Name = "dgvtbcMaterial_PretUnitarDecontare"
        Me.dgvtbcMaterial_PretUnitarDecontare.ReadOnly = True
        Me.dgvtbcMaterial_PretUnitarDecontare.Visible = False
        '
        'dgvtbcMaterial_MonedaDecontare
        '
        Me.dgvtbcMaterial_MonedaDecontare.DataPropertyName = "MonedaDecontare"
        Me.dgvtbcMaterial_MonedaDecontare.HeaderText = "Moneda"
        Me.dgvtbcMaterial_MonedaDecontare.Name = "dgvtbcMaterial_MonedaDecontare"
        Me.dgvtbcMaterial_MonedaDecontare.ReadOnly = True
        Me.dgvtbcMaterial_MonedaDecontare.Visible = False
        '
        'dgvtbcMaterial_FurnizorDecontare
        '
        Me.dgvtbcMaterial_FurnizorDecontare.DataPropertyName = "FurnizorDecontare"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        Me.dgvtbcMaterial_FurnizorDecontare.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvtbcMaterial_FurnizorDecontare.HeaderText = "Furnizor"
        Me.dgvtbcMaterial_FurnizorDecontare.Name = "dgvtbcMaterial_FurnizorDecontare"
        Me.dgvtbcMaterial_FurnizorDecontare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcMaterial_FurnizorDecontare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcMaterial_FurnizorDecontare.Visible = False
        Me.dgvtbcMaterial_FurnizorDecontare.Width = 150
        '
        'dgvtbcMaterial_codPartenerdecontare
        '
        Me.dgvtbcMaterial_codPartenerdecontare.DataPropertyName = "codPartenerDecontare"
        Me.dgvtbcMaterial_codPartenerdecontare.HeaderText = "codPartener"
        Me.dgvtbcMaterial_codPartenerdecontare.Name = "dgvtbcMaterial_codPartenerdecontare"
        Me.dgvtbcMaterial_codPartenerdecontare.ReadOnly = True
        Me.dgvtbcMaterial_codPartenerdecontare.Visible = False
        '
        'dgvtbcMaterial_PretUnitarInDecontare
        '
        Me.dgvtbcMaterial_PretUnitarInDecontare.DataPropertyName = "PretUnitarIndecontare"
        Me.dgvtbcMaterial_PretUnitarInDecontare.HeaderText = "Pret unitar in"
        Me.dgvtbcMaterial_PretUnitarInDecontare.Name = "dgvtbcMaterial_PretUnitarInDecontare"
        Me.dgvtbcMaterial_PretUnitarInDecontare.ReadOnly = True
        Me.dgvtbcMaterial_PretUnitarInDecontare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcMaterial_PretUnitarInDecontare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcMaterial_PretUnitarInDecontare.Visible = False
        '
        'dgvtbcMaterial_ValoareIndecontare
        '
        Me.dgvtbcMaterial_ValoareIndecontare.DataPropertyName = "ValoareInDecontare"
        Me.dgvtbcMaterial_ValoareIndecontare.HeaderText = "Valoare in"
        Me.dgvtbcMaterial_ValoareIndecontare.Name = "dgvtbcMaterial_ValoareIndecontare"
        Me.dgvtbcMaterial_ValoareIndecontare.ReadOnly = True
        Me.dgvtbcMaterial_ValoareIndecontare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcMaterial_ValoareIndecontare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcMaterial_ValoareIndecontare.Visible = False
        '
        'dgvtbcMaterial_IndiceActualizare
        '
        Me.dgvtbcMaterial_IndiceActualizare.DataPropertyName = "IndiceActualizare"
        Me.dgvtbcMaterial_IndiceActualizare.HeaderText = "Indice de actualizare"
        Me.dgvtbcMaterial_IndiceActualizare.Name = "dgvtbcMaterial_IndiceActualizare"
        Me.dgvtbcMaterial_IndiceActualizare.ReadOnly = True
        Me.dgvtbcMaterial_IndiceActualizare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcMaterial_IndiceActualizare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcMaterial_IndiceActualizare.Visible = False
        '
        'dgvtbcMaterial_TipPret
        '
        Me.dgvtbcMaterial_TipPret.DataPropertyName = "TipPretAfisat"
        Me.dgvtbcMaterial_TipPret.HeaderText = "Tip pret"
        Me.dgvtbcMaterial_TipPret.Name = "dgvtbcMaterial_TipPret"
        Me.dgvtbcMaterial_TipPret.ReadOnly = True
        Me.dgvtbcMaterial_TipPret.Visible = False
        '
        'tabManopera
        '
        Me.tabManopera.Controls.Add(Me.dgvListaPreturiManopera)
        Me.tabManopera.Location = New System.Drawing.Point(4, 26)
        Me.tabManopera.Margin = New System.Windows.Forms.Padding(0)
        Me.tabManopera.Name = "tabManopera"
        Me.tabManopera.Size = New System.Drawing.Size(1363, 275)
        Me.tabManopera.TabIndex = 1
        Me.tabManopera.Text = "Manopera"
        Me.tabManopera.UseVisualStyleBackColor = True
        '
        'dgvListaPreturiManopera
        '
        Me.dgvListaPreturiManopera.AfiseazaButonExport = True
        Me.dgvListaPreturiManopera.AfiseazaButonExportPermanent = False
        Me.dgvListaPreturiManopera.AllowUserToAddRows = False
        Me.dgvListaPreturiManopera.AllowUserToDeleteRows = False
        Me.dgvListaPreturiManopera.AutoGerenareColoane = False
        Me.dgvListaPreturiManopera.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiManopera.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvListaPreturiManopera.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListaPreturiManopera.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbcManopera_codResursa, Me.dgvtbcManopera_Tip, Me.dgvtbcManopera_Cod, Me.dgvtbcManopera_Denumire, Me.dgvtbcManopera_DenumireAlternativa, Me.dgvtbcManopera_UM, Me.dgvtbcManopera_Cantitate, Me.dgvtbcManopera_Pret, Me.dgvtbcManopera_Moneda, Me.dgvtbcManopera_PretUnitarIn, Me.dgvtbcManopera_ValoareIn, Me.dgvtbcManopera_Pondere, Me.dgvtbcManopera_CantitateRealizata, Me.dgvtbcManopera_CantitateSuplimentara, Me.dgvtbcManopera_cantitateRenuntata, Me.dgvtbcManopera_PretDecontare, Me.dgvtbcManopera_MonedaDecontare, Me.dgvtbcManopera_PretUnitarInDecontare, Me.dgvtbcManopera_ValoareInDecontare, Me.dgvtbcManopera_ProcentActualizare, Me.dgvtbcManopera_codSursa, Me.dgvtbcManopera_IndexPretReferinta, Me.dgvtbcManopera_codPretSursa, Me.dgvtbcManopera_TipPret})
        Me.dgvListaPreturiManopera.ContextMenuStrip = Me.cmsListaPreturiManopera
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaPreturiManopera.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvListaPreturiManopera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvListaPreturiManopera.Location = New System.Drawing.Point(0, 0)
        Me.dgvListaPreturiManopera.Name = "dgvListaPreturiManopera"
        Me.dgvListaPreturiManopera.PermiteEditareaMultipla = False
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiManopera.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvListaPreturiManopera.Size = New System.Drawing.Size(1363, 275)
        Me.dgvListaPreturiManopera.TabIndex = 1
        '
        'dgvtbcManopera_codResursa
        '
        Me.dgvtbcManopera_codResursa.DataPropertyName = "codResursa"
        Me.dgvtbcManopera_codResursa.HeaderText = "codResursa"
        Me.dgvtbcManopera_codResursa.Name = "dgvtbcManopera_codResursa"
        Me.dgvtbcManopera_codResursa.ReadOnly = True
        Me.dgvtbcManopera_codResursa.Visible = False
        '
        'dgvtbcManopera_Tip
        '
        Me.dgvtbcManopera_Tip.DataPropertyName = "Tip"
        Me.dgvtbcManopera_Tip.HeaderText = "Tip"
        Me.dgvtbcManopera_Tip.Name = "dgvtbcManopera_Tip"
        Me.dgvtbcManopera_Tip.ReadOnly = True
        Me.dgvtbcManopera_Tip.Visible = False
        '
        'dgvtbcManopera_Cod
        '
        Me.dgvtbcManopera_Cod.DataPropertyName = "Cod"
        Me.dgvtbcManopera_Cod.HeaderText = "Cod"
        Me.dgvtbcManopera_Cod.Name = "dgvtbcManopera_Cod"
        Me.dgvtbcManopera_Cod.ReadOnly = True
        Me.dgvtbcManopera_Cod.Width = 70
        '
        'dgvtbcManopera_Denumire
        '
        Me.dgvtbcManopera_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbcManopera_Denumire.HeaderText = "DenumireOriginala"
        Me.dgvtbcManopera_Denumire.Name = "dgvtbcManopera_Denumire"
        Me.dgvtbcManopera_Denumire.Visible = False
        Me.dgvtbcManopera_Denumire.Width = 250
        '
        'dgvtbcManopera_DenumireAlternativa
        '
        Me.dgvtbcManopera_DenumireAlternativa.DataPropertyName = "DenumireAlternativa"
        Me.dgvtbcManopera_DenumireAlternativa.HeaderText = "Denumire"
        Me.dgvtbcManopera_DenumireAlternativa.Name = "dgvtbcManopera_DenumireAlternativa"
        Me.dgvtbcManopera_DenumireAlternativa.Width = 250
        '
        'dgvtbcManopera_UM
        '
        Me.dgvtbcManopera_UM.DataPropertyName = "UM"
        Me.dgvtbcManopera_UM.HeaderText = "UM"
        Me.dgvtbcManopera_UM.Name = "dgvtbcManopera_UM"
        Me.dgvtbcManopera_UM.ReadOnly = True
        Me.dgvtbcManopera_UM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcManopera_UM.Width = 60
        '
        'dgvtbcManopera_Cantitate
        '
        Me.dgvtbcManopera_Cantitate.DataPropertyName = "Cantitate"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.NullValue = Nothing
        Me.dgvtbcManopera_Cantitate.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgvtbcManopera_Cantitate.HeaderText = "Cantitate"
        Me.dgvtbcManopera_Cantitate.Name = "dgvtbcManopera_Cantitate"
        Me.dgvtbcManopera_Cantitate.ReadOnly = True
        '
        'dgvtbcManopera_Pret
        '
        Me.dgvtbcManopera_Pret.DataPropertyName = "PretUnitar"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcManopera_Pret.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvtbcManopera_Pret.HeaderText = "Pret unitar"
        Me.dgvtbcManopera_Pret.Name = "dgvtbcManopera_Pret"
        Me.dgvtbcManopera_Pret.Visible = False
        Me.dgvtbcManopera_Pret.Width = 60
        '
        'dgvtbcManopera_Moneda
        '
        Me.dgvtbcManopera_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbcManopera_Moneda.HeaderText = "Moneda"
        Me.dgvtbcManopera_Moneda.Name = "dgvtbcManopera_Moneda"
        Me.dgvtbcManopera_Moneda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcManopera_Moneda.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcManopera_Moneda.Visible = False
        Me.dgvtbcManopera_Moneda.Width = 60
        '
        'dgvtbcManopera_PretUnitarIn
        '
        Me.dgvtbcManopera_PretUnitarIn.DataPropertyName = "PretUnitarIn"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcManopera_PretUnitarIn.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgvtbcManopera_PretUnitarIn.HeaderText = "Pret unitar in"
        Me.dgvtbcManopera_PretUnitarIn.Name = "dgvtbcManopera_PretUnitarIn"
        Me.dgvtbcManopera_PretUnitarIn.ReadOnly = True
        Me.dgvtbcManopera_PretUnitarIn.Width = 80
        '
        'dgvtbcManopera_ValoareIn
        '
        Me.dgvtbcManopera_ValoareIn.DataPropertyName = "ValoareIn"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcManopera_ValoareIn.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvtbcManopera_ValoareIn.HeaderText = "Valoare in"
        Me.dgvtbcManopera_ValoareIn.Name = "dgvtbcManopera_ValoareIn"
        Me.dgvtbcManopera_ValoareIn.ReadOnly = True
        '
        'dgvtbcManopera_Pondere
        '
        Me.dgvtbcManopera_Pondere.DataPropertyName = "Pondere"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcManopera_Pondere.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgvtbcManopera_Pondere.HeaderText = "Pondere"
        Me.dgvtbcManopera_Pondere.Name = "dgvtbcManopera_Pondere"
        Me.dgvtbcManopera_Pondere.ReadOnly = True
        '
        'dgvtbcManopera_CantitateRealizata
        '
        Me.dgvtbcManopera_CantitateRealizata.DataPropertyName = "CantitateRealizata"
        Me.dgvtbcManopera_CantitateRealizata.HeaderText = "Cantitate realizata"
        Me.dgvtbcManopera_CantitateRealizata.Name = "dgvtbcManopera_CantitateRealizata"
        Me.dgvtbcManopera_CantitateRealizata.ReadOnly = True
        Me.dgvtbcManopera_CantitateRealizata.Visible = False
        '
        'dgvtbcManopera_CantitateSuplimentara
        '
        Me.dgvtbcManopera_CantitateSuplimentara.DataPropertyName = "CantitateSuplimentara"
        Me.dgvtbcManopera_CantitateSuplimentara.HeaderText = "Cantitate suplimentara"
        Me.dgvtbcManopera_CantitateSuplimentara.Name = "dgvtbcManopera_CantitateSuplimentara"
        Me.dgvtbcManopera_CantitateSuplimentara.ReadOnly = True
        Me.dgvtbcManopera_CantitateSuplimentara.Visible = False
        '
        'dgvtbcManopera_cantitateRenuntata
        '
        Me.dgvtbcManopera_cantitateRenuntata.DataPropertyName = "CantitateRenuntata"
        Me.dgvtbcManopera_cantitateRenuntata.HeaderText = "Cantitate renuntata"
        Me.dgvtbcManopera_cantitateRenuntata.Name = "dgvtbcManopera_cantitateRenuntata"
        Me.dgvtbcManopera_cantitateRenuntata.ReadOnly = True
        Me.dgvtbcManopera_cantitateRenuntata.Visible = False
        '
        'dgvtbcManopera_PretDecontare
        '
        Me.dgvtbcManopera_PretDecontare.DataPropertyName = "PretUnitarDecontare"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.NullValue = Nothing
        Me.dgvtbcManopera_PretDecontare.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgvtbcManopera_PretDecontare.HeaderText = "Pret unitar"
        Me.dgvtbcManopera_PretDecontare.Name = "dgvtbcManopera_PretDecontare"
        Me.dgvtbcManopera_PretDecontare.ReadOnly = True
        Me.dgvtbcManopera_PretDecontare.Visible = False
        '
        'dgvtbcManopera_MonedaDecontare
        '
        Me.dgvtbcManopera_MonedaDecontare.DataPropertyName = "MonedaDecontare"
        Me.dgvtbcManopera_MonedaDecontare.HeaderText = "Moneda"
        Me.dgvtbcManopera_MonedaDecontare.Name = "dgvtbcManopera_MonedaDecontare"
        Me.dgvtbcManopera_MonedaDecontare.ReadOnly = True
        Me.dgvtbcManopera_MonedaDecontare.Visible = False
        '
        'dgvtbcManopera_PretUnitarInDecontare
        '
        Me.dgvtbcManopera_PretUnitarInDecontare.DataPropertyName = "PretUnitarInDecontare"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.NullValue = Nothing
        Me.dgvtbcManopera_PretUnitarInDecontare.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgvtbcManopera_PretUnitarInDecontare.HeaderText = "Pret unitar in"
        Me.dgvtbcManopera_PretUnitarInDecontare.Name = "dgvtbcManopera_PretUnitarInDecontare"
        Me.dgvtbcManopera_PretUnitarInDecontare.ReadOnly = True
        Me.dgvtbcManopera_PretUnitarInDecontare.Visible = False
        '
        'dgvtbcManopera_ValoareInDecontare
        '
        Me.dgvtbcManopera_ValoareInDecontare.DataPropertyName = "ValoareInDecontare"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.NullValue = Nothing
        Me.dgvtbcManopera_ValoareInDecontare.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgvtbcManopera_ValoareInDecontare.HeaderText = "Valoare in"
        Me.dgvtbcManopera_ValoareInDecontare.Name = "dgvtbcManopera_ValoareInDecontare"
        Me.dgvtbcManopera_ValoareInDecontare.ReadOnly = True
        Me.dgvtbcManopera_ValoareInDecontare.Visible = False
        '
        'dgvtbcManopera_ProcentActualizare
        '
        Me.dgvtbcManopera_ProcentActualizare.DataPropertyName = "ProcentActualizare"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcManopera_ProcentActualizare.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvtbcManopera_ProcentActualizare.HeaderText = "Procent de actualizare"
        Me.dgvtbcManopera_ProcentActualizare.Name = "dgvtbcManopera_ProcentActualizare"
        Me.dgvtbcManopera_ProcentActualizare.ReadOnly = True
        Me.dgvtbcManopera_ProcentActualizare.Visible = False
        '
        'dgvtbcManopera_codSursa
        '
        Me.dgvtbcManopera_codSursa.DataPropertyName = "codSursa"
        Me.dgvtbcManopera_codSursa.HeaderText = "codSursa"
        Me.dgvtbcManopera_codSursa.Name = "dgvtbcManopera_codSursa"
        Me.dgvtbcManopera_codSursa.ReadOnly = True
        Me.dgvtbcManopera_codSursa.Visible = False
        '
        'dgvtbcManopera_IndexPretReferinta
        '
        Me.dgvtbcManopera_IndexPretReferinta.DataPropertyName = "IndexPretReferinta"
        Me.dgvtbcManopera_IndexPretReferinta.HeaderText = "IndexPretReferinta"
        Me.dgvtbcManopera_IndexPretReferinta.Name = "dgvtbcManopera_IndexPretReferinta"
        Me.dgvtbcManopera_IndexPretReferinta.ReadOnly = True
        Me.dgvtbcManopera_IndexPretReferinta.Visible = False
        '
        'dgvtbcManopera_codPretSursa
        '
        Me.dgvtbcManopera_codPretSursa.DataPropertyName = "codPretSursa"
        Me.dgvtbcManopera_codPretSursa.HeaderText = "codPretSursa"
        Me.dgvtbcManopera_codPretSursa.Name = "dgvtbcManopera_codPretSursa"
        Me.dgvtbcManopera_codPretSursa.ReadOnly = True
        Me.dgvtbcManopera_codPretSursa.Visible = False
        '
        'dgvtbcManopera_TipPret
        '
        Me.dgvtbcManopera_TipPret.DataPropertyName = "TipPretAfisat"
        Me.dgvtbcManopera_TipPret.HeaderText = "Tip pret"
        Me.dgvtbcManopera_TipPret.Name = "dgvtbcManopera_TipPret"
        Me.dgvtbcManopera_TipPret.ReadOnly = True
        Me.dgvtbcManopera_TipPret.Visible = False
        '
        'tabUtilaj
        '
        Me.tabUtilaj.Controls.Add(Me.dgvListaPreturiUtilaj)
        Me.tabUtilaj.Location = New System.Drawing.Point(4, 26)
        Me.tabUtilaj.Margin = New System.Windows.Forms.Padding(0)
        Me.tabUtilaj.Name = "tabUtilaj"
        Me.tabUtilaj.Size = New System.Drawing.Size(1363, 275)
        Me.tabUtilaj.TabIndex = 2
        Me.tabUtilaj.Text = "Utilaj"
        Me.tabUtilaj.UseVisualStyleBackColor = True
        '
        'dgvListaPreturiUtilaj
        '
        Me.dgvListaPreturiUtilaj.AfiseazaButonExport = True
        Me.dgvListaPreturiUtilaj.AfiseazaButonExportPermanent = False
        Me.dgvListaPreturiUtilaj.AllowUserToAddRows = False
        Me.dgvListaPreturiUtilaj.AllowUserToDeleteRows = False
        Me.dgvListaPreturiUtilaj.AutoGerenareColoane = False
        Me.dgvListaPreturiUtilaj.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiUtilaj.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvListaPreturiUtilaj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListaPreturiUtilaj.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbcUtilaj_codResursa, Me.dgvtbcUtilaj_Tip, Me.dgvtbcUtilaj_Pret449, Me.dgvtbcUtilaj_Cod, Me.dgvtbcUtilaj_Denumire, Me.dgvtbcUtilaj_DenumireAlternativa, Me.dgvtbcUtilaj_UM, Me.dgvtbcUtilaj_Cantitate, Me.dgvtbcUtilaj_StringCalculPret, Me.dgvtbcUtilaj_Pret, Me.dgvtbcUtilaj_Moneda, Me.dgvtbcUtilaj_DenumirePartener, Me.dgvtbcUtilaj_PretUnitarIn, Me.dgvtbcUtilaj_ValoareIn, Me.dgvtbcUtilaj_Pondere, Me.dgvtbcUtilaj_cantitateRealizata, Me.dgvtbcUtilaj_CantitateSuplimentara, Me.dgvtbcUtilaj_CantitateRenuntata, Me.dgvtbcUtilaj_CoeficientRevizuire, Me.dgvtbcUtilaj_StringCalculPretDecontare, Me.dgvtbcUtilaj_PretDecontare, Me.dgvtbcUtilaj_MonedaDecontare, Me.dgvtbcUtilaj_PretUnitarInDecontare, Me.dgvtbcUtilaj_ValoareTotalaDecontare, Me.dgvtbcUtilaj_ProcentActualizare, Me.dgvtbcUtilaj_SursaPret, Me.dgvtbcUtilaj_TipUtilaj, Me.dgvtbcUtilaj_Index3, Me.dgvtbcUtilaj_Spor3, Me.dgvtbcUtilaj_codSursa, Me.dgvtbcUtilaj_IndexPretReferinta, Me.dgvtbcUtilaj_codPretSursa, Me.dgvtbcUtilaj_TipPret})
        Me.dgvListaPreturiUtilaj.ContextMenuStrip = Me.cmsListaPreturiUtilaje
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaPreturiUtilaj.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgvListaPreturiUtilaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvListaPreturiUtilaj.Location = New System.Drawing.Point(0, 0)
        Me.dgvListaPreturiUtilaj.Name = "dgvListaPreturiUtilaj"
        Me.dgvListaPreturiUtilaj.PermiteEditareaMultipla = False
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPreturiUtilaj.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgvListaPreturiUtilaj.Size = New System.Drawing.Size(1363, 275)
        Me.dgvListaPreturiUtilaj.TabIndex = 2
        '
        'dgvtbcUtilaj_codResursa
        '
        Me.dgvtbcUtilaj_codResursa.DataPropertyName = "codResursa"
        Me.dgvtbcUtilaj_codResursa.HeaderText = "codResursa"
        Me.dgvtbcUtilaj_codResursa.Name = "dgvtbcUtilaj_codResursa"
        Me.dgvtbcUtilaj_codResursa.ReadOnly = True
        Me.dgvtbcUtilaj_codResursa.Visible = False
        '
        'dgvtbcUtilaj_Tip
        '
        Me.dgvtbcUtilaj_Tip.DataPropertyName = "Tip"
        Me.dgvtbcUtilaj_Tip.HeaderText = "Tip"
        Me.dgvtbcUtilaj_Tip.Name = "dgvtbcUtilaj_Tip"
        Me.dgvtbcUtilaj_Tip.ReadOnly = True
        Me.dgvtbcUtilaj_Tip.Visible = False
        '
        'dgvtbcUtilaj_Pret449
        '
        Me.dgvtbcUtilaj_Pret449.DataPropertyName = "Pret449"
        Me.dgvtbcUtilaj_Pret449.HeaderText = "Pret449"
        Me.dgvtbcUtilaj_Pret449.Name = "dgvtbcUtilaj_Pret449"
        Me.dgvtbcUtilaj_Pret449.ReadOnly = True
        Me.dgvtbcUtilaj_Pret449.Visible = False
        '
        'dgvtbcUtilaj_Cod
        '
        Me.dgvtbcUtilaj_Cod.DataPropertyName = "Cod"
        Me.dgvtbcUtilaj_Cod.HeaderText = "Cod"
        Me.dgvtbcUtilaj_Cod.Name = "dgvtbcUtilaj_Cod"
        Me.dgvtbcUtilaj_Cod.ReadOnly = True
        Me.dgvtbcUtilaj_Cod.Width = 70
        '
        'dgvtbcUtilaj_Denumire
        '
        Me.dgvtbcUtilaj_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbcUtilaj_Denumire.HeaderText = "DenumireOriginala"
        Me.dgvtbcUtilaj_Denumire.Name = "dgvtbcUtilaj_Denumire"
        Me.dgvtbcUtilaj_Denumire.Visible = False
        Me.dgvtbcUtilaj_Denumire.Width = 250
        '
        'dgvtbcUtilaj_DenumireAlternativa
        '
        Me.dgvtbcUtilaj_DenumireAlternativa.DataPropertyName = "DenumireAlternativa"
        Me.dgvtbcUtilaj_DenumireAlternativa.HeaderText = "Denumire"
        Me.dgvtbcUtilaj_DenumireAlternativa.Name = "dgvtbcUtilaj_DenumireAlternativa"
        Me.dgvtbcUtilaj_DenumireAlternativa.Width = 250
        '
        'dgvtbcUtilaj_UM
        '
        Me.dgvtbcUtilaj_UM.DataPropertyName = "UM"
        Me.dgvtbcUtilaj_UM.HeaderText = "UM"
        Me.dgvtbcUtilaj_UM.Name = "dgvtbcUtilaj_UM"
        Me.dgvtbcUtilaj_UM.ReadOnly = True
        Me.dgvtbcUtilaj_UM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcUtilaj_UM.Width = 60
        '
        'dgvtbcUtilaj_Cantitate
        '
        Me.dgvtbcUtilaj_Cantitate.DataPropertyName = "Cantitate"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.NullValue = Nothing
        Me.dgvtbcUtilaj_Cantitate.DefaultCellStyle = DataGridViewCellStyle31
        Me.dgvtbcUtilaj_Cantitate.HeaderText = "Cantitate"
        Me.dgvtbcUtilaj_Cantitate.Name = "dgvtbcUtilaj_Cantitate"
        Me.dgvtbcUtilaj_Cantitate.ReadOnly = True
        Me.dgvtbcUtilaj_Cantitate.Width = 70
        '
        'dgvtbcUtilaj_StringCalculPret
        '
        Me.dgvtbcUtilaj_StringCalculPret.DataPropertyName = "StringCalcul"
        Me.dgvtbcUtilaj_StringCalculPret.HeaderText = "String de calcul PU"
        Me.dgvtbcUtilaj_StringCalculPret.Name = "dgvtbcUtilaj_StringCalculPret"
        Me.dgvtbcUtilaj_StringCalculPret.Visible = False
        '
        'dgvtbcUtilaj_Pret
        '
        Me.dgvtbcUtilaj_Pret.DataPropertyName = "PretUnitar"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcUtilaj_Pret.DefaultCellStyle = DataGridViewCellStyle32
        Me.dgvtbcUtilaj_Pret.HeaderText = "Pret unitar"
        Me.dgvtbcUtilaj_Pret.Name = "dgvtbcUtilaj_Pret"
        Me.dgvtbcUtilaj_Pret.Visible = False
        Me.dgvtbcUtilaj_Pret.Width = 60
        '
        'dgvtbcUtilaj_Moneda
        '
        Me.dgvtbcUtilaj_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbcUtilaj_Moneda.HeaderText = "Moneda"
        Me.dgvtbcUtilaj_Moneda.Name = "dgvtbcUtilaj_Moneda"
        Me.dgvtbcUtilaj_Moneda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbcUtilaj_Moneda.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbcUtilaj_Moneda.Visible = False
        Me.dgvtbcUtilaj_Moneda.Width = 60
        '
        'dgvtbcUtilaj_DenumirePartener
        '
        Me.dgvtbcUtilaj_DenumirePartener.DataPropertyName = "Furnizor"
        Me.dgvtbcUtilaj_DenumirePartener.HeaderText = "Furnizor"
        Me.dgvtbcUtilaj_DenumirePartener.Name = "dgvtbcUtilaj_DenumirePartener"
        Me.dgvtbcUtilaj_DenumirePartener.Width = 150
        '
        'dgvtbcUtilaj_PretUnitarIn
        '
        Me.dgvtbcUtilaj_PretUnitarIn.DataPropertyName = "PretUnitarIn"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcUtilaj_PretUnitarIn.DefaultCellStyle = DataGridViewCellStyle33
        Me.dgvtbcUtilaj_PretUnitarIn.HeaderText = "Pret unitar in"
        Me.dgvtbcUtilaj_PretUnitarIn.Name = "dgvtbcUtilaj_PretUnitarIn"
        Me.dgvtbcUtilaj_PretUnitarIn.ReadOnly = True
        Me.dgvtbcUtilaj_PretUnitarIn.Visible = False
        Me.dgvtbcUtilaj_PretUnitarIn.Width = 80
        '
        'dgvtbcUtilaj_ValoareIn
        '
        Me.dgvtbcUtilaj_ValoareIn.DataPropertyName = "ValoareIn"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcUtilaj_ValoareIn.DefaultCellStyle = DataGridViewCellStyle34
        Me.dgvtbcUtilaj_ValoareIn.HeaderText = "Valoare in"
        Me.dgvtbcUtilaj_ValoareIn.Name = "dgvtbcUtilaj_ValoareIn"
        Me.dgvtbcUtilaj_ValoareIn.ReadOnly = True
        Me.dgvtbcUtilaj_ValoareIn.Visible = False
        Me.dgvtbcUtilaj_ValoareIn.Width = 70
        '
        'dgvtbcUtilaj_Pondere
        '
        Me.dgvtbcUtilaj_Pondere.DataPropertyName = "Pondere"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "n2"
        Me.dgvtbcUtilaj_Pondere.DefaultCellStyle = DataGridViewCellStyle35
        Me.dgvtbcUtilaj_Pondere.HeaderText = "Pondere"
        Me.dgvtbcUtilaj_Pondere.Name = "dgvtbcUtilaj_Pondere"
        Me.dgvtbcUtilaj_Pondere.ReadOnly = True
        Me.dgvtbcUtilaj_Pondere.Visible = False
        Me.dgvtbcUtilaj_Pondere.Width = 70
        '
        'dgvtbcUtilaj_cantitateRealizata
        '
        Me.dgvtbcUtilaj_cantitateRealizata.DataPropertyName = "CantitateRealizata"
        Me.dgvtbcUtilaj_cantitateRealizata.HeaderText = "Cantitate realizata"
        Me.dgvtbcUtilaj_cantitateRealizata.Name = "dgvtbcUtilaj_cantitateRealizata"
        Me.dgvtbcUtilaj_cantitateRealizata.ReadOnly = True
        Me.dgvtbcUtilaj_cantitateRealizata.Visible = False
        '
        'dgvtbcUtilaj_CantitateSuplimentara
        '
        Me.dgvtbcUtilaj_CantitateSuplimentara.DataPropertyName = "CantitateSuplimentara"
        Me.dgvtbcUtilaj_CantitateSuplimentara.HeaderText = "Cantitate suplimentara"
        Me.dgvtbcUtilaj_CantitateSuplimentara.Name = "dgvtbcUtilaj_CantitateSuplimentara"
        Me.dgvtbcUtilaj_CantitateSuplimentara.ReadOnly = True
        Me.dgvtbcUtilaj_CantitateSuplimentara.Visible = False
        '
        'dgvtbcUtilaj_CantitateRenuntata
        '
        Me.dgvtbcUtilaj_CantitateRenuntata.DataPropertyName = "CantitateRenuntata"
        Me.dgvtbcUtilaj_CantitateRenuntata.HeaderText = "Cantitate renuntata"
        Me.dgvtbcUtilaj_CantitateRenuntata.Name = "dgvtbcUtilaj_CantitateRenuntata"
        Me.dgvtbcUtilaj_CantitateRenuntata.ReadOnly = True
        Me.dgvtbcUtilaj_CantitateRenuntata.Visible = False
        '
        'dgvtbcUtilaj_CoeficientRevizuire
        '
        Me.dgvtbcUtilaj_CoeficientRevizuire.DataPropertyName = "CoeficientRevizuire"
        Me.dgvtbcUtilaj_CoeficientRevizuire.HeaderText = "Coeficient de revizuire"
        Me.dgvtbcUtilaj_CoeficientRevizuire.Name = "dgvtbcUtilaj_CoeficientRevizuire"
        Me.dgvtbcUtilaj_CoeficientRevizuire.ReadOnly = True
        Me.dgvtbcUtilaj_CoeficientRevizuire.Visible = False
        '
        'dgvtbcUtilaj_StringCalculPretDecontare
        '
        Me.dgvtbcUtilaj_StringCalculPretDecontare.DataPropertyName = "StringCalculDecontare"
        Me.dgvtbcUtilaj_StringCalculPretDecontare.HeaderText = "String de calcul PU"
        Me.dgvtbcUtilaj_StringCalculPretDecontare.Name = "dgvtbcUtilaj_StringCalculPretDecontare"
        Me.dgvtbcUtilaj_StringCalculPretDecontare.ReadOnly = True
        Me.dgvtbcUtilaj_StringCalculPretDecontare.Visible = False
        '
        'dgvtbcUtilaj_PretDecontare
        '
        Me.dgvtbcUtilaj_PretDecontare.DataPropertyName = "PretUnitarDecontare"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.NullValue = Nothing
        Me.dgvtbcUtilaj_PretDecontare.DefaultCellStyle = DataGridViewCellStyle36
        Me.dgvtbcUtilaj_PretDecontare.HeaderText = "Pret unitar"
        Me.dgvtbcUtilaj_PretDecontare.Name = "dgvtbcUtilaj_PretDecontare"
        Me.dgvtbcUtilaj_PretDecontare.ReadOnly = True
        Me.dgvtbcUtilaj_PretDecontare.Visible = False
        Me.dgvtbcUtilaj_PretDecontare.Width = 70
        '
        'dgvtbcUtilaj_MonedaDecontare
        '
        Me.dgvtbcUtilaj_MonedaDecontare.DataPropertyName = "MonedaDecontare"
        Me.dgvtbcUtilaj_MonedaDecontare.HeaderText = "Moneda"
        Me.dgvtbcUtilaj_MonedaDecontare.Name = "dgvtbcUtilaj_MonedaDecontare"
        Me.dgvtbcUtilaj_MonedaDecontare.ReadOnly = True
        Me.dgvtbcUtilaj_MonedaDecontare.Visible = False
        Me.dgvtbcUtilaj_MonedaDecontare.Width = 70
        '
        'dgvtbcUtilaj_PretUnitarInDecontare
        '
        Me.dgvtbcUtilaj_PretUnitarInDecontare.DataPropertyName = "PretUnitarInDecontare"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.NullValue = Nothing
        Me.dgvtbcUtilaj_PretUnitarInDecontare.DefaultCellStyle = DataGridViewCellStyle37
        Me.dgvtbcUtilaj_PretUnitarInDecontare.HeaderText = "Pret unitar in"
        Me.dgvtbcUtilaj_PretUnitarInDecontare.Name = "dgvtbcUtilaj_PretUnitarInDecontare"
        Me.dgvtbcUtilaj_PretUnitarInDecontare.ReadOnly = True
        Me.dgvtbcUtilaj_PretUnitarInDecontare.Visible = False
        Me.dgvtbcUtilaj_PretUnitarInDecontare.Width = 70
        '
        'dgvtbcUtilaj_ValoareTotalaDecontare
        '
        Me.dgvtbcUtilaj_ValoareTotalaDecontare.DataPropertyName = "ValoareInDecontare"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.NullValue = Nothing
        Me.dgvtbcUtilaj_ValoareTotalaDecontare.DefaultCellStyle = DataGridViewCellStyle38
        Me.dgvtbcUtilaj_ValoareTotalaDecontare.HeaderText = "Valoare in"
        Me.dgvtbcUtilaj_ValoareTotalaDecontare.Name = "dgvtbcUtilaj_ValoareTotalaDecontare"
        Me.dgvtbcUtilaj_ValoareTotalaDecontare.ReadOnly = True
        Me.dgvtbcUtilaj_ValoareTotalaDecontare.Visible = False
        Me.dgvtbcUtilaj_ValoareTotalaDecontare.Width = 80
        '
        'dgvtbcUtilaj_ProcentActualizare
        '
        Me.dgvtbcUtilaj_ProcentActualizare.DataPropertyName = "ProcentActualizare"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvtbcUtilaj_ProcentActualizare.DefaultCellStyle = DataGridViewCellStyle39
        Me.dgvtbcUtilaj_ProcentActualizare.HeaderText = "Procent de actualizare"
        Me.dgvtbcUtilaj_ProcentActualizare.Name = "dgvtbcUtilaj_ProcentActualizare"
        Me.dgvtbcUtilaj_ProcentActualizare.ReadOnly = True
        Me.dgvtbcUtilaj_ProcentActualizare.Visible = False
        Me.dgvtbcUtilaj_ProcentActualizare.Width = 70
        '
        'dgvtbcUtilaj_SursaPret
        '
        Me.dgvtbcUtilaj_SursaPret.DataPropertyName = "TipPretAfisat"
        Me.dgvtbcUtilaj_SursaPret.HeaderText = "SursaPret"
        Me.dgvtbcUtilaj_SursaPret.Name = "dgvtbcUtilaj_SursaPret"
        Me.dgvtbcUtilaj_SursaPret.ReadOnly = True
    End Sub
End Class
