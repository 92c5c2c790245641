' Loads price-lookup data for the resource list editor, and fills and evaluates its computed-price
' panels. Each fillRezultate... routine runs one query against utilDB.dataBaseConnectionString
' into a form-level DataTable and binds it to a grid or list. _tblFavorite is shared by the
' equipment and transport favorites queries, so whichever ran last owns its rows. The
' fillParametrii... routines read the row under _dgv.CurrentRow, preferring a semicolon-packed
' calculation string over separate columns, and push the values into input controls. The
' calculValoare... routines read only those controls, so they reflect a row only after the
' matching fill routine has set them; Option Compare Text makes every "euro" check
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class frmEditareResursaLista
    Inherits Form

#Region "Declarari"

#End Region

#Region "Proceduri"

    ''' <summary>
    ''' Fills the favorites grid with offer prices for the equipment linked to _codSursa through
    ''' Link_Utilaj_UtilajOferta. Each offer can have several PretUtilajOferta rows, and each
    ''' becomes its own grid row. The result is capped at 100 rows and the query sets no order.
    ''' </summary>
    Private Sub fillRezultateConsultarePreturiUtiFav()
        ' A deleted-resource source code skips the query. The table is still emptied and rebound
        ' below, so the grid shows no rows instead of the previous source's prices.
        If _codSursa = Constante.ValoareCodSursa_ResursaStearsa Then
            _tblFavorite.Clear()
        Else
            Dim sqlCautare As String = "" & _
            "SELECT TOP 100 codEx, UO.Denumire, UO.UM, PUO.Data, PUO.DataMax AS DataExpirare, " & vbCrLf & _
            "   PUO.Pret, PUO.Moneda, P.Denumire AS Partener, P.Localitate AS Judet, PUO.codPretUtilajOferta AS codPret, " & vbCrLf & _
            "   UO.codUtilajOferta " & vbCrLf & _
            "FROM UtilajOferta UO INNER JOIN PretUtilajOferta PUO ON " & _
            " UO.codUtilajOferta = PUO.codUtilajOferta " & vbCrLf & _
            "   INNER JOIN Parteneri P ON UO.codPartener = P.codPartener INNER JOIN Link_Utilaj_UtilajOferta LUUO ON " & vbCrLf & _
            "   UO.codUtilajOferta = LUUO.codUtilajOferta " & vbCrLf & _
            "WHERE LUUO.codUtilaj = " & _codSursa

            ' The adapter is given a connection string, so it creates its own connection and opens
            ' and closes it around Fill.
            Dim daCautare As New System.Data.SqlClient.SqlDataAdapter(sqlCautare, utilDB.dataBaseConnectionString)
            ' Fill adds to rows already in the table, so clearing first keeps prices of the
            ' previously shown resource from staying in the grid.
            _tblFavorite.Clear()
            daCautare.Fill(_tblFavorite)
        End If
        ' Turned off before binding so only the grid's existing columns are used, instead of one
        ' generated column per query field.
        dgvCautareFav.AutoGenerateColumns = False
        dgvCautareFav.DataSource = _tblFavorite
    End Sub
    ''' <summary>
    ''' Reference prices for transport _codSursa: PretTransport rows whose IndexPretReferinta is
    ''' non-zero, joined to IndexReferinta for the date. fillRezultateConsultarePreturiTraFav takes
    ''' the zero-index rows, so one transport's prices are split between the two grids.
    ''' </summary>
    Private Sub fillRezultateConsultarePreturiTraref()
        If _codSursa = Constante.ValoareCodSursa_ResursaStearsa Then
            _tblReferinta.Clear()
        Else
            Dim sqlCautare As String = "" & _
            "SELECT TOP 100 IR.DataPretReferinta AS Data, PTr.Pret, PTr.Moneda, " & vbCrLf & _
            "   PTr.IndexPretReferinta " & vbCrLf & _
            "FROM PretTransport PTr INNER JOIN IndexReferinta IR ON " & _
            " PTr.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
            "WHERE PTr.codTransport = " & _codSursa & "" & vbCrLf & _
            "      AND IR.IndexPretReferinta <>0"
            Dim daCautare As New System.Data.SqlClient.SqlDataAdapter(sqlCautare, utilDB.dataBaseConnectionString)
            _tblReferinta.Clear()
            daCautare.Fill(_tblReferinta)
        End If
        dgvCautareRef.AutoGenerateColumns = False
        dgvCautareRef.DataSource = _tblReferinta
    End Sub
    ''' <summary>
    ''' Favorite transport prices: the same PretTransport rows as the reference query, but only
    ''' where IndexPretReferinta = 0, joined with Transport for name and unit. It writes into
    ''' _tblFavorite, the table the equipment favorites also use, so calling it replaces whatever
    ''' that query loaded.
    ''' </summary>
    Private Sub fillRezultateConsultarePreturiTraFav()
        If _codSursa = Constante.ValoareCodSursa_ResursaStearsa Then
            _tblFavorite.Clear()
        Else
            Dim sqlCautare As String = "" & _
            "   SELECT TOP 100 PTr.codPretTransport AS codPret, Tr.Denumire, Tr.UM, IR.DataPretReferinta AS Data, PTr.Pret, PTr.Moneda, " & vbCrLf & _
            "       PTr.IndexPretReferinta " & vbCrLf & _
            "   FROM PretTransport PTr " & vbCrLf & _
            "       INNER JOIN IndexReferinta IR" & vbCrLf & _
            "            ON  PTr.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
            "       INNER JOIN Transport Tr" & vbCrLf & _
            "            ON PTr.codTransport=Tr.codTransport" & vbCrLf & _
            "   WHERE PTr.codTransport = " & _codSursa & "" & vbCrLf & _
            "      AND IR.IndexPretReferinta = 0"
            Dim daCautare As New System.Data.SqlClient.SqlDataAdapter(sqlCautare, utilDB.dataBaseConnectionString)
            _tblFavorite.Clear()
            daCautare.Fill(_tblFavorite)
        End If
        dgvCautareFav.AutoGenerateColumns = False
        dgvCautareFav.DataSource = _tblFavorite
    End Sub
    ''' <summary>
    ''' Lists vehicles with their type and prices for freight. The LEFT OUTER JOINs keep vehicles
    ''' with no type or no price, with those columns returned as NULL. A vehicle with several
    ''' PretAuto rows appears once per price, and no TOP limit applies here.
    ''' </summary>
    Private Sub fillRezultateConsultarePreturiFraht()
        Dim sqlCautare As String = "" & _
       vbTab & "SELECT ParcAuto.codAuto, PretAuto.codPretAuto, ParcAuto.Capacitatea, ParcAuto.Denumire, TipAuto.Denumire AS TipAuto, ParcAuto.Proprietatea, " & vbCrLf & _
       vbTab & vbTab & "ParcAuto.VitezaMedie, ParcAuto.pretAlteCheltMoneda, ParcAuto.pretManoperaMoneda, ParcAuto.pretAlteChelt, ParcAuto.pretManopera, " & vbCrLf & _
       vbTab & vbTab & "ParcAuto.ConsumCarburant, PretAuto.Data, PretAuto.Moneda, PretAuto.Pret" & vbCrLf & _
       vbTab & "FROM ParcAuto LEFT OUTER JOIN" & vbCrLf & _
       vbTab & vbTab & "TipAuto ON ParcAuto.codTipAuto = TipAuto.codTipAuto LEFT OUTER JOIN" & vbCrLf & _
       vbTab & vbTab & "PretAuto ON ParcAuto.codAuto = PretAuto.codAuto"

        ' obtineSirCautare builds the filter from the two freight criterion combos against
        ' ParcAuto.Denumire. An empty result appends no WHERE, so every vehicle is listed.
        Dim sirWhere As String = obtineSirCautare(cmbCriteriuFraht, cmbDupaCriteriulFraht, "ParcAuto.Denumire")
        If sirWhere <> "" Then
            sqlCautare &= vbCrLf & " WHERE " & sirWhere
        End If
        Dim daCautare As New System.Data.SqlClient.SqlDataAdapter(sqlCautare, utilDB.dataBaseConnectionString)
        _tblFraht.Clear()
        daCautare.Fill(_tblFraht)
        dgvCautareFraht.AutoGenerateColumns = False
        dgvCautareFraht.DataSource = _tblFraht
    End Sub
    ''' <summary>
    ''' Loads dictionary terms for the resource code in the current row of whichever tab of _lista
    ''' is active. Each tab's dictionary SQL from utilDictionar is wrapped as a derived table T, so
    ''' one SimbolResursa filter applies to all four.
    ''' </summary>
    Private Sub fillRezultateConsultarePreturiAliasSingleSelection()
        Dim sqlCautare As String = ""
        Dim sirWhere As String = ""
        ' Each Case value is a run-time lookup of a tab page's index, so the match follows the
        ' page itself, not a fixed position.
        Select Case _lista.tcListaResurse.SelectedIndex
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabMateriale)
                ' With no current row, sirWhere stays empty and the parameter gets an empty
                ' string, so only terms whose SimbolResursa equals that empty value come back.
                If _lista.dgvListaPreturiMateriale.CurrentRow IsNot Nothing Then
                    ' sirWhere holds the raw code of the selected row, not a WHERE clause; it
                    ' becomes the value of @SimbolResursa below.
                    sirWhere = _lista.dgvListaPreturiMateriale.CurrentRow.Cells(_lista.dgvtbcMaterial_Cod.Name).Value.ToString
                End If
                sqlCautare = "SELECT * FROM (" & utilDictionar.getSQLDictionarMateriale() & ") T  " & _
                    "WHERE SimbolResursa = @SimbolResursa"
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabManopera)
                If _lista.dgvListaPreturiManopera.CurrentRow IsNot Nothing Then
                    sirWhere = _lista.dgvListaPreturiManopera.CurrentRow.Cells(_lista.dgvtbcManopera_Cod.Name).Value.ToString
                End If
                sqlCautare = "SELECT * FROM (" & utilDictionar.getSQLDictionarManopera() & ") T  " & _
                    "WHERE SimbolResursa = @SimbolResursa"
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj)
                If _lista.dgvListaPreturiUtilaj.CurrentRow IsNot Nothing Then
                    sirWhere = _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_Cod.Name).Value.ToString
                End If
                sqlCautare = "SELECT * FROM (" & utilDictionar.getSQLDictionarUtilaj() & ") T  " & _
                    "WHERE SimbolResursa = @SimbolResursa"
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabTransport)
                If _lista.dgvListaPreturiTransport.CurrentRow IsNot Nothing Then
                    sirWhere = _lista.dgvListaPreturiTransport.CurrentRow.Cells(_lista.dgvtbcTransport_Cod.Name).Value.ToString
                End If
                sqlCautare = "SELECT * FROM (" & utilDictionar.getSQLDictionarTransport() & ") T  " & _
                    "WHERE SimbolResursa = @SimbolResursa"
            ' Any other tab returns before _termeni or dgvAlias are touched, so the alias grid
            ' keeps its previous contents.
            Case Else
                Exit Sub
        End Select
        Dim daCautare As New System.Data.SqlClient.SqlDataAdapter(sqlCautare, utilDB.dataBaseConnectionString)
        ' The code is sent as a parameter, so it is compared as a plain value whatever characters
        ' it contains.
        daCautare.SelectCommand.Parameters.AddWithValue("@SimbolResursa", sirWhere)
        _termeni.Clear()
        daCautare.Fill(_termeni)
        dgvAlias.AutoGenerateColumns = False
        dgvAlias.DataSource = _termeni
    End Sub
    ''' <summary>
    ''' Loads every Dictionar entry into the selection list, showing Denumire and exposing
    ''' codDictionar as the selected value.
    ''' </summary>
    Private Sub fillRezultateConsultarePreturiAliasMultipleSelection()
        Dim sqlCautare As String = "SELECT codDictionar, Denumire FROM Dictionar"
        Dim daCautare As New System.Data.SqlClient.SqlDataAdapter(sqlCautare, utilDB.dataBaseConnectionString)
        _dtSursa.Clear()
        daCautare.Fill(_dtSursa)
        lstSelectie.DataSource = _dtSursa
        lstSelectie.DisplayMember = "Denumire"
        lstSelectie.ValueMember = "codDictionar"
    End Sub
    ''' <summary>
    ''' Prefills the equipment computed-price inputs from the current row of _dgv, which must be
    ''' bound to the Utilaj table of dsListaPreturi, or the cast fails. Settlement lists (Decontare)
    ''' read the *Decontare columns; any other list type reads the base columns.
    ''' </summary>
    Private Sub fillParametriiPretCalculatUtilaj()
        ' la initializare se vor seta valorile introduse anterior sau valorile default:
        Dim ConsumCarburant As Decimal = 0D
        Dim PretCarburant As Decimal = 0D
        ' "lei" is the currency kept for each amount when nothing stored overrides it.
        Dim MonCarb As String = "lei"
        Dim PretManopera As Decimal = 0D
        Dim MonPM As String = "lei"
        Dim AlteCheltuieli As Decimal = 0D
        Dim MonAC As String = "lei"
        Dim valCalcul As String()
        Dim rowUtilaj As dsListaPreturi.UtilajRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
        If _lista._tipLista = enum_TipEditor.Decontare Then
            ' Without a calculation string, each separate column is taken where it is not null.
            ' Null columns keep the 0 and "lei" defaults above.
            If rowUtilaj.IsStringCalculDecontareNull Then
                If Not rowUtilaj.IsConsumCarburantDecontareNull Then
                    ConsumCarburant = rowUtilaj.ConsumCarburantDecontare
                End If
                If Not rowUtilaj.IsPretCarburantDecontareNull Then
                    PretCarburant = rowUtilaj.PretCarburantDecontare
                End If
                If Not rowUtilaj.IsMonedaCarburantDecontareNull Then
                    MonCarb = rowUtilaj.MonedaCarburantDecontare
                End If
                If Not rowUtilaj.IsPretManoperaDecontareNull Then
                    PretManopera = rowUtilaj.PretManoperaDecontare
                End If
                If Not rowUtilaj.IsMonedaPretManoperaDecontareNull Then
                    MonPM = rowUtilaj.MonedaPretManoperaDecontare
                End If
                If Not rowUtilaj.IsAlteCheltuieliDecontareNull Then
                    AlteCheltuieli = rowUtilaj.AlteCheltuieliDecontare
                End If
                If Not rowUtilaj.IsMonedaAlteCheltuieliDecontareNull Then
                    MonAC = rowUtilaj.MonedaAlteCheltuieliDecontare
                End If
            Else
                Dim strCalcul As String = rowUtilaj.StringCalculDecontare ' format: "Consum_carburant;Pret_carburant;Moneda_pret_carburant;Pret_manopera;Moneda_pret_manopera;Alte_cheltuieli;Moneda_alte_cheltuieli"
                ' The string carries seven semicolon-separated fields. For example,
                ' "5;7;lei;20;lei;1;euro" splits into 7 parts and sets every value. Any other
                ' count, such as an empty string (one part) or a six-field string, leaves all
                ' defaults in place rather than filling some of them.
                valCalcul = strCalcul.Split(CChar(";"))
                If valCalcul.Length = 7 Then
                    ' Numeric fields go through Optim.getDecimalValue with 0D as the fallback
                    ' argument; currency fields are copied as text.
                    ConsumCarburant = Optim.getDecimalValue(valCalcul(0), 0D)
                    PretCarburant = Optim.getDecimalValue(valCalcul(1), 0D)
                    MonCarb = valCalcul(2)
                    PretManopera = Optim.getDecimalValue(valCalcul(3), 0D)
                    MonPM = valCalcul(4)
                    AlteCheltuieli = Optim.getDecimalValue(valCalcul(5), 0D)
                    MonAC = valCalcul(6)
                End If
            End If
        Else
            ' Same precedence as the settlement branch, applied to the non-settlement columns.
            If rowUtilaj.IsStringCalculNull Then
                If Not rowUtilaj.IsConsumCarburantNull Then
                    ConsumCarburant = rowUtilaj.ConsumCarburant
                End If
                If Not rowUtilaj.IsPretCarburantNull Then
                    PretCarburant = rowUtilaj.PretCarburant
                End If
                If Not rowUtilaj.IsMonedaCarburantNull Then
                    MonCarb = rowUtilaj.MonedaCarburant
                End If
                If Not rowUtilaj.IsPretManoperaNull Then
                    PretManopera = rowUtilaj.PretManopera
                End If
                If Not rowUtilaj.IsMonedaPretManoperaNull Then
                    MonPM = rowUtilaj.MonedaPretManopera
                End If
                If Not rowUtilaj.IsAlteCheltuieliNull Then
                    AlteCheltuieli = rowUtilaj.AlteCheltuieli
                End If
                If Not rowUtilaj.IsMonedaAlteCheltuieliNull Then
                    MonAC = rowUtilaj.MonedaAlteCheltuieli
                End If
            Else
                Dim strCalcul As String = rowUtilaj.StringCalcul ' format: "Consum_carburant;Pret_carburant;Moneda_pret_carburant;Pret_manopera;Moneda_pret_manopera;Alte_cheltuieli;Moneda_alte_cheltuieli"
                valCalcul = strCalcul.Split(CChar(";"))
                If valCalcul.Length = 7 Then
                    ConsumCarburant = Optim.getDecimalValue(valCalcul(0), 0D)
                    PretCarburant = Optim.getDecimalValue(valCalcul(1), 0D)
                    MonCarb = valCalcul(2)
                    PretManopera = Optim.getDecimalValue(valCalcul(3), 0D)
                    MonPM = valCalcul(4)
                    AlteCheltuieli = Optim.getDecimalValue(valCalcul(5), 0D)
                    MonAC = valCalcul(6)
                End If
            End If
        End If
        ' Both branches end in this one assignment block. The calculation routines read these
        ' controls, not the row, so edits made in them change the computed result.
        txtConsumCarburant.Valoare = ConsumCarburant
        txtPretCarburant.Valoare = PretCarburant
        cmbMonedaPretCarburant.Text = MonCarb
        txtPretManopera.Valoare = PretManopera
        cmbMonedaPretManopera.Text = MonPM
        txtAlteCheltuieli.Valoare = AlteCheltuieli
        cmbMonedaAlteCheltuieli.Text = MonAC
    End Sub
    ''' <summary>
    ''' Prefills the transport computed-price inputs from the current _dgv row, cast to a
    ''' TransportRow. The row reuses generic columns: ConsumCarburant holds hours per trip,
    ''' PretManopera the hourly rate, AlteCheltuieli the km per trip and PretFraht the per-km
    ''' tariff. This matches the field order of the five-part string.
    ''' </summary>
    Private Sub fillParametriiPretCalculatTRA()
        ' la initializare se vor seta valorile introduse anterior sau valorile default; tone transportate = cantitate din articol
        Dim ToneParcurse As Decimal = 0D
        Dim TarifOraMenuRightclick As Decimal = 0D
        Dim OreFunctionareRightclick As Decimal = 0D
        Dim KmParcursiMenuRightclick As Decimal = 0D
        Dim CapacitateMenuRightclick As Decimal = 0D
        Dim TarifCursaMenuRightclick As Decimal = 0D

        Dim valCalcul As String()
        Dim rowTransport As dsListaPreturi.TransportRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)
        If _lista._tipLista = enum_TipEditor.Decontare Then
            ' Tonnage always comes from the row's Cantitate, in both list types and whether or not
            ' a calculation string exists; it is not part of the packed string.
            ToneParcurse = rowTransport.Cantitate
            If rowTransport.IsStringCalculDecontareNull Then
                If Not rowTransport.IsCapacitateFrahtNull Then
                    CapacitateMenuRightclick = rowTransport.CapacitateFraht
                End If
                If Not rowTransport.IsConsumCarburantDecontareNull Then
                    OreFunctionareRightclick = rowTransport.ConsumCarburantDecontare
                End If
                If Not rowTransport.IsPretManoperaDecontareNull Then
                    TarifOraMenuRightclick = rowTransport.PretManoperaDecontare
                End If
                If Not rowTransport.IsAlteCheltuieliDecontareNull Then
                    KmParcursiMenuRightclick = rowTransport.AlteCheltuieliDecontare
                End If
                If Not rowTransport.IsPretFrahtDecontareNull Then
                    TarifCursaMenuRightclick = rowTransport.PretFrahtDecontare
                End If
            Else
                Dim strCalcul As String = rowTransport.StringCalculDecontare ' format: "Capacitate_auto;Ore_lucru;Tarif_ora;Km_cursa;Tarif_cursa"
                ' Five fields: capacity, hours, hourly rate, km and per-km tariff. For example,
                ' "10;2;50;40;3" fills all five, and any other field count keeps the zero
                ' defaults.
                valCalcul = strCalcul.Split(CChar(";"))
                If valCalcul.Length = 5 Then
                    CapacitateMenuRightclick = Optim.getDecimalValue(valCalcul(0), 0D)
                    OreFunctionareRightclick = Optim.getDecimalValue(valCalcul(1), 0D)
                    TarifOraMenuRightclick = Optim.getDecimalValue(valCalcul(2), 0D)
                    KmParcursiMenuRightclick = Optim.getDecimalValue(valCalcul(3), 0D)
                    TarifCursaMenuRightclick = Optim.getDecimalValue(valCalcul(4), 0D)
                End If
            End If
        Else
            ToneParcurse = rowTransport.Cantitate
            If rowTransport.IsStringCalculNull Then
                If Not rowTransport.IsCapacitateFrahtNull Then
                    CapacitateMenuRightclick = rowTransport.CapacitateFraht
                End If
                If Not rowTransport.IsConsumCarburantNull Then
                    OreFunctionareRightclick = rowTransport.ConsumCarburant
                End If
                If Not rowTransport.IsPretManoperaNull Then
                    TarifOraMenuRightclick = rowTransport.PretManopera
                End If
                If Not rowTransport.IsAlteCheltuieliNull Then
                    KmParcursiMenuRightclick = rowTransport.AlteCheltuieli
                End If
                If Not rowTransport.IsPretFrahtNull Then
                    TarifCursaMenuRightclick = rowTransport.PretFraht
                End If
            Else
                ' Same five-field layout as the settlement string, read from the non-settlement
                ' column.
                Dim strCalcul As String = rowTransport.StringCalcul ' format: "Capacitate_auto;Ore_lucru;Tarif_ora;Km_cursa;Tarif_cursa"
                valCalcul = strCalcul.Split(CChar(";"))
                If valCalcul.Length = 5 Then
                    CapacitateMenuRightclick = Optim.getDecimalValue(valCalcul(0), 0D)
                    OreFunctionareRightclick = Optim.getDecimalValue(valCalcul(1), 0D)
                    TarifOraMenuRightclick = Optim.getDecimalValue(valCalcul(2), 0D)
                    KmParcursiMenuRightclick = Optim.getDecimalValue(valCalcul(3), 0D)
                    TarifCursaMenuRightclick = Optim.getDecimalValue(valCalcul(4), 0D)
                End If
            End If
        End If
        ' txtCheltuieliTransport receives the per-km tariff, which calculValoareTRAcalculat
        ' multiplies by the km per trip.
        txtToneTransportate.Valoare = ToneParcurse
        txtCapacitateAuto.Valoare = CapacitateMenuRightclick
        txtOreFunctionare.Valoare = OreFunctionareRightclick
        txtPretManoperaTRA.Valoare = TarifOraMenuRightclick
        txtKmParcursi.Valoare = KmParcursiMenuRightclick
        txtCheltuieliTransport.Valoare = TarifCursaMenuRightclick
    End Sub
    ''' <summary>
    ''' Prefills the freight computed-price inputs from the current _dgv row, cast to a
    ''' MaterialeRow. It uses the same seven-field string format, precedence and defaults as the
    ''' equipment routine. It writes to the same controls as fillParametriiPretCalculatUtilaj, so
    ''' the freight and equipment panels share those inputs.
    ''' </summary>
    Private Sub fillParametriiPretCalculatFraht()
        ' la initializare se vor seta valorile introduse anterior sau valorile default:
        Dim ConsumCarburant As Decimal = 0D
        Dim PretCarburant As Decimal = 0D
        Dim MonCarb As String = "lei"
        Dim PretManopera As Decimal = 0D
        Dim MonPM As String = "lei"
        Dim AlteCheltuieli As Decimal = 0D
        Dim MonAC As String = "lei"
        Dim valCalcul As String()
        Dim rowMateriale As dsListaPreturi.MaterialeRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
        If _lista._tipLista = enum_TipEditor.Decontare Then
            If rowMateriale.IsStringCalculDecontareNull Then
                If Not rowMateriale.IsConsumCarburantDecontareNull Then
                    ConsumCarburant = rowMateriale.ConsumCarburantDecontare
                End If
                If Not rowMateriale.IsPretCarburantDecontareNull Then
                    PretCarburant = rowMateriale.PretCarburantDecontare
                End If
                If Not rowMateriale.IsMonedaCarburantDecontareNull Then
                    MonCarb = rowMateriale.MonedaCarburantDecontare
                End If
                If Not rowMateriale.IsPretManoperaDecontareNull Then
                    PretManopera = rowMateriale.PretManoperaDecontare
                End If
                If Not rowMateriale.IsMonedaPretManoperaDecontareNull Then
                    MonPM = rowMateriale.MonedaPretManoperaDecontare
                End If
                If Not rowMateriale.IsAlteCheltuieliDecontareNull Then
                    AlteCheltuieli = rowMateriale.AlteCheltuieliDecontare
                End If
                If Not rowMateriale.IsMonedaAlteCheltuieliDecontareNull Then
                    MonAC = rowMateriale.MonedaAlteCheltuieliDecontare
                End If
            Else
                Dim strCalcul As String = rowMateriale.StringCalculDecontare ' format: "Consum_carburant;Pret_carburant;Moneda_pret_carburant;Pret_manopera;Moneda_pret_manopera;Alte_cheltuieli;Moneda_alte_cheltuieli"
                valCalcul = strCalcul.Split(CChar(";"))
                ' As for equipment, only an exact seven-field split overrides the defaults.
                If valCalcul.Length = 7 Then
                    ConsumCarburant = Optim.getDecimalValue(valCalcul(0), 0D)
                    PretCarburant = Optim.getDecimalValue(valCalcul(1), 0D)
                    MonCarb = valCalcul(2)
                    PretManopera = Optim.getDecimalValue(valCalcul(3), 0D)
                    MonPM = valCalcul(4)
                    AlteCheltuieli = Optim.getDecimalValue(valCalcul(5), 0D)
                    MonAC = valCalcul(6)
                End If
            End If
        Else
            If rowMateriale.IsStringCalculNull Then
                If Not rowMateriale.IsConsumCarburantNull Then
                    ConsumCarburant = rowMateriale.ConsumCarburant
                End If
                If Not rowMateriale.IsPretCarburantNull Then
                    PretCarburant = rowMateriale.PretCarburant
                End If
                If Not rowMateriale.IsMonedaCarburantNull Then
                    MonCarb = rowMateriale.MonedaCarburant
                End If
                If Not rowMateriale.IsPretManoperaNull Then
                    PretManopera = rowMateriale.PretManopera
                End If
                If Not rowMateriale.IsMonedaPretManoperaNull Then
                    MonPM = rowMateriale.MonedaPretManopera
                End If
                If Not rowMateriale.IsAlteCheltuieliNull Then
                    AlteCheltuieli = rowMateriale.AlteCheltuieli
                End If
                If Not rowMateriale.IsMonedaAlteCheltuieliNull Then
                    MonAC = rowMateriale.MonedaAlteCheltuieli
                End If
            Else
                Dim strCalcul As String = rowMateriale.StringCalcul ' format: "Consum_carburant;Pret_carburant;Moneda_pret_carburant;Pret_manopera;Moneda_pret_manopera;Alte_cheltuieli;Moneda_alte_cheltuieli"
                valCalcul = strCalcul.Split(CChar(";"))
                If valCalcul.Length = 7 Then
                    ConsumCarburant = Optim.getDecimalValue(valCalcul(0), 0D)
                    PretCarburant = Optim.getDecimalValue(valCalcul(1), 0D)
                    MonCarb = valCalcul(2)
                    PretManopera = Optim.getDecimalValue(valCalcul(3), 0D)
                    MonPM = valCalcul(4)
                    AlteCheltuieli = Optim.getDecimalValue(valCalcul(5), 0D)
                    MonAC = valCalcul(6)
                End If
            End If
        End If
        txtConsumCarburant.Valoare = ConsumCarburant
        txtPretCarburant.Valoare = PretCarburant
        cmbMonedaPretCarburant.Text = MonCarb
        txtPretManopera.Valoare = PretManopera
        cmbMonedaPretManopera.Text = MonPM
        txtAlteCheltuieli.Valoare = AlteCheltuieli
        cmbMonedaAlteCheltuieli.Text = MonAC
    End Sub
    ''' <summary>
    ''' Builds the equipment unit price per hour and its total from the input controls, and shows
    ''' both as formula text in txtFormulaCalculUti. Nothing is written back to the row here.
    ''' </summary>
    Private Sub calculValoareUTIcalculat()
        ' Pret unitar = Consum_carburant * Pret_carburant + Pret_manopera + Alte_cheltuieli (lei)
        ' Valoare = Ore_consum * (Consum_carburant * Pret_carburant + Pret_manopera + Alte_cheltuieli) (lei)
        Dim valoare As Decimal = 0D
        Dim sirCalcul As String = ""
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sql As String = ""
        Dim cursEuro As Decimal = 1D
        ' For Deviz lists the rate stays 1, so euro amounts count at face value. Other list types
        ' read CursEuro for _codStructura, where ISNULL turns a null rate into 1.
        If _lista._tipLista <> enum_TipEditor.Deviz Then
            sql = "SELECT ISNULL(CursEuro,1) AS CursEuro FROM Structura WHERE codStructura = " & _codStructura
            cursEuro = CType(utilDB.executeScalar(sql, conn), Decimal)
        End If

        ' Each amount whose currency reads "euro" is multiplied by cursEuro, and only the fuel
        ' price is also multiplied by consumption. Example: consumption 5 and fuel at 2 euro with
        ' a rate of 5 give 5 * 10 = 50. Adding labour at 20 lei and other costs of 1 euro (5)
        ' makes a unit price of 75.
        valoare = txtConsumCarburant.Valoare * CDec(IIf(cmbMonedaPretCarburant.Text = "euro", txtPretCarburant.Valoare * cursEuro, txtPretCarburant.Valoare)) + _
                    CDec(IIf(cmbMonedaPretManopera.Text = "euro", txtPretManopera.Valoare * cursEuro, txtPretManopera.Valoare)) + _
                    CDec(IIf(cmbMonedaAlteCheltuieli.Text = "euro", txtAlteCheltuieli.Valoare * cursEuro, txtAlteCheltuieli.Valoare))

        ' The row is read only for Cantitate, the hours used in the total.
        Dim rowUtilaj As dsListaPreturi.UtilajRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
        sirCalcul = "PretUnitar = Consum_carburant l/ora * Pret_carburant lei/l + Pret_manopera lei/ora + Alte_cheltuieli lei/ora" & vbCrLf
        sirCalcul &= "PretUnitar = " & Format(valoare, "#,##0.00") & " lei/ora" & vbCrLf & vbCrLf

        sirCalcul &= "Valoare    = Ore_consum * (Consum_carburant l/ora * Pret_carburant lei/l + Pret_manopera lei/ora + Alte_cheltuieli lei/ora)" & vbCrLf
        ' Continuing the example, Cantitate 8 gives 8 * 75 = 600, shown with thousands separators
        ' and two decimals.
        sirCalcul &= "Valoare    = " & Format(rowUtilaj.Cantitate * valoare, "#,##0.00") & " lei"
        txtFormulaCalculUti.Text = sirCalcul
    End Sub
    ''' <summary>
    ''' Transport value is the number of trips times the cost of one trip, where a trip costs hours
    ''' * hourly rate plus km * per-km tariff. The per-tonne price is that value divided by tonnage.
    ''' </summary>
    Private Sub calculValoareTRAcalculat()
        ' Pret tona = Valoare / Tone transportate (lei/tona)
        ' Valoare = Rotunjire prin adaos(Tone transportate / Capacitate auto) * (Ore  cursa * Tarif ora + Km cursa * Tarif km)
        Dim valoare As Decimal = 0D
        Dim sirCalcul As String = ""
        ' A zero capacity skips the calculation, avoiding a division by zero. The value then stays
        ' 0 and is still shown.
        If txtCapacitateAuto.Valoare <> 0 Then
            ' Math.Ceiling rounds trips up, so a partial load counts as a full trip. Example: 25 t
            ' at capacity 10 gives Ceiling(2.5) = 3 trips. At 2 h * 50 + 40 km * 3 = 220 per trip,
            ' the value is 660.
            valoare = Math.Ceiling(txtToneTransportate.Valoare / txtCapacitateAuto.Valoare) * _
                      (txtOreFunctionare.Valoare * txtPretManoperaTRA.Valoare + txtKmParcursi.Valoare * txtCheltuieliTransport.Valoare)
        End If
        sirCalcul = "Valoare   = Rotunjire_prin_adaos(Tone_transportate / Capacitate_auto) * (Ore_cursa * Tarif_manopera_ora + Km_cursa * Tarif_km)"
        sirCalcul &= vbCrLf & "Valoare   = " & Format(valoare, "#,##0.00") & " lei"
        sirCalcul &= vbCrLf & vbCrLf & "Pret tona = Valoare / Tone_transportate"
        ' The inline If guards the division. With the example, 660 / 25 = 26.40 lei/tona, and zero
        ' tonnage shows 0.00.
        sirCalcul &= vbCrLf & "Pret tona = " & Format(If(txtToneTransportate.Valoare <> 0, valoare / txtToneTransportate.Valoare, 0D), "#,##0.00") & " lei/tona"

        txtFormulaCalculTRA.Text = sirCalcul
    End Sub
    ''' <summary>
    ''' Freight unit price, built from the same shared controls and euro conversion as the equipment
    ''' calculation, then scaled by the row's weight and distance. The text goes into
    ''' txtFormulaCalculUti, the same box the equipment calculation fills.
    ''' </summary>
    Private Sub calculValoareFRAHTcalculat()
        ' Pret unitar = Consum_carburant * Pret_carburant + Pret_manopera + Alte_cheltuieli (lei/tona/km)
        ' Valoare = Greutate_totala / 1000 * Distanta * Pret unitar (lei)

        Dim valoare As Decimal = 0D
        Dim sirCalcul As String = ""
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sql As String = ""
        Dim cursEuro As Decimal = 1D
        ' Same rate lookup and Deviz rule as in calculValoareUTIcalculat.
        If _lista._tipLista <> enum_TipEditor.Deviz Then
            sql = "SELECT ISNULL(CursEuro,1) AS CursEuro FROM Structura WHERE codStructura = " & _codStructura
            cursEuro = CType(utilDB.executeScalar(sql, conn), Decimal)
        End If

        valoare = txtConsumCarburant.Valoare * CDec(IIf(cmbMonedaPretCarburant.Text = "euro", txtPretCarburant.Valoare * cursEuro, txtPretCarburant.Valoare)) + _
                    CDec(IIf(cmbMonedaPretManopera.Text = "euro", txtPretManopera.Valoare * cursEuro, txtPretManopera.Valoare)) + _
                    CDec(IIf(cmbMonedaAlteCheltuieli.Text = "euro", txtAlteCheltuieli.Valoare * cursEuro, txtAlteCheltuieli.Valoare))

        ' The MaterialeRow supplies GreutateTotala and DistantaFraht, so _dgv's current row must
        ' be bound to the Materiale table.
        Dim rowMateriale As dsListaPreturi.MaterialeRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
        sirCalcul = "PretUnitar = Consum_carburant l/ora * Pret_carburant lei/l + Pret_manopera lei/ora + Alte_cheltuieli lei/ora" & vbCrLf
        sirCalcul &= "PretUnitar = " & Format(valoare, "#,##0.00") & " lei/tona/km" & vbCrLf & vbCrLf

        sirCalcul &= "Valoare    = Tone_transportate * Distanta * (Consum_carburant l/ora * Pret_carburant lei/l + Pret_manopera lei/ora + Alte_cheltuieli lei/ora)" & vbCrLf
        ' GreutateTotala is divided by 1000 before use. Example: 20000 / 1000 = 20, times distance
        ' 50, times a unit price of 1.5, gives 1500. The formula line above names this weight term
        ' Tone_transportate.
        sirCalcul &= "Valoare    = " & Format((rowMateriale.GreutateTotala / 1000) * rowMateriale.DistantaFraht * valoare, "#,##0.00") & " lei"
        txtFormulaCalculUti.Text = sirCalcul
    End Sub
#End Region

End Class
