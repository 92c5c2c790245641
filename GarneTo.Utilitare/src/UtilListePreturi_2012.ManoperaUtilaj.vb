' Builds the SQL text and DataTable filters that the price-list editor uses for labor (Manopera)
' and equipment (Utilaj) rows. The ...DinSurse functions turn one edited row plus
' automatic-pricing parameters into a SELECT over reference prices, favourite or supplier offers,
' aliases or the base resource table, each optionally capped with TOP and a date range. The
' identification routines build two matching filters at once: one in database column names for
' Resursa or ResursaDecont, and one in DataSet column names for DataTable.Select. The delete,
' replace, expression and save routines find their rows through such a pair. Deleting and
' replacing labor run on the SqlCommand the caller passes in.
Imports GarneTo.DataSourceComponents
Imports System.Data.SqlClient

Partial Public Class utilListePreturi_2012

#Region "Variabile Member"


#End Region

#Region "Operatii Manopera"
    ''' <summary>
    ''' Returns a SELECT for candidate labor prices for one labor row. NumarLiniiFill &gt; 0 adds
    ''' TOP n; zero or less returns every match. The BazaPret case sets no text, so an empty string
    ''' is returned for it.
    ''' </summary>
    Public Shared Function getSQLFillManoperaDinSurse(ByVal linieManopera As dsLista_2012.ManoperaRow, _
                                                      ByVal parametri As parametriSetarePretAutomat, _
                                                      ByVal passNumber As Integer, _
                                                      ByRef textFiltrare As String, _
                                                      ByVal NumarLiniiFill As Integer, _
                                                      ByVal doarOferteValabile As Boolean, _
                                                      ByVal filtruParteneri As String, _
                                                      ByVal prefixColoanaPret As String) As String
        Dim conditieWhere As String = "("
        ' The row is matched on codEx when its symbol is non-blank, otherwise on its alternative
        ' name. The text used is handed back through textFiltrare so the caller knows what was
        ' searched.
        If Not linieManopera.IsSimbolNull AndAlso Not linieManopera.Simbol.Trim = "" Then
            conditieWhere += "Mn.codEx = '" & utilDB.OptimizareStrForSql(linieManopera.Simbol.Trim, True) & "'"
            textFiltrare = linieManopera.Simbol.Trim
        Else
            ' With a blank or null symbol the alternative name is read through the typed row
            ' accessor, so DenumireAlternativa must not be null on this path.
            conditieWhere += "Mn.Denumire = '" & utilDB.OptimizareStrForSql(linieManopera.DenumireAlternativa.Trim, True) & "'"
            textFiltrare = linieManopera.DenumireAlternativa.Trim
        End If
        ' UM narrows the match only when the row has a non-blank unit; otherwise labor with any
        ' unit matches.
        If Not linieManopera.IsUMNull AndAlso Not linieManopera.UM.Trim = "" Then
            conditieWhere += "AND Mn.UM = '" & utilDB.OptimizareStrForSql(linieManopera.UM.Trim, True) & "'"
        End If
        conditieWhere += ")"

        Dim textSelect As String = ""
        Select Case parametri._tipSursaPret
            ' Reference prices keep only price rows with a non-zero IndexPretReferinta, and both
            ' the date and DataExpirare come from the index date. PretConvertit multiplies the
            ' price by the SQL expression GetPretConvertit builds from the target currency, the
            ' price's Moneda column and the row's rate. The rate is read from the column named
            ' prefixColoanaPret + "CursEuro", so prefix "X" reads "XCursEuro".
            Case parametriSetarePretAutomat.tipSursaPret.Referinta
                textSelect = "	SELECT " & _
                    IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & _
                    " Mn.codManopera" & vbCrLf & _
                    "		, Mn.codEx" & vbCrLf & _
                    "		, Mn.Denumire" & vbCrLf & _
                    "		, Mn.UM" & vbCrLf & _
                    "		, PMn.Pret" & vbCrLf & _
                    "		, PMn.Moneda" & vbCrLf & _
                    "		, IR.Data" & vbCrLf & _
                    "		, IR.Data AS DataExpirare" & vbCrLf & _
                    "		, PMn.Pret*" & _
                     GetPretConvertit(parametri._Moneda, "PMn.Moneda", Optim.getDecimalValue(linieManopera(prefixColoanaPret + "CursEuro"))) & _
                     " AS PretConvertit " & _
                    vbCrLf & _
                    "	FROM Manopera AS Mn " & _
                    vbCrLf & _
                    "		INNER JOIN PretManopera AS PMn" & _
                    vbCrLf & _
                    "			 ON Mn.codManopera = PMn.codManopera " & _
                    vbCrLf & _
                    "		INNER JOIN IndexPretReferinta AS IR" & _
                    vbCrLf & _
                    "			 ON PMn.IndexPretReferinta = IR.IndexPretReferinta" & _
                    vbCrLf & _
                    "	WHERE (PMn.IndexPretReferinta<>0 AND " & conditieWhere & ")"
                ' LimitareData keeps prices whose date lies between _dataMin and _dataMax, and
                ' BETWEEN includes both ends.
                If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then
                    textSelect += vbCrLf & "       AND IR.Data BETWEEN " & Optim.DataInString(parametri._dataMin) _
                            & " AND " & Optim.DataInString(parametri._dataMax)
                End If
            ' Favourite offers are the labor price rows with IndexPretReferinta = 0. Their own
            ' Data serves as both the price date and the expiry.
            Case parametriSetarePretAutomat.tipSursaPret.OferteFavorite
                textSelect = "	SELECT " & _
                        IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString() & _
                        " Mn.codManopera" & vbCrLf & _
                        "		, Mn.codEx" & vbCrLf & _
                        "		, Mn.Denumire" & vbCrLf & _
                        "		, Mn.UM" & vbCrLf & _
                        "		, PMn.Pret AS Pret" & vbCrLf & _
                        "		, PMn.Moneda" & vbCrLf & _
                        "		, PMn.Data" & vbCrLf & _
                        "		, PMn.Data AS DataExpirare" & vbCrLf & _
                        "		, PMn.Pret*" & _
                        GetPretConvertit(parametri._Moneda, "PMn.Moneda", Optim.getDecimalValue(linieManopera(prefixColoanaPret + "CursEuro"))) & _
                        " AS PretConvertit" & _
                        vbCrLf & _
                        "	FROM Manopera AS Mn " & _
                        vbCrLf & _
                        "		INNER JOIN PretManopera AS PMn" & _
                        vbCrLf & _
                        "			 ON Mn.codManopera = PMn.codManopera " & _
                        vbCrLf & _
                        "	WHERE (PMn.IndexPretReferinta=0 AND " & conditieWhere & ")"
                If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then
                    textSelect += vbCrLf & "       AND PMn.Data BETWEEN " & Optim.DataInString(parametri._dataMin) _
                            & " AND " & Optim.DataInString(parametri._dataMax)
                End If
            Case parametriSetarePretAutomat.tipSursaPret.BazaPret
            ' The alias lookup returns labor codes with their alias rows, with no price columns
            ' and no date limit.
            Case parametriSetarePretAutomat.tipSursaPret.DenumireAlternativa
                textSelect = "	SELECT " & _
                    IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString() & _
                    " Mn.codManopera" & vbCrLf & _
                    "		, Mn.codEx" & vbCrLf & _
                    "		, Mn.codManopera" & vbCrLf & _
                    "		, AMn.codAliasManopera" & vbCrLf & _
                    "		, AMn.Alias" & _
                    vbCrLf & _
                    "	FROM Manopera AS Mn " & _
                    vbCrLf & _
                    "		INNER JOIN AliasManopera AS AMn" & _
                    vbCrLf & _
                    "			 ON Mn.codManopera = AMn.codManopera " & _
                    vbCrLf & _
                    "	WHERE " & conditieWhere
            ' ResursaSursa returns the full matching labor rows, with no price join.
            Case parametriSetarePretAutomat.tipSursaPret.ResursaSursa
                textSelect = "	SELECT " & _
                    IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString() & _
                    " Mn.*" & _
                    vbCrLf & _
                    "	FROM Manopera AS Mn " & _
                    vbCrLf & _
                    "	WHERE " & conditieWhere
        End Select

        Return textSelect
    End Function
    ''' <summary>
    ''' Builds the pair of filters that find resources matching an edited labor row. conditieWhereDB
    ''' starts from Tip=2, the type also passed when adding labor in InlocuireManoperaInDeviz, in
    ''' the listed estimates and, when given, settlements. conditieWhereDS starts from 1=1 for
    ''' DataTable.Select. Each qualifying column definition adds one bracketed clause to both
    ''' filters.
    ''' </summary>
    Public Shared Sub get_Where_Manopera_Identificare_In_Deviz(ByVal coduriDeviz As String, _
                                                            ByVal coduriDecont As String, _
                                                            ByVal linieEditata As dsLista_2012.ManoperaRow, _
                                                            ByRef conditieWhereDB As String, _
                                                            ByRef conditieWhereDS As String, _
                                                            ByVal tipBP As enum_TipEditor, _
                                                            ByVal tipActualizare As enum_tipDecont, _
                                                            ByVal tipIdentificare As tipIdentificareSalvare)
        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)
        ' coduriDeviz goes verbatim inside IN(...) as a comma-separated list, so it must hold at
        ' least one code.
        conditieWhereDB = "R.Tip=2 AND R.codDeviz IN(" & coduriDeviz & ")"
        If coduriDecont.Length > 0 Then
            conditieWhereDB &= " AND R.codDecont IN(" & coduriDecont & ")"
        End If
        conditieWhereDS = "1=1"
        Dim linie As dsLista_2012.MeniuListaResRow
        ' Only columns visible as R or E for the current editor and update mode take part. Their
        ' Salvare value must be WHERE or the name NumeDeBaza gives for tipIdentificare.
        For Each linie In dtColoaneManopera.Select("", "")
            Dim VizibilitateColoana As String = linie(coloanaVizibilitate).ToString
            If (VizibilitateColoana = "R" OrElse VizibilitateColoana = "E") AndAlso (linie.Salvare.ToLower = tipIdentificareSalvare.WHERE.ToString.ToLower OrElse linie.Salvare.ToLower = NumeDeBaza(tipIdentificare).ToLower) Then
                conditieWhereDB &= vbCrLf & "       AND ("
                conditieWhereDS &= " AND ("
                ' A blank value in the edited row also matches NULL, so the clause becomes (column
                ' IS NULL OR <value test>). This finds resources whose column was never filled.
                If linieEditata(linie.DataPropertyName).ToString.Trim = "" Then
                    conditieWhereDB &= linie.ColoanaBazaDate & " IS NULL OR "
                    conditieWhereDS &= linie.DataPropertyName & " IS NULL OR "
                End If
                conditieWhereDB &= getConditieDB(linieEditata(linie.DataPropertyName), linie)
                conditieWhereDS &= linie.DataPropertyName & "=" & getValoareFormatata(linieEditata(linie.DataPropertyName), linie, False)
                conditieWhereDB &= ")"
                conditieWhereDS &= ")"
            End If
        Next

    End Sub
    ''' <summary>
    ''' Deletes the resources that match the edited labor row in the given estimates, through the
    ''' caller's command, then flags the DataSet row with DeSters. Settlement codes send the delete
    ''' to ResursaDecont, otherwise to Resursa. Identification always uses the WHERE mode here.
    ''' </summary>
    Public Shared Sub StergereManoperaResursa(ByRef cmm As SqlClient.SqlCommand, _
                                    ByVal coduriDeviz As String, _
                                    ByVal coduriDecont As String, _
                                    ByVal linieEditata As dsLista_2012.ManoperaRow, _
                                    ByVal tipBP As enum_TipEditor, _
                                    ByVal tipActualizare As enum_tipDecont)
        Dim conditieWhereDB As String = ""
        Dim conditieWhereDS As String = ""
        get_Where_Manopera_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, conditieWhereDB, conditieWhereDS, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)

        ' The DELETE alias FROM form lets the alias R used inside conditieWhereDB refer to
        ' whichever table was chosen.
        Dim textSelect As String = "   DELETE FROM R" & vbCrLf & _
        "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R" & vbCrLf & _
        "   WHERE " & conditieWhereDB
        utilDB.executeNonQuery(textSelect, cmm)
        linieEditata.DeSters = True

    End Sub
    ''' <summary>
    ''' Replaces the labor in each listed estimate with codManopera. Every step sits inside the
    ''' check for an empty coduriDecont, so nothing happens when settlement codes are given. For
    ''' each estimate, AdaugareResursaInDeviz adds the new resource, returns its code and reports
    ''' through esteAgregat whether it was aggregated.
    ''' </summary>
    Public Shared Sub InlocuireManoperaInDeviz(ByRef cmm As SqlClient.SqlCommand, _
                                               ByVal coduriDeviz As String, _
                                               ByVal coduriDecont As String, _
                                               ByVal linieEditata As dsLista_2012.ManoperaRow, _
                                               ByVal tipBP As enum_TipEditor, _
                                               ByVal tipActualizare As enum_tipDecont, _
                                               ByVal codManopera As Long)

        Dim conditieWhereDB As String = ""
        Dim conditieWhereDS As String = ""
        Dim textSelect As String
        For Each codDeviz As Long In coduriDeviz.Split(","c)
            If coduriDecont.Length <= 0 Then
                Dim esteAgregat As Boolean = False
                Dim codResursa As Long = utilEdDev.AdaugareResursaInDeviz(cmm, 0, codDeviz, codManopera, 2, 0, esteAgregat)
                ' When the addition is reported as aggregated, only the edited row's
                ' DenumireAlternativa is refreshed with the new labor's name, and the old
                ' resources are left in place.
                If esteAgregat Then
                    textSelect = "SELECT Denumire FROM Manopera WHERE codManopera=" & codManopera
                    linieEditata("DenumireAlternativa") = Optim.getStringValue(utilDB.executeScalar(textSelect))
                Else
                    ' The filter is rebuilt for this one estimate, so the link update and the
                    ' deletion stay within it.
                    get_Where_Manopera_Identificare_In_Deviz(codDeviz.ToString, coduriDecont, linieEditata, conditieWhereDB, conditieWhereDS, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)
                    ' Links are moved to the new resource before the old rows are deleted. In the
                    ' other order the join on R would no longer find the rows whose links must be
                    ' redirected. This branch runs only with empty coduriDecont, so each IIf picks
                    ' Resursa and Link_GrupResursa_Resursa.
                    textSelect = "   UPDATE LGRR" & vbCrLf & _
                    "   SET codResursa=" & codResursa & _
                    "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R " & vbCrLf & _
                    "       INNER JOIN " & IIf(coduriDecont.Length > 0, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & " LGRR" & vbCrLf & _
                    "            ON R.codDeviz  =LGRR.codDeviz  " & IIf(coduriDecont.Length > 0, vbCrLf & _
                    "           AND R.codDecont =LGRR.codDecont ", "").ToString & vbCrLf & _
                    "           AND R.codResursa=LGRR.codResursa" & vbCrLf & _
                    "   WHERE " & conditieWhereDB
                    utilDB.executeNonQuery(textSelect, cmm)
                    ' The deletion rebuilds the same identification filter for this estimate, so
                    ' it removes exactly the resource rows whose links were just redirected.
                    StergereManoperaResursa(cmm, codDeviz.ToString, coduriDecont, linieEditata, tipBP, tipActualizare)
                End If
            End If
        Next
    End Sub
#End Region

#Region "Operatii Utilaj"
    ''' <summary>
    ''' Equipment rows are filled by the shared builder, given the equipment column definitions and
    ''' the Utilaj resource type.
    ''' </summary>
    Public Shared Function getSQLFillUtilajeListaPreturi(ByVal coduriDeviz As String, ByVal coduriDecont As String, _
                                            ByVal tipBP As enum_TipEditor, _
                                            ByVal tipActualizare As enum_tipDecont) As String
        Return getSQLFill_Resursa_ListaPreturi(coduriDeviz, coduriDecont, tipBP, tipActualizare, dtColoaneUtilaj, enum_TipResursaSelectat.Utilaj)
    End Function

    ''' <summary>
    ''' Sets computed column expressions on the equipment DataTable from its column definitions,
    ''' then stores in each row how many rows share its identification. Only definitions visible as
    ''' R, E or H are used, and they are processed in PozitieExpresie order.
    ''' </summary>
    Public Shared Sub SetareExpresiiUtilaj(ByRef dtUtilaje As dsLista_2012.UtilajDataTable, ByVal moneda As String, _
                               ByVal tipBP As enum_TipEditor, _
                               ByVal tipActualizare As enum_tipDecont)
        Dim LinieAdaugata As dsLista_2012.UtilajRow
        ' The currency is wrapped in quotes once, so it can be placed directly into expression
        ' text as a string literal.
        Dim monedaExt As String = "'" & moneda & "'"
        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)
        Dim LinieRi As dsLista_2012.MeniuListaResRow
        Dim expresie As String
        Dim VizibilitateColoana As String
        Dim agregareColoana As String
        Dim total As Decimal
        For Each LinieRi In dtColoaneUtilaj.Select("", "PozitieExpresie")
            VizibilitateColoana = LinieRi(coloanaVizibilitate).ToString
            If VizibilitateColoana <> "R" AndAlso VizibilitateColoana <> "E" AndAlso VizibilitateColoana <> "H" Then
                Continue For
            End If
            ' Agregare is lowercased with spaces turned into underscores before it is compared
            ' with the tipAgregare names, so "Pondere" matches pondere.
            agregareColoana = LinieRi.Agregare.ToLower.Replace(" ", "_")
            Select Case agregareColoana
                Case tipAgregare.expresie.ToString.ToLower
                    ' In an expression the <monedaext> placeholder becomes the quoted currency, so
                    ' moneda lei gives 'lei', and semicolons become commas before the text is set
                    ' as the column Expression.
                    expresie = LinieRi.ColoanaBazaDate.Replace("<monedaext>", monedaExt).Replace(";", ",")
                    dtUtilaje.Columns(LinieRi.DataPropertyName).Expression = expresie
                ' Pondere is each row's percentage of the column total. With values 20 and 80 the
                ' total is 100 and the expression is col*100/100, giving 20 and 80. A zero total
                ' sets the constant 0 instead of dividing by zero. The total is a number fixed
                ' into the expression at this moment.
                Case tipAgregare.pondere.ToString.ToLower
                    total = Optim.getDecimalValue(dtUtilaje.Compute("SUM(" & LinieRi.ColoanaBazaDate & ")", ""))
                    If total = 0 Then
                        dtUtilaje.Columns(LinieRi.DataPropertyName).Expression = "0"
                    Else
                        dtUtilaje.Columns(LinieRi.DataPropertyName).Expression = LinieRi.ColoanaBazaDate & "*100/" & utilDB.VirgulaInPunctDec(total)
                    End If
            End Select
        Next
        For Each LinieAdaugata In dtUtilaje
            Dim textSelect As String = ""
            Dim conditieWhereDB As String = ""
            ' Empty estimate and settlement lists are passed because only the DataSet filter,
            ' returned in textSelect, is used. It is applied back to the table to count matching
            ' rows.
            get_Where_Utilaj_Identificare_In_Deviz("", "", LinieAdaugata, conditieWhereDB, textSelect, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)
            LinieAdaugata.NumarResurse = dtUtilaje.Select(textSelect).Length
        Next
        ' AcceptChanges marks the NumarResurse assignments as unchanged, so they do not show as
        ' pending edits.
        dtUtilaje.AcceptChanges()

    End Sub
    ''' <summary>
    ''' Writes one edited equipment cell to the database and, optionally, to similar rows.
    ''' tipIdentificare chooses which columns identify the row. With no definition found, nothing is
    ''' written and 0 is returned; otherwise the code from SalvareValoareEditataInBazaDate_Efectiv
    ''' is returned.
    ''' </summary>
    Public Shared Function SalvareValoareUtilajInBazaDate(ByVal dtUtilaje As dsLista_2012.UtilajDataTable, _
                                                          ByVal coduriDeviz As String, _
                                                          ByVal coduriDecont As String, _
                                                          ByVal linieEditata As dsLista_2012.UtilajRow, _
                                                          ByVal coloana As DataColumn, _
                                                          ByVal ValoareNoua As Object, _
                                                          ByVal tipBP As enum_TipEditor, _
                                                          ByVal tipActualizare As enum_tipDecont, _
                                                          ByVal propagareLaLiniiSimilare As Boolean, _
                                                          ByVal tipIdentificare As tipIdentificareSalvare) As Long
        Dim conditieWhereDB As String = ""
        Dim conditieWhereDS As String = ""
        get_Where_Utilaj_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, conditieWhereDB, conditieWhereDS, tipBP, tipActualizare, tipIdentificare)
        Dim linieRi As dsLista_2012.MeniuListaResRow
        ' The column definition is looked up by the edited DataColumn's name, which must equal a
        ' DataPropertyName in dtColoaneUtilaj.
        linieRi = dtColoaneUtilaj.FindByDataPropertyName(coloana.ColumnName)
        Dim codRind As Long
        If linieRi IsNot Nothing Then
            codRind = SalvareValoareEditataInBazaDate_Efectiv(coduriDeviz, coduriDecont, ValoareNoua, linieRi, conditieWhereDB)
        End If
        ' Propagation copies the new value into every DataTable row matched by the DataSet filter.
        ' It runs even when no column definition was found.
        If propagareLaLiniiSimilare Then
            Dim linieSimilara As dsLista_2012.UtilajRow
            For Each linieSimilara In dtUtilaje.Select(conditieWhereDS)
                linieSimilara(coloana.ColumnName) = ValoareNoua
            Next
        End If

        Return codRind
    End Function
#End Region

#Region "Comun Utilaj si Manopera"
    ''' <summary>
    ''' The equipment counterpart of getSQLFillManoperaDinSurse, with the same matching on symbol or
    ''' alternative name plus UM and the same TOP and date limit. The reference and offer results
    ''' also carry Furnizor and Judet.
    ''' </summary>
    Public Shared Function getSQLFillUtilajTehnologicDinSurse(ByVal linieUtilaj As dsLista_2012.UtilajRow, _
                                                      ByVal parametri As parametriSetarePretAutomat, _
                                                      ByVal passNumber As Integer, _
                                                      ByRef textFiltrare As String, _
                                                      ByVal NumarLiniiFill As Integer, _
                                                      ByVal doarOferteValabile As Boolean, _
                                                      ByVal filtruParteneri As String, _
                                                      ByVal prefixColoanaPret As String) As String
        Dim conditieWhere As String = "("
        If Not linieUtilaj.IsSimbolNull AndAlso Not linieUtilaj.Simbol.Trim = "" Then
            conditieWhere += "Ut.codEx = '" & utilDB.OptimizareStrForSql(linieUtilaj.Simbol.Trim, True) & "'"
            textFiltrare = linieUtilaj.Simbol.Trim
        Else
            conditieWhere += "Ut.Denumire = '" & utilDB.OptimizareStrForSql(linieUtilaj.DenumireAlternativa.Trim, True) & "'"
            textFiltrare = linieUtilaj.DenumireAlternativa.Trim
        End If
        If Not linieUtilaj.IsUMNull AndAlso Not linieUtilaj.UM.Trim = "" Then
            conditieWhere += "AND Ut.UM = '" & utilDB.OptimizareStrForSql(linieUtilaj.UM.Trim, True) & "'"
        End If
        conditieWhere += ")"

        Dim textSelect As String = ""
        Select Case parametri._tipSursaPret
            ' Reference prices carry the literal supplier 'Pret de referinta' and an empty Judet,
            ' so they expose the same Furnizor and Judet columns as the offer branch.
            Case parametriSetarePretAutomat.tipSursaPret.Referinta
                textSelect = "	SELECT " & _
                IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString() & _
                " Ut.codUtilaj" & vbCrLf & _
                "		, Ut.codEx" & vbCrLf & _
                "		, Ut.Denumire" & vbCrLf & _
                "		, Ut.UM" & vbCrLf & _
                "		, PUt.Pret" & vbCrLf & _
                "		, PUt.Moneda" & vbCrLf & _
                "		, IR.Data" & vbCrLf & _
                "		, IR.Data AS DataExpirare" & vbCrLf & _
                "		, PUt.Pret*" & _
                 GetPretConvertit(parametri._Moneda, "PUt.Moneda", Optim.getDecimalValue(linieUtilaj(prefixColoanaPret + "CursEuro"))) & _
                 " AS PretConvertit " & vbCrLf & _
                 "		, 'Pret de referinta' AS Furnizor" & vbCrLf & _
                 "		, '' AS Judet" & _
                vbCrLf & _
                "	FROM Utilaj AS Ut " & _
                vbCrLf & _
                "		INNER JOIN PretUtilaj AS PUt" & _
                vbCrLf & _
                "			 ON Ut.codUtilaj = PUt.codUtilaj " & _
                vbCrLf & _
                "		INNER JOIN IndexPretReferinta AS IR" & _
                vbCrLf & _
                "			 ON PUt.IndexPretReferinta = IR.IndexPretReferinta" & _
                vbCrLf & _
                "	WHERE " & conditieWhere
                If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then
                    textSelect += vbCrLf & "       AND IR.Data BETWEEN " & Optim.DataInString(parametri._dataMin) _
                            & " AND " & Optim.DataInString(parametri._dataMax)
                End If
            ' Offers go from Utilaj through Link_Utilaj_UtilajOferta to UtilajOferta,
            ' PretUtilajOferta and Parteneri. DataMax is the expiry, and the partner supplies the
            ' supplier name and locality.
            Case parametriSetarePretAutomat.tipSursaPret.OferteFavorite
                textSelect = "	SELECT " & _
                        IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString() & _
                        " Ut.codUtilaj" & vbCrLf & _
                        "		, UO.codUtilajOferta" & vbCrLf & _
                        "		, Ut.codEx" & vbCrLf & _
                        "		, Ut.Denumire" & vbCrLf & _
                        "		, Ut.UM" & vbCrLf & _
                        "		, PUO.codPretUtilajOferta" & vbCrLf & _
                    "		, PUO.Pret AS Pret" & vbCrLf & _
                    "		, PUO.Moneda" & vbCrLf & _
                    "		, PUO.Data" & vbCrLf & _
                    "		, PUO.DataMax AS DataExpirare" & vbCrLf & _
                    "		, PUO.Pret*" & _
                    GetPretConvertit(parametri._Moneda, "PUO.Moneda", Optim.getDecimalValue(linieUtilaj(prefixColoanaPret + "CursEuro"))) & _
                     " AS PretConvertit" & vbCrLf & _
                        "		, P.Denumire AS Furnizor" & vbCrLf & _
                        "		, P.Localitate AS Judet" & _
                        vbCrLf & _
                        "	FROM Utilaj AS Ut " & _
                        vbCrLf & _
                        "		INNER JOIN Link_Utilaj_UtilajOferta AS LOT " & _
                        vbCrLf & _
                        "			 ON Ut.codUtilaj = LOT.codUtilaj " & _
                        vbCrLf & _
                        "		INNER JOIN UtilajOferta AS UO" & _
                        vbCrLf & _
                        "			 ON LOT.codUtilajOferta = UO.codUtilajOferta " & _
                        vbCrLf & _
                        "		INNER JOIN PretUtilajOferta AS PUO" & _
                        vbCrLf & _
                        "			 ON UO.codUtilajOferta = PUO.codUtilajOferta " & _
                        vbCrLf & _
                        "		INNER JOIN Parteneri AS P" & _
                        vbCrLf & _
                        "			 ON UO.codPartener = P.codPartener " & _
                        vbCrLf & _
                        "	WHERE " & conditieWhere
                If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then
                    textSelect += vbCrLf & "       AND PUO.Data BETWEEN " & Optim.DataInString(parametri._dataMin) _
                            & " AND " & Optim.DataInString(parametri._dataMax)
                End If
                ' doarOferteValabile keeps only prices whose DataMax is today or later.
                If doarOferteValabile Then
                    textSelect += vbCrLf & "       AND PUO.DataMax >= " & Optim.DataInString(Today)
                End If
                ' filtruParteneri is appended as-is after AND, so it must be a complete SQL
                ' condition over the aliases of this query.
                If filtruParteneri.Length > 0 Then
                    textSelect += vbCrLf & "       AND " & filtruParteneri
                End If
            Case parametriSetarePretAutomat.tipSursaPret.BazaPret
            Case parametriSetarePretAutomat.tipSursaPret.DenumireAlternativa
                textSelect = "	SELECT " & _
                    IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString() & _
                    " Ut.codUtilaj" & vbCrLf & _
                    "		, Ut.codEx" & vbCrLf & _
                    "		, Ut.codUtilaj" & vbCrLf & _
                    "		, AUt.codAliasUtilaj" & vbCrLf & _
                    "		, AUt.Alias" & _
                    vbCrLf & _
                    "	FROM Utilaj AS Ut " & _
                    vbCrLf & _
                    "		INNER JOIN AliasUtilaj AS AUt" & _
                    vbCrLf & _
                    "			 ON Ut.codUtilaj = AUt.codUtilaj " & _
                    vbCrLf & _
                    "	WHERE " & conditieWhere
            Case parametriSetarePretAutomat.tipSursaPret.ResursaSursa
                textSelect = "	SELECT " & _
                    IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString() & _
                    " Ut.*" & _
                    vbCrLf & _
                    "	FROM Utilaj AS Ut " & _
                    vbCrLf & _
                    "	WHERE " & conditieWhere
        End Select

        Return textSelect
    End Function

    ''' <summary>
    ''' Searches supplier offers directly, not through links to Utilaj, filtering on name words. The
    ''' search text is either the first passNumber words of the row's alternative name or the
    ''' textFiltrare the caller passed. tipFiltru decides how each word must match.
    ''' </summary>
    Public Shared Function getSQLFillUtilajOfertaDinSurse(ByVal linieUtilaj As dsLista_2012.UtilajRow, _
                                                          ByVal parametri As parametriSetarePretAutomat, _
                                                          ByVal passNumber As Integer, _
                                                          ByRef textFiltrare As String, _
                                                          ByVal NumarLiniiFill As Integer, _
                                                          ByVal doarOferteValabile As Boolean, _
                                                          ByVal filtruParteneri As String, _
                                                          ByVal prefixColoanaPret As String, _
                                                          ByVal tipCautare As tipCautareSurseOferta, _
                                                          ByVal tipFiltru As tipFiltruSelectat) As String

        Dim textSelect As String = ""
        ' WHERE 1=1 lets every later filter start with AND.
        textSelect = "	SELECT " & _
                    IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString() & _
                    " UO.codUtilajOferta" & vbCrLf & _
                    "		, UO.codEx" & vbCrLf & _
                    "		, UO.Denumire" & vbCrLf & _
                    "		, UO.UM" & vbCrLf & _
                    "		, PUO.codPretUtilajOferta" & vbCrLf & _
                    "		, PUO.Pret" & vbCrLf & _
                    "		, PUO.Moneda" & vbCrLf & _
                    "		, PUO.Data" & vbCrLf & _
                    "		, PUO.DataMax AS DataExpirare" & vbCrLf & _
                    "		, PUO.Pret*" & _
                    GetPretConvertit(parametri._Moneda, "PUO.Moneda", Optim.getDecimalValue(linieUtilaj(prefixColoanaPret + "CursEuro"))) & _
                     " AS PretConvertit" & vbCrLf & _
                    "		, P.Denumire AS Furnizor" & vbCrLf & _
                    "		, P.Localitate AS Judet" & _
                    vbCrLf & _
                    "	FROM UtilajOferta AS UO " & _
                    vbCrLf & _
                    "		INNER JOIN PretUtilajOferta AS PUO" & _
                    vbCrLf & _
                    "			 ON UO.codUtilajOferta = PUO.codUtilajOferta" & _
                    vbCrLf & _
                    "		INNER JOIN Parteneri AS P" & _
                    vbCrLf & _
                    "			 ON UO.codPartener = P.codPartener " & _
                    vbCrLf & _
                    "	WHERE 1=1"
        ' Repeated spaces are collapsed so splitting yields no empty words. For "Excavator  pe
        ' senile" with passNumber 2, textFiltrare becomes "Excavator pe", and each further pass
        ' adds one word.
        If tipCautare = tipCautareSurseOferta.DenumireResursa Then
            Dim denumire As String = linieUtilaj.DenumireAlternativa
            While denumire.Contains("  ")
                denumire = denumire.Replace("  ", " ")
            End While
            Dim pozitii() As String = denumire.Split(" "c)
            textFiltrare = ""
            For i As Integer = 0 To passNumber - 1
                If pozitii.Length >= i + 1 Then
                    textFiltrare += " " & pozitii(i)
                End If
            Next
        End If
        textFiltrare = textFiltrare.Trim()

        Dim listaCondFiltreDenumire As New List(Of String)
        Dim pozitiiFiltru() As String = textFiltrare.Split(" "c)
        ' Exact and IncepeCu give a single condition on the whole text. Contine gives one %word%
        ' per word. IncepeCuSiContine anchors the first word at the start and lets later words
        ' appear anywhere, so "pompa apa" yields LIKE 'pompa%' and LIKE '%apa%'.
        Select Case tipFiltru
            Case tipFiltruSelectat.Exact
                listaCondFiltreDenumire.Add("='" & utilDB.OptimizareStrForSql(textFiltrare, True) & "'")
            Case tipFiltruSelectat.IncepeCu
                listaCondFiltreDenumire.Add("LIKE '" & utilDB.OptimizareStrForSql(textFiltrare, True) & "%'")
            Case tipFiltruSelectat.Contine, tipFiltruSelectat.IncepeCuSiContine
                Dim nrCondFiltre As Integer = 0
                For Each tokenFiltru As String In pozitiiFiltru
                    nrCondFiltre += 1
                    Dim cond As String = "LIKE '"
                    Select Case tipFiltru
                        Case tipFiltruSelectat.Contine
                            cond += "%"
                        Case tipFiltruSelectat.IncepeCuSiContine
                            If nrCondFiltre > 1 Then
                                cond += "%"
                            End If
                    End Select
                    cond += utilDB.OptimizareStrForSql(tokenFiltru, True) & "%'"
                    listaCondFiltreDenumire.Add(cond)
                Next
        End Select

        ' A single word is tried against both Denumire and codEx. With several words, each
        ' condition must match Denumire, joined by AND. With several words, Exact and IncepeCu
        ' still give one whole-text condition.
        Select Case pozitiiFiltru.Length
            Case 0
                textSelect += vbCrLf & "       AND 1=0"
            Case 1
                textSelect += vbCrLf & "       AND (UO.Denumire " & listaCondFiltreDenumire(0) & " OR UO.codEx " & listaCondFiltreDenumire(0) & ")"
            Case Else
                For Each singleCriteria As String In listaCondFiltreDenumire
                    textSelect += vbCrLf & "       AND UO.Denumire " & singleCriteria
                Next
        End Select

        ' The date range and validity checks mirror the offer branch of
        ' getSQLFillUtilajTehnologicDinSurse and apply to the offer price date and DataMax.
        If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then
            textSelect += vbCrLf & "       AND PUO.Data BETWEEN " & Optim.DataInString(parametri._dataMin) _
                    & " AND " & Optim.DataInString(parametri._dataMax)
        End If
        If doarOferteValabile Then
            textSelect += vbCrLf & "       AND PUO.DataMax >= " & Optim.DataInString(Today)
        End If
        If filtruParteneri.Length > 0 Then
            textSelect += vbCrLf & "       AND " & filtruParteneri
        End If

        Return textSelect

    End Function
#End Region

End Class
