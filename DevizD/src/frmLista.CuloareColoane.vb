' Sets up the column colouring and the date columns of the five price grids on the form:
' dgvListaPreturiMateriale, dgvListaPreturiFraht, dgvListaPreturiManopera, dgvListaPreturiUtilaj
' and dgvListaPreturiTransport. One routine paints each listed column's default text colour,
' splitting every grid into an Ofertat group and a Decontat group. The other creates new date
' columns of a custom date-picker column type, stores them in the same form fields and inserts
' them next to each grid's currency columns. Both routines work through those shared column
' fields. The colouring reaches the new date columns only if it runs after they are created,
' because a new column object brings its own default style.
Partial Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only ForeColor is changed on each column's DefaultCellStyle, so format, alignment and width
    ''' set elsewhere stay as they are. In a DataGridView, a colour set in a cell's own Style or in
    ''' a row style takes precedence over the column default, so such cells keep their own colour.
    ''' Every field named here must already hold a column object when this runs, or the property
    ''' access throws a NullReferenceException.
    ''' </summary>
    Private Sub SetareCuloareColoaneOfertatDecontat()
        ' The palette is defined only in these two locals, so changing them recolours every listed
        ' column of all five grids at once.
        Dim culoareCOfertat As Color = Color.DarkGoldenrod
        Dim culoareCDecontat As Color = Color.Green

        'Material
        dgvtbcMaterial_Pret.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcMaterial_Moneda.DefaultCellStyle.ForeColor = culoareCOfertat
        ' The date fields colour whatever column object they hold when this routine runs. A date
        ' column created later by ReinitializareColoaneData starts without this colour.
        dgvtbcMaterial_DataPret.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcMaterial_DenumirePartener.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcMaterial_PretUnitarIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcMaterial_ValoareIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcMaterial_Pondere.DefaultCellStyle.ForeColor = culoareCOfertat

        ' Columns from here to the end of the Material block form the Decontat group. A new column
        ' added to it needs its own line, or it keeps the grid's inherited text colour.
        dgvtbcMaterial_CantitateRealizata.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_CantitateSuplimentara.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_CantitateRenuntata.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_GreutateTotalaDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_GrupaCAEN.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_ICPCAEN.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_ICPCAENDEcontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_ICTP.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_ICTPDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_CoeficientRevizuire.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_PretUnitarDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_MonedaDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        ' Reading DefaultCellStyle on a band that has no style creates an empty one first. So this
        ' works even on the replacement column, which ReinitializareColoaneData creates without
        ' any style.
        dgvtbcMaterial_dataDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_FurnizorDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_PretUnitarInDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_ValoareIndecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcMaterial_IndiceActualizare.DefaultCellStyle.ForeColor = culoareCDecontat

        'Fraht
        dgvtbcFraht_stringCalculFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        ' The freight grid uses its own field names (PretFraht, MonedaFraht, DataFraht), so it
        ' cannot share a loop or a helper with the other grids.
        dgvtbcFraht_PretFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_MonedaFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_DataFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_MijlocTransport.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_TipFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_ProprietateFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_VitezaMedieFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_CapacitateFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_PretFrahtIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_DistantaFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_ValoareFraht.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcFraht_PondereFraht.DefaultCellStyle.ForeColor = culoareCOfertat

        ' Decontat group of the freight grid. It includes the revision coefficient and the update
        ' percentage columns.
        dgvtbcFraht_CoeficientRevizuireFraht.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcFraht_stringCalculFrahtdecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcFraht_PretFrahtDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcFraht_MonedaFrahtDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcFraht_dataFrahtDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcFraht_PretFrahtIndecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcFraht_ValoareFrahtInDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcFraht_ProcentActualizareFraht.DefaultCellStyle.ForeColor = culoareCDecontat

        'Manopera
        dgvtbcManopera_Pret.DefaultCellStyle.ForeColor = culoareCOfertat
        ' The Manopera grid has no partner column in either group, unlike the Material and Utilaj
        ' grids.
        dgvtbcManopera_Moneda.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcManopera_DataPret.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcManopera_PretUnitarIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcManopera_ValoareIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcManopera_Pondere.DefaultCellStyle.ForeColor = culoareCOfertat

        ' Decontat group of the labour grid.
        dgvtbcManopera_CantitateRealizata.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcManopera_CantitateSuplimentara.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcManopera_cantitateRenuntata.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcManopera_PretDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcManopera_MonedaDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcManopera_DataDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcManopera_PretUnitarInDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcManopera_ValoareInDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcManopera_ProcentActualizare.DefaultCellStyle.ForeColor = culoareCDecontat

        'Utilaj
        dgvtbcUtilaj_StringCalculPret.DefaultCellStyle.ForeColor = culoareCOfertat
        ' The Utilaj Ofertat group also covers the price-type column, so it has one more column
        ' than the Material group.
        dgvtbcUtilaj_Pret.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcUtilaj_Moneda.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcUtilaj_DataPret.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcUtilaj_DenumirePartener.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcUtilaj_PretUnitarIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcUtilaj_ValoareIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcUtilaj_Pondere.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcUtilaj_TipPret.DefaultCellStyle.ForeColor = culoareCOfertat

        ' Decontat group of the equipment grid. The total settlement value column is coloured here
        ' as well.
        dgvtbcUtilaj_cantitateRealizata.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_CantitateSuplimentara.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_CantitateRenuntata.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_CoeficientRevizuire.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_StringCalculPretDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_PretDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_MonedaDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_DataPretDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_PretUnitarInDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_ValoareTotalaDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcUtilaj_ProcentActualizare.DefaultCellStyle.ForeColor = culoareCDecontat

        'Transport
        dgvtbcTransport_StringCalculPret.DefaultCellStyle.ForeColor = culoareCOfertat
        ' The Transport blocks mirror the Utilaj ones, except that the settlement group colours a
        ' converted price column instead of a converted unit price.
        dgvtbcTransport_Pret.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcTransport_Moneda.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcTransport_DataPret.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcTransport_PretUnitarIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcTransport_ValoareIn.DefaultCellStyle.ForeColor = culoareCOfertat
        dgvtbcTransport_Pondere.DefaultCellStyle.ForeColor = culoareCOfertat

        ' Decontat group of the transport grid.
        dgvtbcTransport_CantitateRealizata.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_CantitateSuplimentara.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_CantitateRenuntata.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_CoeficientRevizuire.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_StringCalculPretDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_PretDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_MonedaDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_DataPretDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_PretConvertitDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_ValoareTotalaDecontare.DefaultCellStyle.ForeColor = culoareCDecontat
        dgvtbcTransport_ProcentActualizare.DefaultCellStyle.ForeColor = culoareCDecontat
    End Sub


    ''' <summary>
    ''' Builds two new date columns per grid, ten in all: a price date column placed after the
    ''' Moneda column and a settlement date column placed after the MonedaDecontare column. Every
    ''' new column is hidden, read-only and sorts automatically. Any other properties have to be set
    ''' by other code.
    ''' </summary>
    Private Sub ReinitializareColoaneData()
        ' Form layout is deferred while the ten columns are inserted, and the matching
        ' ResumeLayout at the end lets the pending layout run once.
        Me.SuspendLayout()

        'Materiale
        Dim dgvDcs As New DataGridViewCellStyle
        ' Assigning a new object to the field replaces the form's reference to the previous column
        ' object. Later uses of the field, including SetareCuloareColoaneOfertatDecontat, act on
        ' this new column.
        dgvtbcMaterial_DataPret = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcMaterial_DataPret.DataPropertyName = "Data"

        ' Right alignment lines dates up like the numeric columns. The format "d" is the short
        ' date pattern of the current culture, so the order of day, month and year follows the
        ' machine's regional settings.
        dgvDcs.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvDcs.Format = "d"
        ' This style object belongs only to this column; each later column gets a fresh instance.
        ' A shared instance would let a change made through one column, such as the ForeColor set
        ' in the colouring routine, appear in the other.
        dgvtbcMaterial_DataPret.DefaultCellStyle = dgvDcs
        dgvtbcMaterial_DataPret.HeaderText = "Data"
        dgvtbcMaterial_DataPret.Name = "dgvtbcMaterial_DataPret"
        dgvtbcMaterial_DataPret.ReadOnly = True
        dgvtbcMaterial_DataPret.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcMaterial_DataPret.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcMaterial_DataPret.Visible = False
        dgvtbcMaterial_DataPret.Width = 60

        ' No DefaultCellStyle, format or width is set for this column, so it shows its dates with
        ' the formatting inherited from the grid and the default column width of 100.
        dgvtbcMaterial_dataDecontare = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcMaterial_dataDecontare.DataPropertyName = "dataDecontare"
        dgvtbcMaterial_dataDecontare.HeaderText = "Data"
        dgvtbcMaterial_dataDecontare.Name = "dgvtbcMaterial_dataDecontare"
        dgvtbcMaterial_dataDecontare.ReadOnly = True
        dgvtbcMaterial_dataDecontare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcMaterial_dataDecontare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcMaterial_dataDecontare.Visible = False

        ' Index is read at the moment Insert runs. If the Moneda column is not in this grid, its
        ' Index is -1, so the new column is inserted at position 0 and appears first.
        Me.dgvListaPreturiMateriale.Columns.Insert(dgvtbcMaterial_Moneda.Index + 1, dgvtbcMaterial_DataPret)
        ' MonedaDecontare.Index is read after the first insert, so it already counts the new
        ' column. Example: Moneda at 3 and MonedaDecontare at 10 puts DataPret at 4;
        ' MonedaDecontare shifts to 11, and dataDecontare is inserted at 12, right after it.
        Me.dgvListaPreturiMateriale.Columns.Insert(dgvtbcMaterial_MonedaDecontare.Index + 1, dgvtbcMaterial_dataDecontare)

        'Manopera
        dgvtbcManopera_DataPret = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcManopera_DataPret.DataPropertyName = "Data"
        ' A new style instance again, so this column's format and colour changes never touch the
        ' Material date column built above.
        dgvDcs = New DataGridViewCellStyle
        dgvDcs.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvDcs.Format = "d"
        dgvtbcManopera_DataPret.DefaultCellStyle = dgvDcs
        dgvtbcManopera_DataPret.HeaderText = "Data"
        dgvtbcManopera_DataPret.Name = "dgvtbcManopera_DataPret"
        dgvtbcManopera_DataPret.ReadOnly = True
        dgvtbcManopera_DataPret.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcManopera_DataPret.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcManopera_DataPret.Visible = False

        ' A new style instance for the labour settlement date column, for the same reason.
        dgvDcs = New DataGridViewCellStyle
        dgvtbcManopera_DataDecontare = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcManopera_DataDecontare.DataPropertyName = "dataDecontare"
        dgvDcs.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvDcs.Format = "d"
        dgvtbcManopera_DataDecontare.DefaultCellStyle = dgvDcs
        dgvtbcManopera_DataDecontare.HeaderText = "Data"
        dgvtbcManopera_DataDecontare.Name = "dgvtbcManopera_DataDecontare"
        dgvtbcManopera_DataDecontare.ReadOnly = True
        dgvtbcManopera_DataDecontare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcManopera_DataDecontare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcManopera_DataDecontare.Visible = False

        ' The same two-step placement as in the materials grid: first after Moneda, then after
        ' MonedaDecontare, whose index has already shifted by one.
        Me.dgvListaPreturiManopera.Columns.Insert(dgvtbcManopera_Moneda.Index + 1, dgvtbcManopera_DataPret)
        Me.dgvListaPreturiManopera.Columns.Insert(dgvtbcManopera_MonedaDecontare.Index + 1, dgvtbcManopera_DataDecontare)

        'Utilaj
        dgvDcs = New DataGridViewCellStyle
        ' The equipment columns bind to "Data" and "DataDecontare", unlike the materials and
        ' labour settlement columns, which bind to "dataDecontare".
        dgvtbcUtilaj_DataPret = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcUtilaj_DataPret.DataPropertyName = "Data"
        dgvDcs.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvDcs.Format = "d"
        dgvtbcUtilaj_DataPret.DefaultCellStyle = dgvDcs
        dgvtbcUtilaj_DataPret.HeaderText = "Data"
        dgvtbcUtilaj_DataPret.Name = "dgvtbcUtilaj_DataPret"
        dgvtbcUtilaj_DataPret.ReadOnly = True
        dgvtbcUtilaj_DataPret.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcUtilaj_DataPret.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcUtilaj_DataPret.Visible = False

        dgvDcs = New DataGridViewCellStyle
        dgvtbcUtilaj_DataPretDecontare = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcUtilaj_DataPretDecontare.DataPropertyName = "DataDecontare"
        dgvDcs.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvDcs.Format = "d"
        dgvtbcUtilaj_DataPretDecontare.DefaultCellStyle = dgvDcs
        dgvtbcUtilaj_DataPretDecontare.HeaderText = "Data"
        dgvtbcUtilaj_DataPretDecontare.Name = "dgvtbcUtilaj_DataPretDecontare"
        dgvtbcUtilaj_DataPretDecontare.ReadOnly = True
        dgvtbcUtilaj_DataPretDecontare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcUtilaj_DataPretDecontare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcUtilaj_DataPretDecontare.Visible = False
        ' Only this column and the transport settlement date column get width 80, and only the
        ' materials price date column gets 60. All the other new date columns keep the default
        ' width.
        dgvtbcUtilaj_DataPretDecontare.Width = 80

        ' If MonedaDecontare came before Moneda in this grid, the first insert would not shift it,
        ' and each date column would still land directly after its own currency column.
        Me.dgvListaPreturiUtilaj.Columns.Insert(dgvtbcUtilaj_Moneda.Index + 1, dgvtbcUtilaj_DataPret)
        Me.dgvListaPreturiUtilaj.Columns.Insert(dgvtbcUtilaj_MonedaDecontare.Index + 1, dgvtbcUtilaj_DataPretDecontare)

        'Transport
        dgvDcs = New DataGridViewCellStyle
        ' The transport price date column repeats the equipment setup: right-aligned short date,
        ' bound to "Data", hidden and read-only.
        dgvtbcTransport_DataPret = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcTransport_DataPret.DataPropertyName = "Data"
        dgvDcs.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvDcs.Format = "d"
        dgvtbcTransport_DataPret.DefaultCellStyle = dgvDcs
        dgvtbcTransport_DataPret.HeaderText = "Data"
        dgvtbcTransport_DataPret.Name = "dgvtbcTransport_DataPret"
        dgvtbcTransport_DataPret.ReadOnly = True
        dgvtbcTransport_DataPret.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcTransport_DataPret.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcTransport_DataPret.Visible = False

        dgvDcs = New DataGridViewCellStyle
        dgvtbcTransport_DataPretDecontare = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcTransport_DataPretDecontare.DataPropertyName = "DataDecontare"
        dgvDcs.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvDcs.Format = "d"
        dgvtbcTransport_DataPretDecontare.DefaultCellStyle = dgvDcs
        dgvtbcTransport_DataPretDecontare.HeaderText = "Data"
        dgvtbcTransport_DataPretDecontare.Name = "dgvtbcTransport_DataPretDecontare"
        dgvtbcTransport_DataPretDecontare.ReadOnly = True
        dgvtbcTransport_DataPretDecontare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcTransport_DataPretDecontare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcTransport_DataPretDecontare.Visible = False
        dgvtbcTransport_DataPretDecontare.Width = 80

        ' Placement in the transport grid follows the same rule: each new date column sits right
        ' after its currency column.
        Me.dgvListaPreturiTransport.Columns.Insert(dgvtbcTransport_Moneda.Index + 1, dgvtbcTransport_DataPret)
        Me.dgvListaPreturiTransport.Columns.Insert(dgvtbcTransport_MonedaDecontare.Index + 1, dgvtbcTransport_DataPretDecontare)

        'Fraht
        dgvtbcFraht_DataFraht = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        ' The freight date columns bind to DataFraht and DataFrahtDecontare instead of Data. They
        ' get no cell style and no width here.
        dgvtbcFraht_DataFraht.DataPropertyName = "DataFraht"
        dgvtbcFraht_DataFraht.HeaderText = "Data"
        dgvtbcFraht_DataFraht.Name = "dgvtbcFraht_DataFraht"
        dgvtbcFraht_DataFraht.ReadOnly = True
        dgvtbcFraht_DataFraht.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcFraht_DataFraht.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcFraht_DataFraht.Visible = False

        ' Like the freight price date column, this one keeps the grid's inherited formatting, so
        ' its dates are not forced to the short date pattern.
        dgvtbcFraht_dataFrahtDecontare = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn
        dgvtbcFraht_dataFrahtDecontare.DataPropertyName = "DataFrahtDecontare"
        dgvtbcFraht_dataFrahtDecontare.HeaderText = "Data"
        dgvtbcFraht_dataFrahtDecontare.Name = "dgvtbcFraht_dataFrahtDecontare"
        dgvtbcFraht_dataFrahtDecontare.ReadOnly = True
        dgvtbcFraht_dataFrahtDecontare.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        dgvtbcFraht_dataFrahtDecontare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        dgvtbcFraht_dataFrahtDecontare.Visible = False

        ' The freight grid anchors on MonedaFraht and MonedaFrahtDecontare, its counterparts of
        ' the Moneda and MonedaDecontare columns in the other grids.
        Me.dgvListaPreturiFraht.Columns.Insert(dgvtbcFraht_MonedaFraht.Index + 1, dgvtbcFraht_DataFraht)
        Me.dgvListaPreturiFraht.Columns.Insert(dgvtbcFraht_MonedaFrahtDecontare.Index + 1, dgvtbcFraht_dataFrahtDecontare)

        ' ResumeLayout with no argument also performs the layout that was held back since
        ' SuspendLayout, so the form is laid out once with all the inserted columns.
        Me.ResumeLayout()
    End Sub

End Class
