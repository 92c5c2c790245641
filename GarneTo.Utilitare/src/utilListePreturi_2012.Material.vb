' Builds and maintains the material and labour (Manopera) price-list tables, and generates the SQL
' that reads, updates, deletes and looks up their resources. The configuration rows in
' dtColoaneMaterial and dtColoaneManopera drive everything: which columns get DataColumn
' expressions, and which columns identify a resource. get_Where_Material_Identificare_In_Deviz is
' the shared step for materials. It returns two matching conditions: an SQL condition on the
' Resursa or ResursaDecont table aliased R, and a DataTable filter over the in-memory rows. The
' expression setup, value saving, deletion and replacement routines all rely on that pair, so
' callers must pass the same tipBP and tipActualizare throughout. The labour routines follow the
' same path with their own configuration and condition builder.
Imports System.Runtime.InteropServices
Imports GarneTo.PreturiCAC
Partial Public Class utilListePreturi_2012


#Region "In deviz"

#Region "Functii Materiale"

    ''' <summary>
    ''' The configuration rows are taken sorted by PozitieExpresie. This means a pondere column's
    ''' SUM is taken only after the expression columns earlier in that order have already been
    ''' assigned.
    ''' </summary>
    Public Shared Sub SetareExpresiiMaterial(ByRef dtMateriale As dsLista_2012.MaterialDataTable, ByVal moneda As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)
        ' The currency is quoted so it becomes a string literal wherever <monedaext> appears in a
        ' configured expression.
        Dim strMoneda As String = "'" & moneda & "'"
        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)
        Dim dr As dsLista_2012.MeniuListaResRow
        Dim agregare As String
        For Each dr In dtColoaneMaterial.Select("", "PozitieExpresie")
            ' Only configuration rows whose visibility value is R, E or H get an expression.
            ' Columns for any other value keep whatever expression they already had.
            If dr(coloanaVizibilitate).ToString = "R" OrElse dr(coloanaVizibilitate).ToString = "E" OrElse dr(coloanaVizibilitate).ToString = "H" Then
                ' Agregare is lowercased and spaces become underscores so it can be compared with
                ' the enum member names, e.g. "Expresie" becomes "expresie".
                agregare = dr.Agregare.ToLower.Replace(" ", "_")
                Select Case agregare
                    Case tipAgregare.expresie.ToString.ToLower
                        ' Configured expressions use ";" as the argument separator, which is
                        ' turned into ",", e.g. "IIF(a>0;b;c)" becomes "IIF(a>0,b,c)".
                        dtMateriale.Columns(dr.DataPropertyName).Expression = dr.ColoanaBazaDate.Replace("<monedaext>", strMoneda).Replace("<ExpresieIndiceActualizareCAENSetataDinCod>", ExpresieIndiceActualizareCAENSetataDinCod).Replace(";", ",")
                    Case tipAgregare.pondere.ToString.ToLower
                        ' The total is computed once, here, and written into the expression as a
                        ' constant, so later edits do not change the divisor until this routine
                        ' runs again. Example: values 20 and 80 give a total of 100, so the
                        ' expression is col*100/100, yielding 20 and 80.
                        Dim totalColoana As Decimal = getDecimalValue(dtMateriale.Compute("SUM(" & dr.ColoanaBazaDate & ")", ""))

                        ' A zero total would make the expression divide by zero, so the column is
                        ' fixed at 0 instead.
                        If totalColoana = 0 Then
                            dtMateriale.Columns(dr.DataPropertyName).Expression = "0"
                        Else
                            dtMateriale.Columns(dr.DataPropertyName).Expression = dr.ColoanaBazaDate & "*100/" & utilDB.VirgulaInPunctDec(totalColoana)
                        End If

                End Select
            End If
        Next
        Dim strFind As String, strFindSimilar As String

        ' Each row counts the rows in the same table that satisfy its in-memory identification
        ' filter. Only the DataTable filter is needed here, so empty code lists and Nothing are
        ' passed for the SQL side.
        For Each drin As dsLista_2012.MaterialRow In dtMateriale
            strFind = "" : strFindSimilar = ""
            get_Where_Material_Identificare_In_Deviz("", "", drin, Nothing, strFindSimilar, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)
            drin.NumarResurse = dtMateriale.Select(strFindSimilar).Length
        Next
        ' Accepting changes keeps the NumarResurse assignments from leaving rows marked as
        ' Modified.
        dtMateriale.AcceptChanges()
    End Sub

    ''' <summary>
    ''' The configuration row for the edited column is looked up by DataPropertyName. If none
    ''' exists, nothing is written to the database and the function returns 0. When propagation is
    ''' requested, the new value is also copied into every in-memory row matching the similar-row
    ''' filter.
    ''' </summary>
    Public Shared Function SalvareValoareMaterialInBazaDate(ByVal dtMateriale As dsLista_2012.MaterialDataTable, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.MaterialRow, ByVal coloana As DataColumn, ByVal ValoareNoua As Object, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal propagareLaLiniiSimilare As Boolean, ByVal tipIdentificare As tipIdentificareSalvare) As Long
        Dim strWhere As String = "", strWhereSimilar As String = ""
        get_Where_Material_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, strWhere, strWhereSimilar, tipBP, tipActualizare, tipIdentificare)

        Dim dr As dsLista_2012.MeniuListaResRow = dtColoaneMaterial.FindByDataPropertyName(coloana.ColumnName)
        Dim codMaterial As Long
        If dr IsNot Nothing Then
            codMaterial = SalvareValoareEditataInBazaDate_Efectiv(coduriDeviz, coduriDecont, ValoareNoua, dr, strWhere)
        End If
        If propagareLaLiniiSimilare Then
            Dim linieSimilara As dsLista_2012.MaterialRow
            ' The filter reflects linieEditata's values as they were when the conditions were
            ' built above.
            For Each linieSimilara In dtMateriale.Select(strWhereSimilar)
                linieSimilara(coloana.ColumnName) = ValoareNoua
            Next
        End If

        Return codMaterial
    End Function


    ''' <summary>
    ''' A catalogue material is identified by codEx when Simbol is non-blank, otherwise by Denumire
    ''' equal to DenumireAlternativa, optionally narrowed by UM. textFiltrare returns the text that
    ''' was used. The source type then chooses the query; the BazaPret case produces an empty
    ''' string.
    ''' </summary>
    Public Shared Function getSQLFillMaterialTehnologicDinSurse(ByVal linieMaterial As dsLista_2012.MaterialRow, ByVal parametri As parametriSetarePretAutomat, ByVal passNumber As Integer, ByRef textFiltrare As String, ByVal NumarLiniiFill As Integer, ByVal doarOferteValabile As Boolean, ByVal filtruParteneri As String, ByVal prefixColoanaPret As String, ByVal includeUMinConditieIndentificare As Boolean) As String
        Dim strWHERE As String = "("
        If Not linieMaterial.IsSimbolNull AndAlso linieMaterial.Simbol.Trim <> "" Then
            strWHERE = strWHERE & "MT.codEx = '" & utilDB.OptimizareStrForSql(linieMaterial.Simbol.Trim, True) & "'"
            textFiltrare = linieMaterial.Simbol.Trim
        Else
            strWHERE = strWHERE & "MT.Denumire = '" & utilDB.OptimizareStrForSql(linieMaterial.DenumireAlternativa.Trim, True) & "'"
            textFiltrare = linieMaterial.DenumireAlternativa.Trim
        End If
        If Not linieMaterial.IsUMNull AndAlso linieMaterial.UM.Trim <> "" AndAlso includeUMinConditieIndentificare Then strWHERE = strWHERE & "AND MT.UM = '" & utilDB.OptimizareStrForSql(linieMaterial.UM.Trim, True) & "'"

        strWHERE = strWHERE & ")"

        Dim strSQL As String = ""
        Select Case parametri._tipSursaPret
            Case parametriSetarePretAutomat.tipSursaPret.Referinta
                ' TOP n is added only when NumarLiniiFill is positive; otherwise every match is
                ' returned. The IIf result is an Object, hence ToString. Reference prices reuse
                ' IR.Data as DataExpirare and fill Furnizor and Judet with constants, so the
                ' columns line up with the offer query.
                strSQL = "	SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " MT.codMaterial
		, MT.codEx
		, MT.Denumire
		, MT.UM
		, PMT.Pret
		, PMT.Moneda
		, IR.Data
		, IR.Data AS DataExpirare
		, PMT.Pret*" & GetPretConvertit(parametri._Moneda, "PMT.Moneda", getDecimalValue(linieMaterial(prefixColoanaPret & "CursEuro"))) & " AS PretConvertit 
		, 'Pret de referinta' AS Furnizor
		, '' AS Judet
	FROM MaterialTehnologic AS MT 
		INNER JOIN PretMaterialTehnologic AS PMT
			 ON MT.codMaterial = PMT.codMaterial 
		INNER JOIN IndexPretReferinta AS IR
			 ON PMT.IndexPretReferinta = IR.IndexPretReferinta
	WHERE " & strWHERE

                ' BETWEEN is inclusive at both ends, so prices dated exactly _dataMin or _dataMax
                ' are kept.
                If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then strSQL = strSQL & vbNewLine & "       AND IR.Data BETWEEN " & DataInString(parametri._dataMin) & " AND " & DataInString(parametri._dataMax)


            Case parametriSetarePretAutomat.tipSursaPret.OferteFavorite
                ' Offers reach a catalogue material through the
                ' Link_MaterialTehnologic_MaterialOferta table. PretConvertit multiplies the offer
                ' price by the factor GetPretConvertit builds from the target currency, the row's
                ' currency and the rate in the column named prefixColoanaPret followed by
                ' CursEuro.
                strSQL = "	SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " MT.codMaterial
		, MO.codMaterialOferta
		, MO.codEx
		, MO.Denumire
		, MO.UM
		, LOT.Raport
		, PMO.codPretMaterialOferta
		, PMO.Pret AS Pret
		, PMO.Moneda
		, PMO.Data
		, PMO.DataMax AS DataExpirare
		, PMO.Pret*" & GetPretConvertit(parametri._Moneda, "PMO.Moneda", getDecimalValue(linieMaterial(prefixColoanaPret & "CursEuro"))) & " AS PretConvertit
		, P.Denumire AS Furnizor
		, P.Localitate AS Judet
	FROM MaterialTehnologic AS MT 
		INNER JOIN Link_MaterialTehnologic_MaterialOferta AS LOT 
			 ON MT.codMaterial = LOT.codMaterial 
		INNER JOIN MaterialOferta AS MO
			 ON LOT.codMaterialOferta = MO.codMaterialOferta 
		INNER JOIN PretMaterialOferta AS PMO
			 ON MO.codMaterialOferta = PMO.codMaterialOferta 
		INNER JOIN Parteneri AS P
			 ON MO.codPartener = P.codPartener 
	WHERE " & strWHERE
                If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then strSQL = strSQL & vbNewLine & "       AND PMO.Data BETWEEN " & DataInString(parametri._dataMin) & " AND " & DataInString(parametri._dataMax)
                ' Keeps only offers whose DataMax is today or later.
                If doarOferteValabile Then strSQL = strSQL & vbNewLine & "       AND PMO.DataMax >= " & DataInString(Today)
                ' filtruParteneri is appended as a raw SQL condition. It must be a valid fragment
                ' and not Nothing, since its Length is read.
                If filtruParteneri.Length > 0 Then strSQL = strSQL & vbNewLine & "       AND " & filtruParteneri
            Case parametriSetarePretAutomat.tipSursaPret.BazaPret

            Case parametriSetarePretAutomat.tipSursaPret.DenumireAlternativa
                strSQL = "	SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " MT.codMaterial
		, MT.codEx
		, MT.codMaterial
		, AMT.codAliasMaterial
		, AMT.Alias
	FROM MaterialTehnologic AS MT 
		INNER JOIN AliasMateriale AS AMT
			 ON MT.codMaterial = AMT.codMaterial 
	WHERE " & strWHERE
            Case parametriSetarePretAutomat.tipSursaPret.ResursaSursa

                ' Returns every catalogue column for the identified material.
                strSQL = "	SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " MT.*
	FROM MaterialTehnologic AS MT 
	WHERE " & strWHERE
        End Select
        Return strSQL
    End Function

    ''' <summary>
    ''' Searches offers by text. With DenumireResursa the text is built from DenumireAlternativa;
    ''' otherwise the caller's textFiltrare is used as given. tipFiltru then decides how the text
    ''' becomes LIKE or equality conditions on the offer name and code.
    ''' </summary>
    Public Shared Function getSQLFillMaterialOfertaDinSurse(ByVal linieMaterial As dsLista_2012.MaterialRow, ByVal parametri As parametriSetarePretAutomat, ByVal passNumber As Integer, ByRef textFiltrare As String, ByVal NumarLiniiFill As Integer, ByVal doarOferteValabile As Boolean, ByVal filtruParteneri As String, ByVal prefixColoanaPret As String, ByVal tipCautare As tipCautareSurseOferta, ByVal tipFiltru As tipFiltruSelectat) As String

        Dim cuvinte As String(), filtrainclude As New List(Of String), nrCuvinte As Integer

        Dim strSQL As String = "	SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " MO.codMaterialOferta
		, MO.codEx
		, MO.Denumire
		, MO.UM
		, PMO.codPretMaterialOferta
		, PMO.Pret
		, PMO.Moneda
		, PMO.Data
		, PMO.DataMax AS DataExpirare
		, PMO.Pret*" & GetPretConvertit(parametri._Moneda, "PMO.Moneda", getDecimalValue(linieMaterial(prefixColoanaPret & "CursEuro"))) & " AS PretConvertit
		, P.Denumire AS Furnizor
		, P.Localitate AS Judet
	FROM MaterialOferta AS MO 
		INNER JOIN PretMaterialOferta AS PMO
			 ON MO.codMaterialOferta = PMO.codMaterialOferta
		INNER JOIN Parteneri AS P
			 ON MO.codPartener = P.codPartener 
	WHERE 1=1"

        If tipCautare = tipCautareSurseOferta.DenumireResursa Then
            textFiltrare = linieMaterial.DenumireAlternativa
            ' Runs of spaces are collapsed so Split yields no empty words, e.g. "Tub  PVC   100"
            ' becomes "Tub PVC 100".
            Do While textFiltrare.Contains("  ") : textFiltrare = textFiltrare.Replace("  ", " ") : Loop
            cuvinte = textFiltrare.Split(" ")

            textFiltrare = ""
            ' Only the first passNumber words are kept. For "Tub PVC 100", passNumber 2 gives "Tub
            ' PVC"; a passNumber beyond the word count keeps all words, and 0 keeps none.
            For i As Integer = 0 To passNumber - 1
                If cuvinte.Length >= i + 1 Then
                    textFiltrare &= " " & cuvinte(i)
                End If
            Next

        End If

        textFiltrare = textFiltrare.Trim

        filtrainclude = New List(Of String)
        cuvinte = textFiltrare.Split(" ")
        ' An empty name-based search with a non-exact filter gets no words. That leads to the 1=0
        ' branch, so the query returns nothing instead of matching every offer.
        If textFiltrare = "" AndAlso tipCautare = tipCautareSurseOferta.DenumireResursa AndAlso tipFiltru <> tipFiltruSelectat.Exact Then cuvinte = New String() {}
        Select Case tipFiltru
            Case tipFiltruSelectat.Exact
                ' Exact and IncepeCu produce a single condition for the whole text, not one per
                ' word.
                filtrainclude.Add("='" & utilDB.OptimizareStrForSql(textFiltrare, True) & "'")
            Case tipFiltruSelectat.IncepeCu
                filtrainclude.Add("LIKE '" & utilDB.OptimizareStrForSql(textFiltrare, True) & "%'")
            ' Contine wraps every word as %word%. IncepeCuSiContine anchors the first word at the
            ' start and wraps the others, e.g. "Tub PVC" gives LIKE 'Tub%' and LIKE '%PVC%'.
            Case tipFiltruSelectat.Contine, tipFiltruSelectat.IncepeCuSiContine
                nrCuvinte = 0
                For Each iCuvant As String In cuvinte
                    nrCuvinte += 1
                    Dim filtru As String = "LIKE '"
                    Select Case tipFiltru
                        Case tipFiltruSelectat.Contine
                            filtru &= "%"

                        Case tipFiltruSelectat.IncepeCuSiContine
                            If nrCuvinte > 1 Then filtru &= "%"

                    End Select

                    filtru &= utilDB.OptimizareStrForSql(iCuvant, True) & "%'"
                    filtrainclude.Add(filtru)
                Next

        End Select

        ' With one word the condition may match either the name or codEx. With several words each
        ' condition must match the name, and codEx is not checked. For Exact or IncepeCu on
        ' multi-word text, the single whole-text condition therefore applies to the name only.
        Select Case cuvinte.Length
            Case 0
                strSQL &= vbNewLine & "       AND 1=0"
            Case 1
                strSQL &= vbNewLine & "       AND (MO.Denumire " & filtrainclude(0) & " OR MO.codEx " & filtrainclude(0) & ")"
            Case Else

                For Each filtruin As String In filtrainclude
                    strSQL &= vbNewLine & "       AND MO.Denumire " & filtruin
                Next

        End Select
        If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then strSQL = strSQL & vbNewLine & "       AND PMO.Data BETWEEN " & DataInString(parametri._dataMin) & " AND " & DataInString(parametri._dataMax)
        If doarOferteValabile Then strSQL = strSQL & vbNewLine & "       AND PMO.DataMax >= " & DataInString(Today)
        If filtruParteneri.Length > 0 Then strSQL = strSQL & vbNewLine & "       AND " & filtruParteneri
        Return strSQL
    End Function

#Region "Funtii Materiale 2"

    ''' <summary>
    ''' The SQL condition always starts with R.Tip=1 and the deviz codes, which go verbatim into
    ''' IN(...) and so must form a comma-separated list. An empty coduriDecont adds no decont
    ''' filter. The DataTable filter starts with 1=1 so each clause can be appended with AND. Unlike
    ''' the expression setup, only visibility values R and E take part here.
    ''' </summary>
    Public Shared Sub get_Where_Material_Identificare_In_Deviz(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.MaterialRow, ByRef conditieWhereDB As String, ByRef conditieWhereDS As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal tipIdentificare As tipIdentificareSalvare)

        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)

        conditieWhereDB = "R.Tip=1 AND R.codDeviz IN(" & coduriDeviz & ")"
        If coduriDecont.Length > 0 Then
            conditieWhereDB = conditieWhereDB & " AND R.codDecont IN(" & coduriDecont & ")"
        End If

        conditieWhereDS = "1=1"

        Dim dr As dsLista_2012.MeniuListaResRow

        For Each dr In dtColoaneMaterial.Select("", "")
            If dr(coloanaVizibilitate).ToString = "R" OrElse dr(coloanaVizibilitate).ToString = "E" Then
                Select Case dr.Salvare.ToLower
                    ' A column takes part when its Salvare setting is "where" or matches the name
                    ' NumeDeBaza gives for the requested identification type.
                    Case tipIdentificareSalvare.WHERE.ToString.ToLower, NumeDeBaza(tipIdentificare).ToLower
                        conditieWhereDB = conditieWhereDB & vbNewLine & "       AND ("
                        conditieWhereDS = conditieWhereDS & " AND ("
                        ' A DBNull value also gives "" through ToString. A blank value therefore
                        ' adds an IS NULL alternative, so both NULL and the formatted blank value
                        ' match.
                        If linieEditata(dr.DataPropertyName).ToString.Trim = "" Then
                            conditieWhereDB = conditieWhereDB + dr.ColoanaBazaDate & " IS NULL OR "
                            conditieWhereDS = conditieWhereDS + dr.DataPropertyName & " IS NULL OR "
                        End If

                        conditieWhereDB = conditieWhereDB & getConditieDB(linieEditata(dr.DataPropertyName), dr)
                        conditieWhereDS = conditieWhereDS & dr.DataPropertyName & "=" + getValoareFormatata(linieEditata(dr.DataPropertyName), dr, False)
                        conditieWhereDB = conditieWhereDB & ")"
                        conditieWhereDS = conditieWhereDS & ")"
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes from ResursaDecont when decont codes are given, otherwise from Resursa. The passed
    ''' command is used when present, otherwise utilDB runs the statement on its own. The in-memory
    ''' row is only flagged DeSters, not removed.
    ''' </summary>
    Public Shared Sub StergereMaterialResursa(ByRef cmm As SqlClient.SqlCommand, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.MaterialRow, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)
        Dim strDeleteWhere As String = "", strDeleteWhereSimilar As String = ""

        get_Where_Material_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, strDeleteWhere, strDeleteWhereSimilar, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)
        Dim strDELETE As String = "   DELETE FROM R" & vbNewLine &
            "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R" & vbNewLine &
            "   WHERE " & strDeleteWhere

        If cmm Is Nothing Then utilDB.executeNonQuery(strDELETE) Else utilDB.executeNonQuery(strDELETE, cmm)
        linieEditata.DeSters = True
    End Sub

    ''' <summary>
    ''' Acts only when coduriDecont is empty, and handles each deviz separately.
    ''' AdaugareResursaInDeviz returns the resource code for codMaterial and sets eraddnew.
    ''' </summary>
    Public Shared Sub InlocuireMaterialInDeviz(ByRef cmm As SqlClient.SqlCommand, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.MaterialRow, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal codMaterial As Long)
        Dim strMaterialDeleteWhere As String = "", strMaterialDeleteWhereSimilar As String = ""


        ' Each comma-separated piece of coduriDeviz is converted to Long for the loop variable.
        For Each codDeviz As Long In coduriDeviz.Split(",")

            If coduriDecont.Length <= 0 Then
                Dim eraddnew As Boolean = False
                Dim codResursa As Long = utilEdDev.AdaugareResursaInDeviz(cmm, 0, codDeviz, codMaterial, 1, 0, eraddnew)
                ' When the flag is set, the edited row takes the catalogue name and UM of the new
                ' material.
                If eraddnew Then
                    Dim strSelectDenumire As String = "SELECT Denumire FROM MaterialTehnologic WHERE codMaterial=" & codMaterial
                    linieEditata("DenumireAlternativa") = getStringValue(utilDB.executeScalar(strSelectDenumire))
                    strSelectDenumire = "SELECT UM FROM MaterialTehnologic WHERE codMaterial=" & codMaterial
                    linieEditata("UM") = getStringValue(utilDB.executeScalar(strSelectDenumire))
                Else


                    ' The condition is built per deviz from the edited row's current values, so it
                    ' still identifies the resources being replaced.
                    get_Where_Material_Identificare_In_Deviz(codDeviz.ToString, coduriDecont, linieEditata, strMaterialDeleteWhere, strMaterialDeleteWhereSimilar, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)

                    ' The group links that point at the matched resources are repointed to the
                    ' returned codResursa. This must run before the deletion below; afterwards the
                    ' join would find no rows.
                    Dim strUPDATE As String = "   UPDATE LGRR" & vbNewLine &
                        "   SET codResursa=" & codResursa &
                        "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R " & vbNewLine &
                        "       INNER JOIN " & IIf(coduriDecont.Length > 0, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & " LGRR" & vbNewLine &
                        "            ON R.codDeviz  =LGRR.codDeviz  " & IIf(coduriDecont.Length > 0, vbNewLine & "           AND R.codDecont =LGRR.codDecont ", "").ToString & vbNewLine &
                        "           AND R.codResursa=LGRR.codResursa" & vbNewLine &
                        "   WHERE " & strMaterialDeleteWhere

                    utilDB.executeNonQuery(strUPDATE, cmm)

                    ' Removes the replaced resource rows and flags the edited row DeSters.
                    StergereMaterialResursa(cmm, codDeviz.ToString, coduriDecont, linieEditata, tipBP, tipActualizare)
                End If
            End If
        Next
    End Sub

#End Region

#End Region




#Region "Functii Manopera"
    ''' <summary>
    ''' Delegates to the shared list builder with the labour configuration rows and the Manopera
    ''' resource type.
    ''' </summary>
    Public Shared Function getSQLFillManoperaListaPreturi(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont) As String

        Return getSQLFill_Resursa_ListaPreturi(coduriDeviz, coduriDecont, tipBP, tipActualizare, dtColoaneManopera, enum_TipResursaSelectat.Manopera)

    End Function

    ''' <summary>
    ''' Follows the same steps as the material version, but only &lt;monedaext&gt; is substituted in
    ''' the configured expressions.
    ''' </summary>
    Public Shared Sub SetareExpresiiManopera(ByRef dtManopera As dsLista_2012.ManoperaDataTable, ByVal moneda As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)
        Dim strMoneda As String = "'" & moneda & "'"
        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)
        Dim dr As dsLista_2012.MeniuListaResRow
        Dim agregare As String

        For Each dr In dtColoaneManopera.Select("", "PozitieExpresie")
            If dr(coloanaVizibilitate).ToString = "R" OrElse dr(coloanaVizibilitate).ToString = "E" OrElse dr(coloanaVizibilitate).ToString = "H" Then

                agregare = dr.Agregare.ToLower.Replace(" ", "_")
                Select Case agregare
                    Case tipAgregare.expresie.ToString.ToLower
                        dtManopera.Columns(dr.DataPropertyName).Expression = dr.ColoanaBazaDate.Replace("<monedaext>", strMoneda).Replace(";", ",")
                    Case tipAgregare.pondere.ToString.ToLower
                        ' As with materials, the percentage divisor is fixed at the total computed
                        ' now, and a zero total gives a constant 0.
                        Dim totalColoana As Decimal = getDecimalValue(dtManopera.Compute("SUM(" & dr.ColoanaBazaDate & ")", ""))

                        If totalColoana = 0 Then
                            dtManopera.Columns(dr.DataPropertyName).Expression = "0"
                        Else
                            dtManopera.Columns(dr.DataPropertyName).Expression = dr.ColoanaBazaDate & "*100/" & utilDB.VirgulaInPunctDec(totalColoana)
                        End If

                End Select
            End If

        Next
        Dim strFind As String, strFindSimilar As String
        For Each drin As dsLista_2012.ManoperaRow In dtManopera
            strFind = "" : strFindSimilar = ""
            ' NumarResurse counts the labour rows matching each row's in-memory identification
            ' filter.
            get_Where_Manopera_Identificare_In_Deviz("", "", drin, Nothing, strFindSimilar, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)
            drin.NumarResurse = dtManopera.Select(strFindSimilar).Length

        Next
        dtManopera.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Same flow as the material save: write through the configuration row if one exists, otherwise
    ''' return 0, then optionally copy the value into the matching in-memory rows.
    ''' </summary>
    Public Shared Function SalvareValoareManoperaInBazaDate(ByVal dtManopera As dsLista_2012.ManoperaDataTable, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.ManoperaRow, ByVal coloana As DataColumn, ByVal ValoareNoua As Object, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal propagareLaLiniiSimilare As Boolean, ByVal tipIdentificare As tipIdentificareSalvare) As Long
        Dim strWhere As String = "", strWhereSimilar As String = ""
        get_Where_Manopera_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, strWhere, strWhereSimilar, tipBP, tipActualizare, tipIdentificare)

        Dim dr As dsLista_2012.MeniuListaResRow = dtColoaneManopera.FindByDataPropertyName(coloana.ColumnName)
        Dim codResursaManopera As Long
        If dr IsNot Nothing Then
            codResursaManopera = SalvareValoareEditataInBazaDate_Efectiv(coduriDeviz, coduriDecont, ValoareNoua, dr, strWhere)
        End If
        If propagareLaLiniiSimilare Then
            Dim linieSimilara As dsLista_2012.ManoperaRow
            For Each linieSimilara In dtManopera.Select(strWhereSimilar)
                linieSimilara(coloana.ColumnName) = ValoareNoua
            Next
        End If

        Return codResursaManopera
    End Function

#End Region

#End Region
End Class
