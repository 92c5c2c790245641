' Makes the price data of machinery rows that identify the same resource in a list uniform. For a
' given row it builds a DataTable filter from symbol, unit and, when needed, alternative name. It
' then picks one reference price: a weighted average, the newest, the maximum, the minimum or the
' first row. Next it either writes that price and its related fields to the database once per
' distinct name, or keeps each row's price and rescales its surcharge in memory. Every row of a
' processed group is flagged DeSters, so a later call for any row of that group returns at once.
' Option Compare Text makes the string comparisons in the loop case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports GarneTo.Utilitare

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region " Uniformizare Preturi "

    ''' <summary>
    ''' linieUtilaj selects the group, and dtUtilaj is both searched and modified. coduriDeviz,
    ''' coduriDecont, tipLista and tipActualizare are only passed on to locate the matching database
    ''' records. monedaCalcul is used only as the currency of the weighted-average price.
    ''' </summary>
    Private Shared Sub UniformizarePreturiUtilaj(ByVal coduriDeviz As String _
                                        , ByVal coduriDecont As String _
                                        , ByVal tipLista As enum_TipEditor _
                                        , ByVal tipActualizare As enum_tipDecont _
                                        , ByVal dtUtilaj As dsLista_2012.UtilajDataTable _
                                        , ByVal monedaCalcul As String _
                                        , ByVal linieUtilaj As dsLista_2012.UtilajRow _
                                        , ByVal tipIdentificareResurse As frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse _
                                        , ByVal tipPretDorit As frmTipUniformizarePreturi_2012.enum_TipPretDorit _
                                        , ByVal tipUniformizare As frmTipUniformizarePreturi_2012.enum_TipUniformizare _
                                        , ByVal resetareSporPret As Boolean _
                                        , ByVal setarePretCuSpor As Boolean _
                                        )

        ' These hold the reference values chosen below. The defaults (today's date, "lei", zero)
        ' survive only if the matching branch does not overwrite them.
        Dim denumireAlternativaOK As String = ""
        Dim monedaOK As String = ""
        Dim pretOK As Decimal = 0
        Dim dataPretOK As Date = Today
        Dim denumirePartenerOK As String = ""
        Dim ConsumCarburantOK As Decimal = 0
        Dim PretCarburantOK As Decimal = 0
        Dim MonedaCarburantOK As String = "lei"
        Dim PretManoperaOK As Decimal = 0
        Dim MonedaPretManoperaOK As String = "lei"
        Dim AlteCheltuieliOK As Decimal = 0
        Dim MonedaAlteCheltuieliOK As String = "lei"
        Dim StringCalculOK As String = ""
        Dim SursaPretOK As String = ""
        Dim TipUtilajOK As String = ""

        Dim _where As String = ""
        ' Starting with "1=1" lets every following condition be appended uniformly with " AND ".
        _where = "1=1"

        ' A null symbol must be matched with IS NULL, because "= ''" would not select rows whose
        ' value is null.
        If linieUtilaj.IsSimbolNull Then
            _where = _where & " AND " & dtUtilaj.SimbolColumn.ColumnName & " IS NULL"
        Else
            _where = _where & " AND " & dtUtilaj.SimbolColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieUtilaj.Simbol, True) & "'"
        End If

        ' The alternative name becomes part of the identity when the user chose symbol plus name
        ' plus unit. It is also used whenever the symbol is null or blank, because the symbol
        ' alone would then lump unrelated resources together.
        If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolDenumireUM _
        OrElse linieUtilaj.IsSimbolNull OrElse linieUtilaj.Simbol.Trim.Length = 0 Then

            If linieUtilaj.IsDenumireAlternativaNull Then
                _where = _where & " AND " & dtUtilaj.DenumireAlternativaColumn.ColumnName & " IS NULL"
            Else
                _where = _where & " AND " & dtUtilaj.DenumireAlternativaColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieUtilaj.DenumireAlternativa, True) & "'"
            End If

        End If

        If linieUtilaj.IsUMNull Then
            _where = _where & " AND " & dtUtilaj.UMColumn.ColumnName & " IS NULL"
        Else
            _where = _where & " AND " & dtUtilaj.UMColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieUtilaj.UM, True) & "'"
        End If

        ' A row already flagged by an earlier call belongs to a group that was already
        ' uniformized, so nothing is done again.
        If linieUtilaj.IsDeStersNull = False AndAlso linieUtilaj.DeSters = True Then Exit Sub

        ' Only groups with two or more rows are processed. A single matching row is left unchanged
        ' and is not flagged.
        If dtUtilaj.Select(_where).Length > 1 Then

            If tipPretDorit = frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMediuPonderat Then
                ' pret mediu ponderat echivalent cu CostUnitar

                Dim _cantitate As Decimal = Optim.getDecimalValue(dtUtilaj.Compute("SUM(" & dtUtilaj.CantitateCuSporColumn.ColumnName & ")", _where))
                Dim _pretTotal As Decimal = Optim.getDecimalValue(dtUtilaj.Compute("SUM(" & dtUtilaj.ValoareInColumn.ColumnName & ")", _where))

                If _cantitate <> 0 Then
                    Dim _CostUnitar As Decimal = _pretTotal / _cantitate

                    ' In this branch the name, carburant, labour, other-cost and calculation
                    ' fields come from the row passed in, not from a chosen row. The price source
                    ' is marked as user-edited.
                    denumireAlternativaOK = linieUtilaj(dtUtilaj.DenumireAlternativaColumn.ColumnName).ToString
                    pretOK = _CostUnitar
                    monedaOK = monedaCalcul
                    dataPretOK = Optim.getDateValue(linieUtilaj(dtUtilaj.DataPretManualColumn.ColumnName))
                    ' The partner name is taken from the manual-price settings because the
                    ' averaged price belongs to no single supplier row.
                    denumirePartenerOK = SetariFormatare.PretManual_Furnizor
                    SursaPretOK = utilListePreturi_2012.SursaPret.PretEditatUtilizator.ToString
                    ConsumCarburantOK = Optim.getDecimalValue(linieUtilaj("ConsumCarburant"))
                    PretCarburantOK = Optim.getDecimalValue(linieUtilaj("PretCarburant"))
                    MonedaCarburantOK = Optim.getStringValue(linieUtilaj("MonedaCarburant"))
                    PretManoperaOK = Optim.getDecimalValue(linieUtilaj("PretManopera"))
                    MonedaPretManoperaOK = Optim.getStringValue(linieUtilaj("MonedaPretManopera"))
                    AlteCheltuieliOK = Optim.getDecimalValue(linieUtilaj("AlteCheltuieli"))
                    MonedaAlteCheltuieliOK = Optim.getStringValue(linieUtilaj("MonedaAlteCheltuieli"))
                    StringCalculOK = linieUtilaj(dtUtilaj.StringCalculColumn.ColumnName).ToString
                    TipUtilajOK = Optim.getStringValue(linieUtilaj("TipUtilaj"))

                Else
                    ' With zero total quantity the average would divide by zero, so the routine
                    ' leaves. The group stays unflagged.
                    Exit Sub
                End If

            Else

                Dim _LinieOK As dsLista_2012.UtilajRow

                ' Each sort puts the wanted row first, and index 0 always exists because the group
                ' has at least two rows. Descending DataPret gives the newest price, and
                ' descending or ascending PretUnitarIn gives the maximum or minimum.
                Select Case tipPretDorit

                    Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretActual
                        _LinieOK = CType(dtUtilaj.Select(_where, dtUtilaj.DataPretColumn.ColumnName & " DESC")(0), dsLista_2012.UtilajRow)

                    Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMaxim
                        _LinieOK = CType(dtUtilaj.Select(_where, dtUtilaj.PretUnitarInColumn.ColumnName & " DESC")(0), dsLista_2012.UtilajRow)

                    Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMinim
                        _LinieOK = CType(dtUtilaj.Select(_where, dtUtilaj.PretUnitarInColumn.ColumnName & " ASC")(0), dsLista_2012.UtilajRow)

                    Case Else
                        ' Any other option takes the first row in the table's default Select
                        ' order.
                        _LinieOK = CType(dtUtilaj.Select(_where)(0), dsLista_2012.UtilajRow)

                End Select

                denumireAlternativaOK = _LinieOK(dtUtilaj.DenumireAlternativaColumn.ColumnName).ToString

                ' The reference price is either the chosen row's price including its surcharge or
                ' its base Pret.
                If setarePretCuSpor = True Then
                    pretOK = Optim.getDecimalValue(_LinieOK(dtUtilaj.PretCuSporColumn.ColumnName))
                Else
                    pretOK = Optim.getDecimalValue(_LinieOK(dtUtilaj.PretColumn.ColumnName))
                End If

                monedaOK = _LinieOK(dtUtilaj.MonedaColumn.ColumnName).ToString
                dataPretOK = Optim.getDateValue(_LinieOK(dtUtilaj.DataPretColumn.ColumnName))
                denumirePartenerOK = _LinieOK(dtUtilaj.DenumirePartenerColumn.ColumnName).ToString
                SursaPretOK = _LinieOK(dtUtilaj.SursaPretColumn.ColumnName).ToString
                ConsumCarburantOK = Optim.getDecimalValue(_LinieOK("ConsumCarburant"))
                PretCarburantOK = Optim.getDecimalValue(_LinieOK("PretCarburant"))
                MonedaCarburantOK = Optim.getStringValue(_LinieOK("MonedaCarburant"))
                PretManoperaOK = Optim.getDecimalValue(_LinieOK("PretManopera"))
                MonedaPretManoperaOK = Optim.getStringValue(_LinieOK("MonedaPretManopera"))
                AlteCheltuieliOK = Optim.getDecimalValue(_LinieOK("AlteCheltuieli"))
                MonedaAlteCheltuieliOK = Optim.getStringValue(_LinieOK("MonedaAlteCheltuieli"))
                StringCalculOK = _LinieOK(dtUtilaj.StringCalculColumn.ColumnName).ToString
                TipUtilajOK = Optim.getStringValue(_LinieOK("TipUtilaj"))

            End If

            ' Nothing marks the first iteration, so the first row always enters the update block.
            Dim _denumireAlternativa As String = Nothing

            ' Sorted by name so that rows sharing a name are adjacent. Only the first row of
            ' each distinct name updates the database, while the surcharge is rescaled on every
            ' row. Every row is flagged.
            For Each _lin As dsLista_2012.UtilajRow In dtUtilaj.Select(_where, dtUtilaj.DenumireAlternativaColumn.ColumnName & " ASC")

                ' In the price-keeping mode every row enters, because the surcharge is per row. In
                ' the other mode a row enters only when its name differs from the previous one,
                ' case-insensitively under Option Compare Text.
                If _denumireAlternativa Is Nothing _
                    OrElse tipUniformizare = frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret _
                    OrElse _lin(dtUtilaj.DenumireAlternativaColumn.ColumnName).ToString <> _denumireAlternativa Then

                    _denumireAlternativa = _lin(dtUtilaj.DenumireAlternativaColumn.ColumnName).ToString

                    Select Case tipUniformizare

                        Case frmTipUniformizarePreturi_2012.enum_TipUniformizare.ModificarePretResetareSporPret
                            Dim _SQLstatement As String

                            ' The fragment is a SET list on alias R. Numbers go through
                            ' utilDB.VirgulaInPunctDec and strings through
                            ' utilDB.OptimizareStrForSql before being embedded. DataSetarePret is
                            ' always set to today.
                            _SQLstatement = "" _
                                 & vbCrLf & "            R.Pret                = " & utilDB.VirgulaInPunctDec(pretOK) _
                                 & vbCrLf & "       ,    R.Moneda              = '" & utilDB.OptimizareStrForSql(monedaOK, True) & "'" _
                                 & vbCrLf & "       ,    R.DataSetarePret      = " & Optim.DataInString(Today) _
                                 & ""

                            ' For a user-edited price, the date and supplier are written only when
                            ' the manual-price settings ask for it. For any other source, the
                            ' chosen row's own date and partner are copied.
                            If SursaPretOK = utilListePreturi_2012.SursaPret.PretEditatUtilizator.ToString Then

                                If SetariFormatare.PretManual_ModificareDataPret Then
                                    _SQLstatement = _SQLstatement & vbCrLf & "       ,    R.DataPret            = " & Optim.DataInString(SetariFormatare.PretManual_DataPret)
                                End If

                                If SetariFormatare.PretManual_ModificareFurnizor Then
                                    _SQLstatement = _SQLstatement & vbCrLf & "       ,    R.DenumirePartener    = '" & utilDB.OptimizareStrForSql(SetariFormatare.PretManual_Furnizor, True) & "'"
                                End If

                            Else
                                _SQLstatement = _SQLstatement _
                                     & vbCrLf & "       ,    R.DataPret            = " & Optim.DataInString(dataPretOK) _
                                     & vbCrLf & "       ,    R.DenumirePartener    = '" & utilDB.OptimizareStrForSql(denumirePartenerOK, True) & "'"

                            End If

                            ' Under symbol-plus-unit identification the group may mix several
                            ' names, so the name of the reference row is written as well.
                            If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then
                                _SQLstatement = _SQLstatement & vbCrLf & "       ,    R.DenumireAlternativa = '" & utilDB.OptimizareStrForSql(denumireAlternativaOK, True) & "'"
                            End If

                            _SQLstatement = _SQLstatement _
                                & vbCrLf & "       ,    R.SursaPret           = '" & utilDB.OptimizareStrForSql(SursaPretOK, True) & "'" _
                                & vbCrLf & "       ,    R.ConsumCarburant     = " & utilDB.VirgulaInPunctDec(ConsumCarburantOK) _
                                & vbCrLf & "       ,    R.PretCarburant       = " & utilDB.VirgulaInPunctDec(PretCarburantOK) _
                                & vbCrLf & "       ,    R.MonedaCarburant     = '" & utilDB.OptimizareStrForSql(MonedaCarburantOK, True) & "'" _
                                & vbCrLf & "       ,    R.PretManopera        = " & utilDB.VirgulaInPunctDec(PretManoperaOK) _
                                & vbCrLf & "       ,    R.MonedaPretManopera  = '" & utilDB.OptimizareStrForSql(MonedaPretManoperaOK, True) & "'" _
                                & vbCrLf & "       ,    R.AlteCheltuieli      = " & utilDB.VirgulaInPunctDec(AlteCheltuieliOK) _
                                & vbCrLf & "       ,    R.MonedaAlteCheltuieli= '" & utilDB.OptimizareStrForSql(MonedaAlteCheltuieliOK, True) & "'" _
                                & vbCrLf & "       ,    R.StringCalcul        = '" & utilDB.OptimizareStrForSql(StringCalculOK, True) & "'" _
                                & vbCrLf & "       ,    R.TipUtilaj           = '" & utilDB.OptimizareStrForSql(TipUtilajOK, True) & "'"

                            Dim _where_En_Deviz As String = ""
                            Dim _where_GR As String = ""
                            ' Two empty strings are passed in. _where_En_Deviz then serves as the
                            ' record filter for both saves below, built from the current row.
                            utilListePreturi_2012.get_Where_Utilaj_Identificare_In_Deviz(coduriDeviz, coduriDecont, _lin, _where_En_Deviz, _where_GR, tipLista, tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                            ' The fragment is applied under alias "R" to the records located for
                            ' this row's name.
                            utilListePreturi_2012.SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "R", _SQLstatement, _where_En_Deviz)

                            ' Resetting the surcharge writes IndexUtilaj = 0 under alias "LGRR",
                            ' using the same filter as the price update.
                            If resetareSporPret = True Then

                                Dim _sqlLGR As String = _
                                    vbCrLf & "         LGRR.IndexUtilaj       = " & utilDB.VirgulaInPunctDec(0D)

                                utilListePreturi_2012.SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "LGRR", _sqlLGR, _where_En_Deviz)

                            End If

                        ' This mode changes only the in-memory rows and issues no database
                        ' statement here.
                        Case frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret

                            If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then
                                _lin.DenumireAlternativa = denumireAlternativaOK
                            End If

                            ' The new surcharge makes PretUnitarIn × (1 + SporPret/100) equal the
                            ' reference price times the old factor. Old surcharge 10, reference
                            ' price 120 and PretUnitarIn 100 give (1.1 × 120 / 100 − 1) × 100 =
                            ' 32. Rows with PretUnitarIn 0 are skipped to avoid division by zero.
                            If _lin.PretUnitarIn <> 0 Then
                                _lin.SporPret = ((_lin.SporPret / 100 + 1) * pretOK / _lin.PretUnitarIn - 1) * 100
                            End If

                    End Select

                End If

                ' The flag is set on every row of the group, including rows that skipped the
                ' update block, so the check before the group search stops repeat processing.
                _lin.DeSters = True

            Next

        End If

    End Sub

#End Region

End Class
