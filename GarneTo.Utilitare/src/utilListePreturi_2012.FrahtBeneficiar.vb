' Builds SQL and DataTable filter text for the freight (Fraht) and beneficiary lists of a price
' list, applies computed column expressions to the beneficiary table, writes edited beneficiary
' values back to Resursa and removes ungrouped resources of devize. Column metadata rows
' (dtColoaneFraht, dtColoaneBeneficiar) drive most of the work: getColoanaVizibilitate picks which
' metadata column holds each row's option, and the options R and E mark columns that identify a
' resource. The identification routines return two parallel conditions, one on Resursa R for the
' database and one on DataPropertyName for in-memory Select, which the save and count routines
' then reuse.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.Structura


Partial Public Class utilListePreturi_2012

#Region "Fraht"
#End Region

#Region "Beneficiar"
#End Region

#Region "Fill Fraht"
    ''' <summary>
    ''' Returns query text only; the material condition is built on every call but is used only when
    ''' FillPretAuto is False, and textFiltrare is only read.
    ''' </summary>
    Public Shared Function getSQLFillFrahtDinSurse(ByVal linieFraht As dsLista_2012.FrahtRow _
                                             , ByVal NumarLiniiFill As Integer _
                                             , ByVal FillPretAuto As Boolean _
                                             , ByRef textFiltrare As String _
                                             , ByVal tipFiltru As utilListePreturi_2012.tipFiltruSelectat) As String

        ' Matches a material by codEx when Simbol is filled and otherwise by name against
        ' DenumireAlternativa; UM narrows the match only when it is filled.
        Dim strSQLWhere As String = "("
        If Not linieFraht.IsSimbolNull AndAlso linieFraht.Simbol.Trim <> "" Then
            strSQLWhere &= "Mt.codEx = '" & utilDB.OptimizareStrForSql(linieFraht.Simbol.Trim, True) & "'"
        Else
            strSQLWhere &= "Mt.Denumire = '" & utilDB.OptimizareStrForSql(linieFraht.DenumireAlternativa.Trim, True) & "'"
        End If

        If Not linieFraht.IsUMNull AndAlso linieFraht.UM.Trim <> "" Then
            strSQLWhere &= "AND Mt.UM = '" & utilDB.OptimizareStrForSql(linieFraht.UM.Trim, True) & "'"
        End If
        strSQLWhere &= ")"


        Dim strSQL As String = ""
        If FillPretAuto Then
            ' TOP is added only for a positive NumarLiniiFill, so zero or a negative count returns
            ' every row.
            strSQL &= "	" & "SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " " & "A.codAuto" & vbCrLf
            strSQL &= "	    " & ", " & "A.Denumire" & vbCrLf
            strSQL &= "	    " & ", " & "TA.Denumire AS TipAuto" & vbCrLf
            strSQL &= "	    " & ", " & "A.Proprietatea" & vbCrLf
            strSQL &= "	    " & ", " & "A.VitezaMedie" & vbCrLf
            strSQL &= "	    " & ", " & "A.pretAlteCheltMoneda" & vbCrLf
            strSQL &= "	    " & ", " & "A.pretManoperaMoneda" & vbCrLf
            strSQL &= "	    " & ", " & "A.pretAlteChelt" & vbCrLf
            strSQL &= "	    " & ", " & "A.pretManopera" & vbCrLf
            strSQL &= "	    " & ", " & "A.ConsumCarburant" & vbCrLf
            strSQL &= "	    " & ", " & "A.Capacitatea" & vbCrLf
            strSQL &= "	    " & ", " & "PA.codPretAuto" & vbCrLf
            strSQL &= "	    " & ", " & "PA.Data" & vbCrLf
            strSQL &= "	    " & ", " & "PA.Pret" & vbCrLf
            strSQL &= "	    " & ", " & "PA.Moneda" & vbCrLf
            strSQL &= "	" & "FROM ParcAuto AS A " & vbCrLf
            strSQL &= "	    " & "INNER JOIN PretAuto AS PA" & vbCrLf
            strSQL &= "	         " & "ON A.codAuto = PA.codAuto" & vbCrLf
            strSQL &= "	    " & "INNER JOIN TipAuto AS TA" & vbCrLf
            strSQL &= "	         " & "ON A.codTipAuto = TA.codTipAuto"

            'filtrare
            strSQL &= vbCrLf & "   " & "WHERE 1=1"
            ' Blank filter text adds no condition; the WHERE 1=1 above lets every later condition
            ' start with AND.
            If textFiltrare.Trim.Length > 0 Then
                'am de filtrat
                Dim listCond As New List(Of String)
                ' Splitting on single spaces keeps empty words where spaces repeat; in the word
                ' modes such a word becomes LIKE '%%' or LIKE '%', which matches any non-null
                ' name.
                Dim cuvinteCautate() As String = textFiltrare.Split(" "c)
                Select Case tipFiltru
                    ' Exact and IncepeCu use the whole text, not the separate words.
                    Case utilListePreturi_2012.tipFiltruSelectat.Exact
                        listCond.Add("='" & utilDB.OptimizareStrForSql(textFiltrare, True) & "'")
                    Case utilListePreturi_2012.tipFiltruSelectat.IncepeCu
                        listCond.Add("LIKE '" & utilDB.OptimizareStrForSql(textFiltrare, True) & "%'")
                    ' Each word gets its own LIKE and all are joined with AND; e.g. "beton armat"
                    ' gives LIKE '%beton%' AND LIKE '%armat%' under Contine, and LIKE 'beton%' AND
                    ' LIKE '%armat%' under IncepeCuSiContine.
                    Case utilListePreturi_2012.tipFiltruSelectat.Contine, utilListePreturi_2012.tipFiltruSelectat.IncepeCuSiContine
                        Dim nrCrt As Integer = 0
                        For Each cuvant As String In cuvinteCautate
                            nrCrt += 1
                            Dim cond As String = "LIKE '"
                            Select Case tipFiltru
                                Case utilListePreturi_2012.tipFiltruSelectat.Contine
                                    cond &= "%"
                                Case utilListePreturi_2012.tipFiltruSelectat.IncepeCuSiContine
                                    If nrCrt > 1 Then cond &= "%"
                            End Select
                            cond &= utilDB.OptimizareStrForSql(cuvant, True) & "%'"
                            listCond.Add(cond)
                        Next cuvant
                End Select

                For Each cond As String In listCond
                    strSQL &= vbCrLf & "       AND " & "A.Denumire " & cond
                Next cond
            End If
        Else
            ' Without vehicle prices, all material columns are returned for the material condition
            ' built above.
            strSQL &= "	" & "SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " " & "Mt.*" & vbCrLf
            strSQL &= "	" & "FROM Materialtehnologic AS Mt " & vbCrLf
            strSQL &= "	" & "WHERE " & strSQLWhere
        End If


        Return strSQL
    End Function

#End Region


#Region "Alt SQL"
    ''' <summary>
    ''' Conditie la nivelul liniei editate
    ''' la baza conditiei Cosntruim alta interogare trimisa la baza de date
    '''  se va selecta doar valoarea sumei asociate coloanei (suma de total cantitate, total valoare pret , total material etc..)
    ''' </summary>
    Public Shared Sub get_Where_Fraht_Identificare_In_Deviz(ByVal coduriDeviz As String _
                                                            , ByVal coduriDecont As String _
                                                            , ByVal linieEditata As dsLista_2012.FrahtRow _
                                                            , ByRef conditieWhereDB As String _
                                                            , ByRef conditieWhereDS As String _
                                                            , ByVal tipBP As enum_TipEditor _
                                                            , ByVal tipActualizare As enum_tipDecont _
                                                            , ByVal tipIdentificare As utilListePreturi_2012.tipIdentificareSalvare)
        ' The chosen visibility column depends on the editor and decont type, and its value in
        ' each metadata row decides whether that column takes part in identification.
        Dim coloanaSelectata As String = getColoanaVizibilitate(tipBP, tipActualizare)

        'cream coditiile de where
        conditieWhereDB = "R.Tip=1 AND R.codDeviz IN(" & coduriDeviz & ")" '' restrictionam doar la resursele
        ' The deviz list is inserted as is and must be a non-empty comma-separated list for valid
        ' SQL; an empty decont list leaves only the deviz restriction.
        If coduriDecont.Length > 0 Then
            conditieWhereDB &= " AND R.codDecont IN(" & coduriDecont & ")"
        End If
        ' Starts as 1=1 so that each identifying column can be appended with AND.
        conditieWhereDS = "1=1"

        For Each linie As dsLista_2012.MeniuListaResRow In dtColoaneFraht.Select("", "")
            Dim optiune As String = linie(coloanaSelectata).ToString
            ' Only columns marked R or E count, and of those only the ones whose Salvare is WHERE
            ' or equals the name NumeDeBaza gives for the requested identification.
            If optiune = "R" OrElse optiune = "E" Then
                Dim strIdentificare As String = linie.Salvare.ToLower
                If strIdentificare = utilListePreturi_2012.tipIdentificareSalvare.WHERE.ToString().ToLower() _
                    OrElse strIdentificare = NumeDeBaza(tipIdentificare).ToLower() Then

                    conditieWhereDB &= vbCrLf & "       AND (" ' conditie cu where
                    conditieWhereDS &= " AND ("
                    ' A blank value also admits NULL, so both conditions take the form (column IS
                    ' NULL OR column=formatted value).
                    If linieEditata.Item(linie.DataPropertyName).ToString.Trim = "" Then
                        'daca am valoare nula in baza de date tratam separat
                        conditieWhereDB &= linie.ColoanaBazaDate & " IS NULL OR "
                        conditieWhereDS &= linie.DataPropertyName & " IS NULL OR "
                    End If
                    ' The database side is delegated to getConditieDB, while the in-memory side
                    ' compares DataPropertyName with the value formatted for DataTable syntax
                    ' (False).
                    conditieWhereDB &= getConditieDB(linieEditata.Item(linie.DataPropertyName), linie)
                    conditieWhereDS &= linie.DataPropertyName & "=" & getValoareFormatata(linieEditata.Item(linie.DataPropertyName), linie, False)

                    conditieWhereDB &= ")"
                    conditieWhereDS &= ")"
                End If
            End If
        Next linie

    End Sub

#End Region

#Region "Beneficiar SQL"
    Public Shared Function getSQLFillBeneficiarListaPreturi(ByVal coduriDeviz As String _
                                                            , ByVal coduriDecont As String _
                                                            , ByVal tipBP As enum_TipEditor _
                                                            , ByVal tipActualizare As enum_tipDecont) As String
        ' Reuses the shared resource query with the beneficiary column metadata and the Material
        ' resource type.
        Return getSQLFill_Resursa_ListaPreturi(coduriDeviz, coduriDecont, tipBP, tipActualizare, dtColoaneBeneficiar, enum_TipResursaSelectat.Material)
    End Function

    Public Shared Sub SetareExpresiiBeneficiar(ByRef dtBeneficiare As dsLista_2012.BeneficiarDataTable _
                                               , ByVal moneda As String _
                                               , ByVal tipBP As enum_TipEditor _
                                               , ByVal tipActualizare As enum_tipDecont)
        Dim coloanaSelectata As String
        ' The currency is quoted once so it can go into expressions as a string literal.
        Dim monedaExt As String = "'" & moneda & "'"
        coloanaSelectata = getColoanaVizibilitate(tipBP, tipActualizare)

        ' Ordered by PozitieExpresie, so a column whose expression feeds a later one, such as the
        ' base of a pondere total, is set first.
        For Each linie As dsLista_2012.MeniuListaResRow In dtColoaneBeneficiar.Select("", "PozitieExpresie")
            Select Case linie(coloanaSelectata).ToString
                Case "R", "E", "H"
                    ' Spaces become underscores so that multi-word names can match the enum member
                    ' names.
                    Dim agregare As String = linie.Agregare.ToLower.Replace(" ", "_")
                    Select Case agregare
                        Case utilListePreturi_2012.tipAgregare.expresie.ToString().ToLower()
                            ' Semicolons in the stored expression become commas before the text is
                            ' used as a DataColumn expression.
                            dtBeneficiare.Columns(linie.DataPropertyName).Expression = linie.ColoanaBazaDate.Replace("<monedaext>", monedaExt).Replace(";", ",")
                        Case utilListePreturi_2012.tipAgregare.pondere.ToString().ToLower()
                            ' A pondere column shows each row's percentage of the column total,
                            ' fixed now into the expression; e.g. values 1 and 3 sum to 4, giving
                            ' X*100/4, i.e. 25 and 75. Later value changes do not update the
                            ' total.
                            Dim sumaTotal As Decimal = Optim.getDecimalValue(dtBeneficiare.Compute("SUM(" & linie.ColoanaBazaDate & ")", ""))
                            ' A zero total gives the constant 0 instead of a division by zero.
                            If sumaTotal = 0 Then
                                dtBeneficiare.Columns(linie.DataPropertyName).Expression = "0"
                            Else
                                dtBeneficiare.Columns(linie.DataPropertyName).Expression = linie.ColoanaBazaDate & "*100/" & utilDB.VirgulaInPunctDec(sumaTotal)
                            End If
                    End Select
            End Select
        Next linie

        Dim conditieWhereDS As String
        For Each linieBeneficiar As dsLista_2012.BeneficiarRow In dtBeneficiare
            conditieWhereDS = ""
            ' Only the in-memory condition is needed here; the empty deviz and decont lists affect
            ' only the database condition, which is discarded.
            get_Where_Beneficiar_Identificare_In_Deviz("", "", linieBeneficiar, "", conditieWhereDS, tipBP, tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.WHERE)
            ' NumarResurse counts rows in the same table that share this row's WHERE-identifying
            ' values, the row itself included.
            linieBeneficiar.NumarResurse = dtBeneficiare.Select(conditieWhereDS).Length
        Next linieBeneficiar
        ' Accepting changes keeps these computed counts from appearing as pending edits.
        dtBeneficiare.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Turns the edited total into a unit price per the edited row's quantity, writes it back
    ''' scaled per deviz, and optionally copies the entered value to matching in-memory rows;
    ''' returns the summed update counts.
    ''' </summary>
    Public Shared Function SalvareValoareBeneficiarInBazaDate(ByVal dtBeneficiare As dsLista_2012.BeneficiarDataTable _
                                                              , ByVal coduriDeviz As String _
                                                              , ByVal linieEditata As dsLista_2012.BeneficiarRow _
                                                              , ByVal coloana As DataColumn _
                                                              , ByVal ValoareNoua As Object _
                                                              , ByVal tipBP As enum_TipEditor _
                                                              , ByVal tipActualizare As enum_tipDecont _
                                                              , ByVal propagareLaLiniiSimilare As Boolean _
                                                              , ByVal tipIdentificare As utilListePreturi_2012.tipIdentificareSalvare) As Long
        Dim pretUnitar As Decimal
        Dim linieColoana As dsLista_2012.MeniuListaResRow = dtColoaneBeneficiar.FindByDataPropertyName(coloana.ColumnName)
        ' A zero CantitateCuSpor forces both the value and the unit price to 0; otherwise, e.g.,
        ' 300 over a quantity of 10 gives a unit price of 30.
        If Optim.getDecimalValue(linieEditata("CantitateCuSpor")) = 0 Then
            ValoareNoua = 0
            pretUnitar = 0
        Else
            pretUnitar = Optim.getDecimalValue(ValoareNoua) / linieEditata.CantitateCuSpor
        End If

        Dim numarActualizari As Long = 0
        ' Nothing is written to the database when the column has no metadata row, but propagation
        ' below still runs.
        If linieColoana IsNot Nothing Then
            ' Each deviz is handled separately, so the quantity total and the single receiving
            ' resource are both per deviz.
            For Each codDeviz As String In coduriDeviz.Split(","c)
                Dim conditieWhereDB As String = ""
                get_Where_Beneficiar_Identificare_In_Deviz(codDeviz, "", linieEditata, conditieWhereDB, "", tipBP, tipActualizare, tipIdentificare)
                ' Sums CantitateCuSpor over the matching resources; e.g. with unit price 30 and
                ' matches totalling 4, the value written is 120.
                Dim cantitateTotala As Decimal = Optim.getDecimalValue(utilDB.executeScalar("SELECT SUM(R.CantitateCuSpor) FROM Resursa R WHERE " & conditieWhereDB))
                Dim numarResurse As Long = Optim.getLongValue(utilDB.executeScalar("SELECT count(*) FROM Resursa R WHERE " & conditieWhereDB))
                ' With several matches, all are cleared first and the condition is narrowed to one
                ' codResursa, so the whole value sits on a single resource; TOP 1 has no ORDER BY,
                ' so the server picks which one.
                If numarResurse > 1 Then
                    'valoarea se pune pe o singura resursa, celelalte primesc 0
                    Dim strSQL As String = "UPDATE R SET R.CantitateBeneficiar=0 FROM Resursa R WHERE " & conditieWhereDB
                    Dim nrLiniiActualizate As Long = utilDB.executeNonQuery(strSQL)
                    Dim codResursa As Long = Optim.getLongValue(utilDB.executeScalar("SELECT TOP 1 codResursa FROM Resursa R WHERE " & conditieWhereDB))
                    conditieWhereDB &= " AND R.codResursa=" & codResursa
                End If
                ' Writes unit price times the deviz total and adds the returned count to the
                ' result.
                numarActualizari += SalvareValoareEditataInBazaDate_Efectiv(codDeviz, "", pretUnitar * cantitateTotala, linieColoana, conditieWhereDB)
            Next codDeviz
        End If

        ' Copies the entered value, not the unit price, to every in-memory row matching the edited
        ' one across all given devize.
        If propagareLaLiniiSimilare Then
            Dim conditieWhereDS As String = ""
            get_Where_Beneficiar_Identificare_In_Deviz(coduriDeviz, "", linieEditata, "", conditieWhereDS, tipBP, tipActualizare, tipIdentificare)
            For Each linieSimilara As dsLista_2012.BeneficiarRow In dtBeneficiare.Select(conditieWhereDS)
                linieSimilara(coloana.ColumnName) = ValoareNoua
            Next linieSimilara
        End If
        Return numarActualizari
    End Function

    ''' <summary>
    ''' Builds the same pair of conditions as for freight, but the Salvare match uses
    ''' tipIdentificare's own name and the database side compares ColoanaBazaDate with the value
    ''' formatted for SQL (True).
    ''' </summary>
    Public Shared Sub get_Where_Beneficiar_Identificare_In_Deviz(ByVal coduriDeviz As String _
                                                                , ByVal coduriDecont As String _
                                                                , ByVal linieEditata As dsLista_2012.BeneficiarRow _
                                                                , ByRef conditieWhereDB As String _
                                                                , ByRef conditieWhereDS As String _
                                                                , ByVal tipBP As enum_TipEditor _
                                                                , ByVal tipActualizare As enum_tipDecont _
                                                                , ByVal tipIdentificare As utilListePreturi_2012.tipIdentificareSalvare)
        Dim coloanaSelectata As String = getColoanaVizibilitate(tipBP, tipActualizare)

        'cream coditiile de where
        conditieWhereDB = "R.Tip=1 AND R.codDeviz IN(" & coduriDeviz & ")" '' restrictionam doar la resursele
        If coduriDecont.Length > 0 Then
            conditieWhereDB &= " AND R.codDecont IN(" & coduriDecont & ")"
        End If
        conditieWhereDS = "1=1"

        For Each linie As dsLista_2012.MeniuListaResRow In dtColoaneBeneficiar.Select("", "")
            Dim optiune As String = linie(coloanaSelectata).ToString
            If optiune = "R" OrElse optiune = "E" Then
                Dim strIdentificare As String = linie.Salvare.ToLower
                If strIdentificare = utilListePreturi_2012.tipIdentificareSalvare.WHERE.ToString().ToLower() _
                    OrElse strIdentificare = tipIdentificare.ToString().ToLower() Then

                    conditieWhereDB &= vbCrLf & "       AND (" ' conditie cu where
                    conditieWhereDS &= " AND ("
                    ' Blank values also accept NULL, on both the database and the in-memory side.
                    If linieEditata.Item(linie.DataPropertyName).ToString.Trim = "" Then
                        'daca am valoare nula in baza de date tratam separat
                        conditieWhereDB &= linie.ColoanaBazaDate & " IS NULL OR "
                        conditieWhereDS &= linie.DataPropertyName & " IS NULL OR "
                    End If
                    conditieWhereDB &= linie.ColoanaBazaDate & "=" & getValoareFormatata(linieEditata.Item(linie.DataPropertyName), linie, True)
                    conditieWhereDS &= linie.DataPropertyName & "=" & getValoareFormatata(linieEditata.Item(linie.DataPropertyName), linie, False)

                    conditieWhereDB &= ")"
                    conditieWhereDS &= ")"
                End If
            End If
        Next linie

    End Sub

    ''' <summary>
    ''' Deletes the resources of the devize listed in dtEchivalente that belong to no resource
    ''' group.
    ''' </summary>
    Public Shared Sub stergere_Resurse_nefolosite(ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable)
        ' Seeded with 0 so the IN list is never empty, and a comma shows that at least one deviz
        ' was added.
        Dim coduriDeviz As String = "0"
        For Each linie As dsLista_2012.EchivalenteCoduriRow In dtEchivalente
            Select Case CType(linie.Tip, utilListePreturi_2012.tipCodDuplicat)
                Case utilListePreturi_2012.tipCodDuplicat.Deviz
                    ' Uses codSursa, so the devize cleaned are the source ones, not their clones.
                    coduriDeviz &= ", " & linie.codSursa
            End Select
        Next linie

        If coduriDeviz.Contains(",") Then
            ' The left join keeps resources that have no group link; those are the rows with a
            ' NULL codGrupResursa, and they are removed.
            Dim strSQL As String = "DELETE FROM Resursa" & vbCrLf & _
                                   "FROM         Deviz INNER JOIN " & vbCrLf & _
                                   "                      Resursa ON Deviz.codDeviz = Resursa.codDeviz LEFT OUTER JOIN" & vbCrLf & _
                                   "                      Link_GrupResursa_Resursa ON Resursa.codDeviz = Link_GrupResursa_Resursa.codDeviz AND " & vbCrLf & _
                                   "                      Resursa.codResursa = Link_GrupResursa_Resursa.codResursa" & vbCrLf & _
                                   "WHERE     (Link_GrupResursa_Resursa.codGrupResursa IS NULL) AND Deviz.codDeviz IN (" & coduriDeviz & ")"
            Dim rezultat As Object = utilDB.executeNonQuery(strSQL)
        End If
    End Sub
#End Region

End Class
