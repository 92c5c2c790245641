Partial Class frmLista
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "d"
        Me.DataGridViewDateTimePickerColumn6.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewDateTimePickerColumn6.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn6.Name = "DataGridViewDateTimePickerColumn6"
        Me.DataGridViewDateTimePickerColumn6.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewDateTimePickerColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.DataPropertyName = "PretUnitarInDecontare"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn74.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn74.HeaderText = "Pret unitar in"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Visible = False
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.DataPropertyName = "ValoareInDecontare"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn75.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn75.HeaderText = "Valoare in"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        Me.DataGridViewTextBoxColumn75.Visible = False
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.DataPropertyName = "ProcentActualizare"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "n2"
        Me.DataGridViewTextBoxColumn76.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn76.HeaderText = "Procent de actualizare"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        Me.DataGridViewTextBoxColumn76.Visible = False
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.DataPropertyName = "codSursa"
        Me.DataGridViewTextBoxColumn77.HeaderText = "codSursa"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        Me.DataGridViewTextBoxColumn77.Visible = False
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.DataPropertyName = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn78.HeaderText = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        Me.DataGridViewTextBoxColumn78.Visible = False
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "codPretSursa"
        Me.DataGridViewTextBoxColumn79.HeaderText = "codPretSursa"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        Me.DataGridViewTextBoxColumn79.Visible = False
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "codResursa"
        Me.DataGridViewTextBoxColumn80.HeaderText = "codResursa"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn80.Visible = False
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.DataPropertyName = "Tip"
        Me.DataGridViewTextBoxColumn81.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.Visible = False
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.DataPropertyName = "Pret449"
        Me.DataGridViewTextBoxColumn82.HeaderText = "Pret449"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Visible = False
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.DataPropertyName = "Cod"
        Me.DataGridViewTextBoxColumn83.HeaderText = "Cod"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.Width = 70
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.DataPropertyName = "Denumire"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn84.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn84.HeaderText = "DenumireOriginala"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.Visible = False
        Me.DataGridViewTextBoxColumn84.Width = 250
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.DataPropertyName = "DenumireAlternativa"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn85.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn85.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.Width = 250
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn86.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn86.Width = 60
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.DataPropertyName = "Cantitate"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N4"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn87.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn87.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Width = 70
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.DataPropertyName = "StringCalcul"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn88.HeaderText = "String de calcul PU"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.Visible = False
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.DataPropertyName = "PretUnitar"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.Format = "n2"
        Me.DataGridViewTextBoxColumn89.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn89.HeaderText = "Pret unitar"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.Visible = False
        Me.DataGridViewTextBoxColumn89.Width = 60
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.DataPropertyName = "Moneda"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn90.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn90.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn90.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn90.Visible = False
        Me.DataGridViewTextBoxColumn90.Width = 60
        '
        'DataGridViewDateTimePickerColumn7
        '
        Me.DataGridViewDateTimePickerColumn7.DataPropertyName = "Data"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "d"
        Me.DataGridViewDateTimePickerColumn7.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewDateTimePickerColumn7.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn7.Name = "DataGridViewDateTimePickerColumn7"
        Me.DataGridViewDateTimePickerColumn7.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewDateTimePickerColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn91
        '
        Me.DataGridViewTextBoxColumn91.DataPropertyName = "PretUnitarIn"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "n2"
        Me.DataGridViewTextBoxColumn91.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn91.HeaderText = "Pret unitar in"
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.ReadOnly = True
        Me.DataGridViewTextBoxColumn91.Visible = False
        Me.DataGridViewTextBoxColumn91.Width = 80
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.DataPropertyName = "ValoareIn"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "n2"
        Me.DataGridViewTextBoxColumn92.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn92.HeaderText = "Valoare in"
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.ReadOnly = True
        Me.DataGridViewTextBoxColumn92.Visible = False
        Me.DataGridViewTextBoxColumn92.Width = 70
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.DataPropertyName = "Pondere"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "n2"
        Me.DataGridViewTextBoxColumn93.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn93.HeaderText = "Pondere"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.ReadOnly = True
        Me.DataGridViewTextBoxColumn93.Visible = False
        Me.DataGridViewTextBoxColumn93.Width = 70
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.DataPropertyName = "CantitateRealizata"
        Me.DataGridViewTextBoxColumn94.HeaderText = "Cantitate realizata"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.ReadOnly = True
        Me.DataGridViewTextBoxColumn94.Visible = False
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.DataPropertyName = "CantitateSuplimentara"
        Me.DataGridViewTextBoxColumn95.HeaderText = "Cantitate suplimentara"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.ReadOnly = True
        Me.DataGridViewTextBoxColumn95.Visible = False
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.DataPropertyName = "CantitateRenuntata"
        Me.DataGridViewTextBoxColumn96.HeaderText = "Cantitate renuntata"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.ReadOnly = True
        Me.DataGridViewTextBoxColumn96.Visible = False
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.DataPropertyName = "CoeficientRevizuire"
        Me.DataGridViewTextBoxColumn97.HeaderText = "Coeficient de revizuire"
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.ReadOnly = True
        Me.DataGridViewTextBoxColumn97.Visible = False
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.DataPropertyName = "StringCalculDecontare"
        Me.DataGridViewTextBoxColumn98.HeaderText = "String de calcul PU"
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.ReadOnly = True
        Me.DataGridViewTextBoxColumn98.Visible = False
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.DataPropertyName = "PretUnitarDecontare"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn99.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn99.HeaderText = "Pret unitar"
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.ReadOnly = True
        Me.DataGridViewTextBoxColumn99.Visible = False
        Me.DataGridViewTextBoxColumn99.Width = 70
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.DataPropertyName = "MonedaDecontare"
        Me.DataGridViewTextBoxColumn100.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.ReadOnly = True
        Me.DataGridViewTextBoxColumn100.Visible = False
        Me.DataGridViewTextBoxColumn100.Width = 70
        '
        'DataGridViewDateTimePickerColumn8
        '
        Me.DataGridViewDateTimePickerColumn8.DataPropertyName = "DataDecontare"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "d"
        Me.DataGridViewDateTimePickerColumn8.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewDateTimePickerColumn8.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn8.Name = "DataGridViewDateTimePickerColumn8"
        Me.DataGridViewDateTimePickerColumn8.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewDateTimePickerColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn8.Visible = False
        Me.DataGridViewDateTimePickerColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.DataPropertyName = "PretUnitarInDecontare"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn101.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn101.HeaderText = "Pret unitar in"
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.ReadOnly = True
        Me.DataGridViewTextBoxColumn101.Visible = False
        Me.DataGridViewTextBoxColumn101.Width = 70
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.DataPropertyName = "ValoareInDecontare"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn102.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn102.HeaderText = "Valoare in"
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        Me.DataGridViewTextBoxColumn102.ReadOnly = True
        Me.DataGridViewTextBoxColumn102.Visible = False
        Me.DataGridViewTextBoxColumn102.Width = 80
        '
        'DataGridViewTextBoxColumn103
        '
        Me.DataGridViewTextBoxColumn103.DataPropertyName = "ProcentActualizare"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "n2"
        Me.DataGridViewTextBoxColumn103.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn103.HeaderText = "Procent de actualizare"
        Me.DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        Me.DataGridViewTextBoxColumn103.ReadOnly = True
        Me.DataGridViewTextBoxColumn103.Visible = False
        Me.DataGridViewTextBoxColumn103.Width = 70
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.DataPropertyName = "SursaPret"
        Me.DataGridViewTextBoxColumn104.HeaderText = "SursaPret"
        Me.DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        Me.DataGridViewTextBoxColumn104.ReadOnly = True
        Me.DataGridViewTextBoxColumn104.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn104.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn104.Visible = False
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.DataPropertyName = "TipUtilaj"
        Me.DataGridViewTextBoxColumn105.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        Me.DataGridViewTextBoxColumn105.ReadOnly = True
        Me.DataGridViewTextBoxColumn105.Visible = False
        '
        'DataGridViewTextBoxColumn106
        '
        Me.DataGridViewTextBoxColumn106.DataPropertyName = "Index3"
        Me.DataGridViewTextBoxColumn106.HeaderText = "Index3"
        Me.DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        Me.DataGridViewTextBoxColumn106.ReadOnly = True
        Me.DataGridViewTextBoxColumn106.Visible = False
        '
        'DataGridViewTextBoxColumn107
        '
        Me.DataGridViewTextBoxColumn107.DataPropertyName = "Spor3"
        Me.DataGridViewTextBoxColumn107.HeaderText = "Spor3"
        Me.DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        Me.DataGridViewTextBoxColumn107.ReadOnly = True
        Me.DataGridViewTextBoxColumn107.Visible = False
        '
        'DataGridViewTextBoxColumn108
        '
        Me.DataGridViewTextBoxColumn108.DataPropertyName = "codSursa"
        Me.DataGridViewTextBoxColumn108.HeaderText = "codSursa"
        Me.DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        Me.DataGridViewTextBoxColumn108.ReadOnly = True
        Me.DataGridViewTextBoxColumn108.Visible = False
        '
        'DataGridViewTextBoxColumn109
        '
        Me.DataGridViewTextBoxColumn109.DataPropertyName = "IndexPretreferinta"
        Me.DataGridViewTextBoxColumn109.HeaderText = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        Me.DataGridViewTextBoxColumn109.ReadOnly = True
        Me.DataGridViewTextBoxColumn109.Visible = False
        '
        'DataGridViewTextBoxColumn110
        '
        Me.DataGridViewTextBoxColumn110.DataPropertyName = "codPretSursa"
        Me.DataGridViewTextBoxColumn110.HeaderText = "codPretSursa"
        Me.DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        Me.DataGridViewTextBoxColumn110.ReadOnly = True
        Me.DataGridViewTextBoxColumn110.Visible = False
        '
        'DataGridViewTextBoxColumn111
        '
        Me.DataGridViewTextBoxColumn111.DataPropertyName = "codResursa"
        Me.DataGridViewTextBoxColumn111.HeaderText = "codResursa"
        Me.DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        Me.DataGridViewTextBoxColumn111.ReadOnly = True
        Me.DataGridViewTextBoxColumn111.Visible = False
        '
        'DataGridViewTextBoxColumn112
        '
        Me.DataGridViewTextBoxColumn112.DataPropertyName = "Tip"
        Me.DataGridViewTextBoxColumn112.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        Me.DataGridViewTextBoxColumn112.ReadOnly = True
        Me.DataGridViewTextBoxColumn112.Visible = False
        '
        'DataGridViewTextBoxColumn113
        '
        Me.DataGridViewTextBoxColumn113.DataPropertyName = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn113.HeaderText = "IndexPretReferinta"
        Me.DataGridViewTextBoxColumn113.Name = "DataGridViewTextBoxColumn113"
        Me.DataGridViewTextBoxColumn113.ReadOnly = True
        Me.DataGridViewTextBoxColumn113.Visible = False
        '
        'DataGridViewTextBoxColumn114
        '
        Me.DataGridViewTextBoxColumn114.DataPropertyName = "Cod"
        Me.DataGridViewTextBoxColumn114.HeaderText = "Cod"
        Me.DataGridViewTextBoxColumn114.Name = "DataGridViewTextBoxColumn114"
        Me.DataGridViewTextBoxColumn114.ReadOnly = True
        Me.DataGridViewTextBoxColumn114.Width = 70
        '
        'DataGridViewTextBoxColumn115
        '
        Me.DataGridViewTextBoxColumn115.DataPropertyName = "Denumire"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn115.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn115.HeaderText = "DenumireOriginala"
        Me.DataGridViewTextBoxColumn115.Name = "DataGridViewTextBoxColumn115"
        Me.DataGridViewTextBoxColumn115.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn115.Visible = False
        Me.DataGridViewTextBoxColumn115.Width = 250
        '
        'DataGridViewTextBoxColumn116
        '
        Me.DataGridViewTextBoxColumn116.DataPropertyName = "DenumireAlternativa"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn116.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn116.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn116.Name = "DataGridViewTextBoxColumn116"
        Me.DataGridViewTextBoxColumn116.Width = 250
        '
        'DataGridViewTextBoxColumn117
        '
        Me.DataGridViewTextBoxColumn117.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn117.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn117.Name = "DataGridViewTextBoxColumn117"
        Me.DataGridViewTextBoxColumn117.ReadOnly = True
        Me.DataGridViewTextBoxColumn117.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn117.Width = 60
        '
        'DataGridViewTextBoxColumn118
        '
        Me.DataGridViewTextBoxColumn118.DataPropertyName = "Cantitate"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N4"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn118.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn118.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn118.Name = "DataGridViewTextBoxColumn118"
        Me.DataGridViewTextBoxColumn118.ReadOnly = True
        '
        'DataGridViewTextBoxColumn119
        '
        Me.DataGridViewTextBoxColumn119.DataPropertyName = "StringCalcul"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn119.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn119.HeaderText = "String de calcul PU"
        Me.DataGridViewTextBoxColumn119.Name = "DataGridViewTextBoxColumn119"
        Me.DataGridViewTextBoxColumn119.Visible = False
        '
        'DataGridViewTextBoxColumn120
        '
        Me.DataGridViewTextBoxColumn120.DataPropertyName = "PretUnitar"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.Format = "n2"
        Me.DataGridViewTextBoxColumn120.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn120.HeaderText = "Pret unitar"
        Me.DataGridViewTextBoxColumn120.Name = "DataGridViewTextBoxColumn120"
        Me.DataGridViewTextBoxColumn120.Visible = False
        Me.DataGridViewTextBoxColumn120.Width = 60
        '
        'DataGridViewTextBoxColumn121
        '
        Me.DataGridViewTextBoxColumn121.DataPropertyName = "Moneda"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn121.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn121.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn121.Name = "DataGridViewTextBoxColumn121"
        Me.DataGridViewTextBoxColumn121.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn121.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn121.Visible = False
        Me.DataGridViewTextBoxColumn121.Width = 60
        '
        'DataGridViewDateTimePickerColumn9
        '
        Me.DataGridViewDateTimePickerColumn9.DataPropertyName = "Data"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "d"
        Me.DataGridViewDateTimePickerColumn9.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewDateTimePickerColumn9.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn9.Name = "DataGridViewDateTimePickerColumn9"
        Me.DataGridViewDateTimePickerColumn9.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewDateTimePickerColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn122
        '
        Me.DataGridViewTextBoxColumn122.DataPropertyName = "PretUnitarIn"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "n2"
        Me.DataGridViewTextBoxColumn122.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn122.HeaderText = "Pret unitar in"
        Me.DataGridViewTextBoxColumn122.Name = "DataGridViewTextBoxColumn122"
        Me.DataGridViewTextBoxColumn122.ReadOnly = True
        Me.DataGridViewTextBoxColumn122.Visible = False
        Me.DataGridViewTextBoxColumn122.Width = 80
        '
        'DataGridViewTextBoxColumn123
        '
        Me.DataGridViewTextBoxColumn123.DataPropertyName = "ValoareIn"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.DataGridViewTextBoxColumn123.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn123.HeaderText = "Valoare in"
        Me.DataGridViewTextBoxColumn123.Name = "DataGridViewTextBoxColumn123"
        Me.DataGridViewTextBoxColumn123.ReadOnly = True
        Me.DataGridViewTextBoxColumn123.Visible = False
        '
        'DataGridViewTextBoxColumn124
        '
        Me.DataGridViewTextBoxColumn124.DataPropertyName = "Pondere"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.DataGridViewTextBoxColumn124.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn124.HeaderText = "Pondere"
        Me.DataGridViewTextBoxColumn124.Name = "DataGridViewTextBoxColumn124"
        Me.DataGridViewTextBoxColumn124.ReadOnly = True
        Me.DataGridViewTextBoxColumn124.Visible = False
        '
        'DataGridViewTextBoxColumn125
        '
        Me.DataGridViewTextBoxColumn125.DataPropertyName = "CantitateRealizata"
        Me.DataGridViewTextBoxColumn125.HeaderText = "Cantitate realizata"
        Me.DataGridViewTextBoxColumn125.Name = "DataGridViewTextBoxColumn125"
        Me.DataGridViewTextBoxColumn125.ReadOnly = True
        Me.DataGridViewTextBoxColumn125.Visible = False
        '
        'DataGridViewTextBoxColumn126
        '
        Me.DataGridViewTextBoxColumn126.DataPropertyName = "CantitateSuplimentara"
        Me.DataGridViewTextBoxColumn126.HeaderText = "Cantitate suplimentara"
        Me.DataGridViewTextBoxColumn126.Name = "DataGridViewTextBoxColumn126"
        Me.DataGridViewTextBoxColumn126.ReadOnly = True
        Me.DataGridViewTextBoxColumn126.Visible = False
        '
        'DataGridViewTextBoxColumn127
        '
        Me.DataGridViewTextBoxColumn127.DataPropertyName = "CantitateRenuntata"
        Me.DataGridViewTextBoxColumn127.HeaderText = "Cantitate renuntata"
        Me.DataGridViewTextBoxColumn127.Name = "DataGridViewTextBoxColumn127"
        Me.DataGridViewTextBoxColumn127.ReadOnly = True
        Me.DataGridViewTextBoxColumn127.Visible = False
        '
        'DataGridViewTextBoxColumn128
        '
        Me.DataGridViewTextBoxColumn128.DataPropertyName = "CoeficientRevizuire"
        Me.DataGridViewTextBoxColumn128.HeaderText = "Coeficient de revizuire"
        Me.DataGridViewTextBoxColumn128.Name = "DataGridViewTextBoxColumn128"
        Me.DataGridViewTextBoxColumn128.ReadOnly = True
        Me.DataGridViewTextBoxColumn128.Visible = False
        '
        'DataGridViewTextBoxColumn129
        '
        Me.DataGridViewTextBoxColumn129.DataPropertyName = "StringCalculDecontare"
        Me.DataGridViewTextBoxColumn129.HeaderText = "String de calcul PU"
        Me.DataGridViewTextBoxColumn129.Name = "DataGridViewTextBoxColumn129"
        Me.DataGridViewTextBoxColumn129.ReadOnly = True
        Me.DataGridViewTextBoxColumn129.Visible = False
        '
        'DataGridViewTextBoxColumn130
        '
        Me.DataGridViewTextBoxColumn130.DataPropertyName = "PretUnitarDecontare"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N2"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.DataGridViewTextBoxColumn130.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn130.HeaderText = "Pret unitar"
        Me.DataGridViewTextBoxColumn130.Name = "DataGridViewTextBoxColumn130"
        Me.DataGridViewTextBoxColumn130.ReadOnly = True
        Me.DataGridViewTextBoxColumn130.Visible = False
        Me.DataGridViewTextBoxColumn130.Width = 70
        '
        'DataGridViewTextBoxColumn131
        '
        Me.DataGridViewTextBoxColumn131.DataPropertyName = "MonedaDecontare"
        Me.DataGridViewTextBoxColumn131.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn131.Name = "DataGridViewTextBoxColumn131"
        Me.DataGridViewTextBoxColumn131.ReadOnly = True
        Me.DataGridViewTextBoxColumn131.Visible = False
        Me.DataGridViewTextBoxColumn131.Width = 70
        '
        'DataGridViewDateTimePickerColumn10
        '
        Me.DataGridViewDateTimePickerColumn10.DataPropertyName = "DataDecontare"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "d"
        Me.DataGridViewDateTimePickerColumn10.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewDateTimePickerColumn10.HeaderText = "Data"
        Me.DataGridViewDateTimePickerColumn10.Name = "DataGridViewDateTimePickerColumn10"
        Me.DataGridViewDateTimePickerColumn10.ReadOnly = True
        Me.DataGridViewDateTimePickerColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewDateTimePickerColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewDateTimePickerColumn10.Visible = False
        Me.DataGridViewDateTimePickerColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn132
        '
        Me.DataGridViewTextBoxColumn132.DataPropertyName = "PretUnitarInDecontare"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.DataGridViewTextBoxColumn132.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn132.HeaderText = "Pret unitar in"
        Me.DataGridViewTextBoxColumn132.Name = "DataGridViewTextBoxColumn132"
        Me.DataGridViewTextBoxColumn132.ReadOnly = True
        Me.DataGridViewTextBoxColumn132.Visible = False
        Me.DataGridViewTextBoxColumn132.Width = 70
        '
        'DataGridViewTextBoxColumn133
        '
        Me.DataGridViewTextBoxColumn133.DataPropertyName = "ValoareInDecontare"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = Nothing
        Me.DataGridViewTextBoxColumn133.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn133.HeaderText = "Valoare in"
        Me.DataGridViewTextBoxColumn133.Name = "DataGridViewTextBoxColumn133"
        Me.DataGridViewTextBoxColumn133.ReadOnly = True
        Me.DataGridViewTextBoxColumn133.Visible = False
        Me.DataGridViewTextBoxColumn133.Width = 70
        '
        'DataGridViewTextBoxColumn134
        '
        Me.DataGridViewTextBoxColumn134.DataPropertyName = "ProcentActualizare"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "n2"
        Me.DataGridViewTextBoxColumn134.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn134.HeaderText = "Procent de actualizare"
        Me.DataGridViewTextBoxColumn134.Name = "DataGridViewTextBoxColumn134"
        Me.DataGridViewTextBoxColumn134.ReadOnly = True
        Me.DataGridViewTextBoxColumn134.Visible = False
        Me.DataGridViewTextBoxColumn134.Width = 70
        '
        'DataGridViewTextBoxColumn135
        '
        Me.DataGridViewTextBoxColumn135.DataPropertyName = "codSursa"
        Me.DataGridViewTextBoxColumn135.HeaderText = "codSursa"
        Me.DataGridViewTextBoxColumn135.Name = "DataGridViewTextBoxColumn135"
        Me.DataGridViewTextBoxColumn135.ReadOnly = True
        Me.DataGridViewTextBoxColumn135.Visible = False
        '
        'DataGridViewTextBoxColumn136
        '
        Me.DataGridViewTextBoxColumn136.DataPropertyName = "codPretSursa"
        Me.DataGridViewTextBoxColumn136.HeaderText = "codPretSursa"
        Me.DataGridViewTextBoxColumn136.Name = "DataGridViewTextBoxColumn136"
        Me.DataGridViewTextBoxColumn136.ReadOnly = True
        Me.DataGridViewTextBoxColumn136.Visible = False
        '
        'DataGridViewTextBoxColumn137
        '
        Me.DataGridViewTextBoxColumn137.DataPropertyName = "Pret449"
        Me.DataGridViewTextBoxColumn137.HeaderText = "Pret449"
        Me.DataGridViewTextBoxColumn137.Name = "DataGridViewTextBoxColumn137"
        Me.DataGridViewTextBoxColumn137.ReadOnly = True
        Me.DataGridViewTextBoxColumn137.Visible = False
        '
        'DataGridViewTextBoxColumn138
        '
        Me.DataGridViewTextBoxColumn138.DataPropertyName = "SursaPret"
        Me.DataGridViewTextBoxColumn138.HeaderText = "SursaPret"
        Me.DataGridViewTextBoxColumn138.Name = "DataGridViewTextBoxColumn138"
        Me.DataGridViewTextBoxColumn138.ReadOnly = True
        Me.DataGridViewTextBoxColumn138.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn138.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn138.Visible = False
        '
        'DsConsultaPret1
        '
        Me.DsConsultaPret1.DataSetName = "dsConsultaPret"
        Me.DsConsultaPret1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmLista
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1616, 515)
        Me.Controls.Add(Me.splContLista)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.trvDevize)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmLista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsListaPreturiMateriale.ResumeLayout(False)
        Me.cmsListaPreturiManopera.ResumeLayout(False)
        Me.cmsListaPreturiUtilaje.ResumeLayout(False)
        Me.cmsListaPreturiTransport.ResumeLayout(False)
        Me.cmsOptiuniCalculare.ResumeLayout(False)
        Me.cmsTotaluri.ResumeLayout(False)
        Me.cmsTotaluriAfiseazaLinii.ResumeLayout(False)
        Me.cmsTotaluriAfiseazaColoane.ResumeLayout(False)
        Me.cmsCapTabelMaterial.ResumeLayout(False)
        Me.cmsCapTabelMaterialDenumire.ResumeLayout(False)
        Me.cmsCapTabelMaterialCantitate.ResumeLayout(False)
        Me.cmsCapTabelMaterialPret.ResumeLayout(False)
        Me.cmsCapTabelMaterialCantitatiRealizate.ResumeLayout(False)
        Me.cmsCapTabelMaterialIndiciCaen.ResumeLayout(False)
        Me.cmsCapTabelMaterialPretDecontare.ResumeLayout(False)
        Me.cmsCapTabelFrahtFraht.ResumeLayout(False)
        Me.cmsCapTabelFrahtFrahtDecontare.ResumeLayout(False)
        Me.cmsCapTabelFraht.ResumeLayout(False)
        Me.cmsCapTabelFrahtGreutate.ResumeLayout(False)
        Me.cmsCapTabelFrahtDenumire.ResumeLayout(False)
        Me.cmsCapTabelFrahtCantitate.ResumeLayout(False)
        Me.cmsListaPreturiFraht.ResumeLayout(False)
        Me.cmsCapTabelManopera.ResumeLayout(False)
        Me.cmsCapTabelManoperaDenumire.ResumeLayout(False)
        Me.cmsCapTabelManoperaCantitate.ResumeLayout(False)
        Me.cmsCapTabelManoperaPret.ResumeLayout(False)
        Me.cmsCapTabelManoperaCantitatiRealizate.ResumeLayout(False)
        Me.cmsCapTabelManoperaPretDecontare.ResumeLayout(False)
        Me.cmsCapTabelUtilaj.ResumeLayout(False)
        Me.cmsCapTabelUtilajDenumire.ResumeLayout(False)
        Me.cmsCapTabelUtilajCantitate.ResumeLayout(False)
        Me.cmsCapTabelUtilajPret.ResumeLayout(False)
        Me.cmsCapTabelUtilajCantitatiRealizate.ResumeLayout(False)
        Me.cmsCapTabelUtilajPretDecontare.ResumeLayout(False)
        Me.cmsCapTabelTransportPret.ResumeLayout(False)
        Me.cmsCapTabelTransportCantitatiRealizate.ResumeLayout(False)
        Me.cmsCapTabelTransport.ResumeLayout(False)
        Me.cmsCapTabelTransportDenumire.ResumeLayout(False)
        Me.cmsCapTabelTransportCantitate.ResumeLayout(False)
        Me.cmsCapTabelTransportPretDecontare.ResumeLayout(False)
        CType(Me.dvwTotaluri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splContLista.Panel1.ResumeLayout(False)
        Me.splContLista.ResumeLayout(False)
        Me.panRes.ResumeLayout(False)
        Me.panRes.PerformLayout()
        Me.tcListaResurse.ResumeLayout(False)
        Me.tabMateriale.ResumeLayout(False)
        CType(Me.dgvListaPreturiMateriale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabManopera.ResumeLayout(False)
        CType(Me.dgvListaPreturiManopera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUtilaj.ResumeLayout(False)
        CType(Me.dgvListaPreturiUtilaj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTransport.ResumeLayout(False)
        CType(Me.dgvListaPreturiTransport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFraht.ResumeLayout(False)
        CType(Me.dgvListaPreturiFraht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRadioButoane.ResumeLayout(False)
        Me.pnlRadioButoane.PerformLayout()
        CType(Me.DataGridViewExempluRecapitulatie1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlsListaPreturi.ResumeLayout(False)
        Me.tlsListaPreturi.PerformLayout()
        Me.pnlSumare.ResumeLayout(False)
        Me.pnlSumare.PerformLayout()
        CType(Me.dgvTotaluri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpNumarRes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsConsultaPret1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
