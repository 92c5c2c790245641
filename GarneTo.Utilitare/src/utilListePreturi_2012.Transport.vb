' Builds and applies the filters that tie a price-list editor row for equipment (resource type 3),
' transport (type 4) or freight to the estimate resources it stands for. Each
' get_Where_*_Identificare_In_Deviz builds a pair of conditions from the same column metadata: a
' SQL WHERE over the resource table aliased R, and a DataTable.Select filter over the editor's
' rows. The delete, replace and save routines use the SQL side on the caller's SqlCommand. The
' expression setup and value propagation use the in-memory side to find rows with the same
' identity. The transport section also builds the queries that read candidate prices from the
' price sources.
Imports System.Data.SqlClient

Partial Public Class utilListePreturi_2012

#Region "Utilaj"
    ''' <summary>
    ''' Builds two matching conditions for one equipment row, conditieWhereDB for SQL and
    ''' conditieWhereDS for DataTable.Select. A metadata column takes part only if its visibility
    ''' code for this editor is "R" or "E". Its Salvare value must also be "where" or equal the name
    ''' of the requested identification mode.
    ''' </summary>
    Public Shared Sub get_Where_Utilaj_Identificare_In_Deviz(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.UtilajRow, ByRef conditieWhereDB As String _
                                                             , ByRef conditieWhereDS As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal tipIdentificare As tipIdentificareSalvare)
        ' Each metadata row keeps its edit code in a column whose name depends on the editor type
        ' and update type, so the same column can take part in one editor and not in another.
        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)

        ' Tip=3 limits the match to equipment resources. coduriDeviz is pasted as-is into IN(), so
        ' it must already be a comma-separated list of numeric codes such as "12,15".
        conditieWhereDB = "R.Tip=3 AND R.codDeviz IN(" & coduriDeviz & ")"

        ' The decont filter is added only when decont codes are given. The callers use the same
        ' length test to choose between the Resursa and ResursaDecont tables.
        If coduriDecont.Length > 0 Then
            conditieWhereDB &= " AND R.codDecont IN(" & coduriDecont & ")"
        End If

        ' Seeding with "1=1" lets every column be appended as " AND (...)" without treating the
        ' first column differently.
        conditieWhereDS = "1=1"
        Dim linieCol As dsLista_2012.MeniuListaResRow
        ' Select("", "") returns all metadata rows in default order. The order changes only the
        ' text of the conditions, not what they match.
        For Each linieCol In dtColoaneUtilaj.Select("", "")
            Dim tipEditareSrc As String = linieCol.Item(coloanaVizibilitate).ToString
            If tipEditareSrc = "R" OrElse tipEditareSrc = "E" Then
                Dim tipSalvareCol As String = linieCol.Salvare.ToLower
                ' A column marked "Where" always identifies the row. A column marked with a mode
                ' name identifies it only when that mode is requested, so the save path can narrow
                ' identity further than the delete path.
                If tipSalvareCol = tipIdentificareSalvare.WHERE.ToString.ToLower OrElse tipSalvareCol = NumeDeBaza(tipIdentificare).ToLower Then
                    conditieWhereDB &= ControlChars.NewLine & "       AND ("
                    conditieWhereDS &= " AND ("
                    ' A missing value (DBNull.ToString gives "") or a blank one adds an IS NULL
                    ' alternative, so rows whose column is null still match, e.g. "(UM IS NULL OR
                    ' <value test>)".
                    If linieEditata.Item(linieCol.DataPropertyName).ToString.Trim = "" Then
                        conditieWhereDB &= linieCol.ColoanaBazaDate & " IS NULL OR "
                        conditieWhereDS &= linieCol.DataPropertyName & " IS NULL OR "
                    End If

                    ' The SQL side uses ColoanaBazaDate, the database column name. The DataTable
                    ' side uses DataPropertyName, the in-memory column name, so both names must be
                    ' filled in the metadata.
                    conditieWhereDB &= getConditieDB(linieEditata.Item(linieCol.DataPropertyName), linieCol)
                    conditieWhereDS &= linieCol.DataPropertyName & "=" & getValoareFormatata(linieEditata.Item(linieCol.DataPropertyName), linieCol, False)
                    conditieWhereDB &= ")"
                    conditieWhereDS &= ")"
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Deletes every equipment resource in the given estimates (and deconts, if any) that shares
    ''' the edited row's identifying values, then flags the edited row.
    ''' </summary>
    Public Shared Sub StergereUtilajResursa(ByRef cmm As System.Data.SqlClient.SqlCommand, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.UtilajRow _
                                             , ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)

        Dim conditieWhere As String = ""
        Dim conditieFiltruDS As String = ""

        ' Identifies by the WHERE columns only. The DataTable filter built alongside is not used
        ' here.
        get_Where_Utilaj_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, conditieWhere, conditieFiltruDS, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)

        ' Uses the T-SQL "DELETE FROM alias FROM table alias" form so the R-prefixed conditions
        ' apply. The table depends on whether decont codes were given.
        Dim scmd As String = "   DELETE FROM R" & ControlChars.NewLine _
                             & "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R" & ControlChars.NewLine _
                             & "   WHERE " & conditieWhere

        utilDB.executeNonQuery(scmd, cmm)
        ' Only the flag is set; the row itself stays in the DataTable here.
        linieEditata.DeSters = True
    End Sub
    ''' <summary>
    ''' Replaces the equipment behind the edited row with codUtilaj, one estimate at a time. The
    ''' body acts only when no decont codes are given; otherwise the loop does nothing.
    ''' </summary>
    Public Shared Sub InlocuireUtilajInDeviz(ByRef cmm As System.Data.SqlClient.SqlCommand, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.UtilajRow _
                                            , ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal codUtilaj As Long)

        Dim conditieWhere As String = ""
        Dim conditieFiltruDS As String = ""

        ' Each comma-separated piece must convert with CLng, or an exception stops the loop
        ' partway. Work already done on the caller's command for earlier estimates stays done.
        For Each strCodDeviz As String In coduriDeviz.Split(","c)
            Dim codDevDest As Long = CLng(strCodDeviz)
            Dim contorSursa As Long
            Dim rowFound As Boolean
            Dim scmd As String
            If coduriDecont.Length <= 0 Then
                rowFound = False
                ' rowFound is reset before the call, and the helper reports through it whether the
                ' estimate already holds this equipment. The returned contorSursa is the resource
                ' code used below as the new link target.
                contorSursa = utilEdDev.AdaugareResursaInDeviz(cmm, 0, codDevDest, codUtilaj, 3, 0, rowFound)


                ' When the estimate already has this equipment, nothing is relinked or deleted.
                ' Only the edited row's displayed name is refreshed from the Utilaj catalog.
                If rowFound Then 'a gasit o linie in deviz cu acelasi utilaj => nu se mai adauga si trebuie inlocuita Denumirea
                    scmd = "SELECT Denumire FROM Utilaj WHERE codUtilaj=" & codUtilaj
                    linieEditata.Item("DenumireAlternativa") = Optim.getStringValue(utilDB.executeScalar(scmd))

                Else 'actualizeaza grupul
                    ' The condition is rebuilt for this single estimate code, so the update and
                    ' delete below touch only codDevDest.
                    get_Where_Utilaj_Identificare_In_Deviz(codDevDest.ToString, coduriDecont, linieEditata, conditieWhere, conditieFiltruDS, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)

                    ' Group link rows that pointed at the old matching resources are moved to the
                    ' new resource. This must run before the delete, because it finds the links by
                    ' joining through the R rows that the delete removes.
                    scmd = "   UPDATE LGRR" & ControlChars.NewLine _
                            & "   SET codResursa=" & contorSursa _
                            & "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R " & ControlChars.NewLine _
                            & "       INNER JOIN " & IIf(coduriDecont.Length > 0, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & " LGRR" & ControlChars.NewLine _
                            & "            ON R.codDeviz  =LGRR.codDeviz  " & IIf(coduriDecont.Length > 0, ControlChars.NewLine _
                                                                                           & "           AND R.codDecont =LGRR.codDecont ", "").ToString _
                            & ControlChars.NewLine _
                            & "           AND R.codResursa=LGRR.codResursa" & ControlChars.NewLine _
                            & "   WHERE " & conditieWhere

                    utilDB.executeNonQuery(scmd, cmm)
                    ' With the links moved, the old resource rows are removed and the edited row
                    ' is flagged DeSters.
                    StergereUtilajResursa(cmm, codDevDest.ToString, coduriDecont, linieEditata, tipBP, tipActualizare)
                End If
            End If
        Next
    End Sub
#End Region
#Region "Transport"
    ''' <summary>
    ''' Delegates to the shared fill builder, with the transport column metadata and the Transport
    ''' selection type.
    ''' </summary>
    Public Shared Function getSQLFillTransportListaPreturi(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont) As String
        Return getSQLFill_Resursa_ListaPreturi(coduriDeviz, coduriDecont, tipBP, tipActualizare, dtColoaneTransport, enum_TipResursaSelectat.Transport)
    End Function
    ''' <summary>
    ''' Assigns DataColumn expressions to computed transport columns, then stores in each row how
    ''' many rows share its identity. Columns are handled in PozitieExpresie order. A percentage
    ''' total computed later in the loop therefore already sees expressions set earlier.
    ''' </summary>
    Public Shared Sub SetareExpresiiTransport(ByRef dtTransport As dsLista_2012.TransportDataTable, ByVal moneda As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)
        ' The currency is quoted so it can replace <monedaext> as a string literal, e.g. EUR
        ' becomes 'EUR'.
        Dim monedaExt As String = "'" & moneda & "'"
        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)

        Dim linieCol As dsLista_2012.MeniuListaResRow
        For Each linieCol In dtColoaneTransport.Select("", "PozitieExpresie")
            Dim tipEditareSrc As String = linieCol.Item(coloanaVizibilitate).ToString
            ' Code "H" columns also receive expressions here, although they never take part in the
            ' identification conditions.
            If tipEditareSrc = "R" OrElse tipEditareSrc = "E" OrElse tipEditareSrc = "H" Then
                ' Spaces become underscores so the stored text can be compared with the
                ' tipAgregare enum names.
                Dim agregareCol As String = linieCol.Agregare.ToLower.Replace(" ", "_")
                Select Case agregareCol
                    Case tipAgregare.expresie.ToString.ToLower
                        ' Metadata expressions use ';' as argument separator, which is turned into
                        ' ',' for DataColumn syntax, e.g. "IIF(Moneda=<monedaext>;Pret;0)" becomes
                        ' "IIF(Moneda='EUR',Pret,0)".
                        dtTransport.Columns(linieCol.DataPropertyName).Expression = linieCol.ColoanaBazaDate.Replace("<monedaext>", monedaExt).Replace(";", ",")
                    Case tipAgregare.pondere.ToString.ToLower
                        ' Percentage of the column total. The total is computed once now and built
                        ' into the expression as a constant, so it does not follow later edits
                        ' until this runs again. Example: total 250 and a row value of 50 give
                        ' 50*100/250 = 20.
                        Dim total As Decimal = Optim.getDecimalValue(dtTransport.Compute("SUM(" & linieCol.ColoanaBazaDate & ")", ""))
                        ' A zero total gives a constant 0 instead of an expression that divides by
                        ' zero.
                        If total = 0 Then
                            dtTransport.Columns(linieCol.DataPropertyName).Expression = "0"
                        Else
                            dtTransport.Columns(linieCol.DataPropertyName).Expression = linieCol.ColoanaBazaDate & "*100/" & utilDB.VirgulaInPunctDec(total)
                        End If
                End Select
            End If
        Next
        Dim strWhere As String
        ' Each row's NumarResurse is the number of rows in the same table, itself included, that
        ' share its identifying values. Example: three rows with equal WHERE columns each get 3.
        ' This runs one Select per row.
        For Each linieRes As dsLista_2012.TransportRow In dtTransport
            strWhere = ""
            ' No estimate codes are needed, because only the in-memory filter written into
            ' strWhere is used.
            get_Where_Transport_Identificare_In_Deviz("", "", linieRes, "", strWhere, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)
            linieRes.NumarResurse = dtTransport.Select(strWhere).Length
        Next
        ' Accepting changes keeps the counts just written from leaving rows marked as modified.
        dtTransport.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Writes a new value for one column to every matching transport resource in the database, and
    ''' can copy it to similar rows in memory. If the column has no metadata row, nothing is written
    ''' and the result stays 0, but propagation still runs.
    ''' </summary>
    Public Shared Function SalvareValoareTransportInBazaDate(ByVal dtTransport As dsLista_2012.TransportDataTable, ByVal coduriDeviz As String, ByVal coduriDecont As String _
                                                         , ByVal linieEditata As dsLista_2012.TransportRow, ByVal coloana As DataColumn _
                                                         , ByVal ValoareNoua As Object, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont _
                                                         , ByVal propagareLaLiniiSimilare As Boolean, ByVal tipIdentificare As tipIdentificareSalvare) As Long


        Dim conditieWhereDB As String = ""
        Dim conditieWhereDS As String = ""

        ' The identification mode comes from the caller, so columns whose Salvare names that mode
        ' join the WHERE columns in the identity.
        get_Where_Transport_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, conditieWhereDB, conditieWhereDS, tipBP, tipActualizare, tipIdentificare)
        Dim linieCol As dsLista_2012.MeniuListaResRow = dtColoaneTransport.FindByDataPropertyName(coloana.ColumnName)
        If Not linieCol Is Nothing Then
            SalvareValoareTransportInBazaDate = SalvareValoareEditataInBazaDate_Efectiv(coduriDeviz, coduriDecont, ValoareNoua, linieCol, conditieWhereDB)
        End If

        ' The in-memory filter also matches the edited row, so that row is set here as well.
        If propagareLaLiniiSimilare Then
            For Each linieCopiere As dsLista_2012.TransportRow In dtTransport.Select(conditieWhereDS)
                linieCopiere.Item(coloana.ColumnName) = ValoareNoua
            Next
        End If
    End Function

    ''' <summary>
    ''' Builds the query that lists candidate transport entries and prices from the source chosen in
    ''' parametri._tipSursaPret. textFiltrare returns the symbol or name used for the match.
    ''' </summary>
    Public Shared Function getSQLFillTransportDinSurse(ByVal linieTransport As dsLista_2012.TransportRow _
                                                            , ByVal parametri As parametriSetarePretAutomat _
                                                            , ByVal passNumber As Integer _
                                                            , ByRef textFiltrare As String _
                                                            , ByVal NumarLiniiFill As Integer _
                                                            , ByVal doarOferteValabile As Boolean _
                                                            , ByVal filtruParteneri As String _
                                                            , ByVal prefixColoanaPret As String) As String

        Dim filtruUtilaj As String = "("
        ' A non-empty symbol takes priority and is matched against codEx. Otherwise the row's
        ' DenumireAlternativa is matched against the catalog Denumire.
        If Not linieTransport.IsSimbolNull AndAlso linieTransport.Simbol.Trim <> "" Then
            'sunt doua tipuri de filtrari: dupa simbol sau dupa denumire
            filtruUtilaj &= "Tr.codEx = '" & utilDB.OptimizareStrForSql(linieTransport.Simbol.Trim, True) & "'"
            textFiltrare = linieTransport.Simbol.Trim
        Else
            filtruUtilaj &= "Tr.Denumire = '" & utilDB.OptimizareStrForSql(linieTransport.DenumireAlternativa.Trim, True) & "'"
            textFiltrare = linieTransport.DenumireAlternativa.Trim
        End If

        ' The unit of measure narrows the match only when the row has a non-empty one.
        If Not linieTransport.IsUMNull AndAlso linieTransport.UM.Trim <> "" Then
            filtruUtilaj &= "AND Tr.UM = '" & utilDB.OptimizareStrForSql(linieTransport.UM.Trim, True) & "'"
        End If
        filtruUtilaj &= ")"
        Dim scmd As String = ""
        ' For BazaPret, or any value not listed, the result stays an empty string.
        Select Case parametri._tipSursaPret
            Case parametriSetarePretAutomat.tipSursaPret.Referinta
                ' NumarLiniiFill above 0 adds TOP N; 0 or less returns all matches. PretConvertit
                ' multiplies the price by the factor from GetPretConvertit. That factor uses the
                ' target currency, the price's own currency and the row's rate column named prefix
                ' + "CursEuro", e.g. prefix "X" reads "XCursEuro".
                scmd = _
                    ControlChars.Tab & "SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " Tr.codTransport" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", Tr.codEx" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", Tr.Denumire" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", Tr.UM" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", PTr.Pret" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", PTr.Moneda" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", IR.Data" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", IR.Data AS DataExpirare" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", PTr.Pret*" & GetPretConvertit(parametri._Moneda, "PTr.Moneda", Optim.getDecimalValue(linieTransport.Item(prefixColoanaPret & "CursEuro"))) & " AS PretConvertit " & ControlChars.NewLine _
                        & ControlChars.Tab & "FROM Transport AS Tr " & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & "INNER JOIN PretTransport AS PTr" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ControlChars.Tab & " ON Tr.codTransport = PTr.codTransport " & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & "INNER JOIN IndexPretReferinta AS IR" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ControlChars.Tab & " ON PTr.IndexPretReferinta = IR.IndexPretReferinta" & ControlChars.NewLine _
                        & ControlChars.Tab & "WHERE " & filtruUtilaj
                ' Date limiting on this source filters by the reference index date, which is also
                ' returned as DataExpirare.
                If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then
                    scmd &= ControlChars.NewLine _
                            & "       AND IR.Data BETWEEN " & Optim.DataInString(parametri._dataMin) & " AND " & Optim.DataInString(parametri._dataMax)
                End If

            ' Favourite offers are the prices whose IndexPretReferinta is 0. Their own Data is
            ' used for the dates and the date limit.
            Case parametriSetarePretAutomat.tipSursaPret.OferteFavorite
                scmd = _
                    ControlChars.Tab & "SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " Tr.codTransport" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", Tr.codEx" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", Tr.Denumire" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", Tr.UM" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", PTr.Pret AS Pret" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", PTr.Moneda" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", PTr.Data" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", PTr.Data AS DataExpirare" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ", PTr.Pret*" & GetPretConvertit(parametri._Moneda, "PTr.Moneda", Optim.getDecimalValue(linieTransport.Item(prefixColoanaPret & "CursEuro"))) & " AS PretConvertit" & ControlChars.NewLine _
                        & ControlChars.Tab & "FROM Transport AS Tr " & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & "INNER JOIN PretTransport AS PTr" & ControlChars.NewLine _
                        & ControlChars.Tab & ControlChars.Tab & ControlChars.Tab & " ON Tr.codTransport = PTr.codTransport " & ControlChars.NewLine _
                        & ControlChars.Tab & "WHERE (PTr.IndexPretReferinta=0 AND " & filtruUtilaj & ")"
                If parametri._tipLimitare = parametriSetarePretAutomat.tipLimitare.LimitareData Then
                    scmd &= ControlChars.NewLine _
                            & "       AND PTr.Data BETWEEN " & Optim.DataInString(parametri._dataMin) & " AND " & Optim.DataInString(parametri._dataMax)
                End If
            Case parametriSetarePretAutomat.tipSursaPret.BazaPret
            Case parametriSetarePretAutomat.tipSursaPret.DenumireAlternativa
                ' Lists the alias names of the matched transport entries; no price columns are
                ' returned for this source.
                scmd = _
                   ControlChars.Tab & "SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " Tr.codTransport" & ControlChars.NewLine _
                       & ControlChars.Tab & ControlChars.Tab & ", Tr.codEx" & ControlChars.NewLine _
                       & ControlChars.Tab & ControlChars.Tab & ", Tr.codTransport" & ControlChars.NewLine _
                       & ControlChars.Tab & ControlChars.Tab & ", ATr.codAliasTransport" & ControlChars.NewLine _
                       & ControlChars.Tab & ControlChars.Tab & ", ATr.Alias" & ControlChars.NewLine _
                       & ControlChars.Tab & "FROM Transport AS Tr " & ControlChars.NewLine _
                       & ControlChars.Tab & ControlChars.Tab & "INNER JOIN AliasTransport AS ATr" & ControlChars.NewLine _
                       & ControlChars.Tab & ControlChars.Tab & ControlChars.Tab & " ON Tr.codTransport = ATr.codTransport " & ControlChars.NewLine _
                       & ControlChars.Tab & "WHERE " & filtruUtilaj
            ' Returns the full catalog rows of the matched transport entries.
            Case parametriSetarePretAutomat.tipSursaPret.ResursaSursa
                scmd = _
                    ControlChars.Tab & "SELECT " & IIf(NumarLiniiFill > 0, "TOP " & NumarLiniiFill, "").ToString & " Tr.*" & ControlChars.NewLine _
                        & ControlChars.Tab & "FROM Transport AS Tr " & ControlChars.NewLine _
                        & ControlChars.Tab & "WHERE " & filtruUtilaj
        End Select
        Return scmd
    End Function

    ''' <summary>
    ''' Transport counterpart of the equipment condition builder, with R.Tip=4 and the transport
    ''' column metadata. The same inclusion rules and IS NULL handling apply.
    ''' </summary>
    Public Shared Sub get_Where_Transport_Identificare_In_Deviz(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.TransportRow, ByRef conditieWhereDB As String _
                                                             , ByRef conditieWhereDS As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal tipIdentificare As tipIdentificareSalvare)
        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)

        conditieWhereDB = "R.Tip=4 AND R.codDeviz IN(" & coduriDeviz & ")"

        If coduriDecont.Length > 0 Then
            conditieWhereDB &= " AND R.codDecont IN(" & coduriDecont & ")"
        End If

        conditieWhereDS = "1=1"
        Dim linieCol As dsLista_2012.MeniuListaResRow
        ' Every metadata row is visited, and only the visibility and Salvare tests below decide
        ' what enters the conditions.
        For Each linieCol In dtColoaneTransport.Select("", "")
            Dim tipEditareSrc As String = linieCol.Item(coloanaVizibilitate).ToString
            If tipEditareSrc = "R" OrElse tipEditareSrc = "E" Then
                Dim tipSalvareCol As String = linieCol.Salvare.ToLower
                If tipSalvareCol = tipIdentificareSalvare.WHERE.ToString.ToLower OrElse tipSalvareCol = NumeDeBaza(tipIdentificare).ToLower Then
                    conditieWhereDB &= ControlChars.NewLine & "       AND ("
                    conditieWhereDS &= " AND ("
                    ' A missing value gives "" through ToString, so it gets the IS NULL
                    ' alternative just like a blank one.
                    If linieEditata.Item(linieCol.DataPropertyName).ToString.Trim = "" Then
                        conditieWhereDB &= linieCol.ColoanaBazaDate & " IS NULL OR "
                        conditieWhereDS &= linieCol.DataPropertyName & " IS NULL OR "
                    End If

                    conditieWhereDB &= getConditieDB(linieEditata.Item(linieCol.DataPropertyName), linieCol)
                    conditieWhereDS &= linieCol.DataPropertyName & "=" & getValoareFormatata(linieEditata.Item(linieCol.DataPropertyName), linieCol, False)
                    conditieWhereDB &= ")"
                    conditieWhereDS &= ")"
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Deletes every transport resource in the given estimates (and deconts, if any) that matches
    ''' the edited row's WHERE columns, then flags the row DeSters without removing it from its
    ''' table.
    ''' </summary>
    Public Shared Sub StergereTransportResursa(ByRef cmm As System.Data.SqlClient.SqlCommand, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.TransportRow _
                                             , ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)

        Dim conditieWhere As String = ""
        Dim conditieFiltruDS As String = ""

        get_Where_Transport_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, conditieWhere, conditieFiltruDS, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)

        Dim scmd As String = "   DELETE FROM R" & ControlChars.NewLine _
                             & "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R" & ControlChars.NewLine _
                             & "   WHERE " & conditieWhere

        utilDB.executeNonQuery(scmd, cmm)

        linieEditata.DeSters = True
    End Sub
    ''' <summary>
    ''' Replaces the transport behind the edited row with codTransport for each estimate code, using
    ''' resource type 4. It acts only when no decont codes are given.
    ''' </summary>
    Public Shared Sub InlocuireTransportInDeviz(ByRef cmm As System.Data.SqlClient.SqlCommand, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal linieEditata As dsLista_2012.TransportRow _
                                            , ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal codTransport As Long)

        Dim conditieWhere As String = ""
        Dim conditieFiltruDS As String = ""

        For Each strCodDeviz As String In coduriDeviz.Split(","c)
            Dim codDevDest As Long = CLng(strCodDeviz)
            Dim contorSursa As Long
            Dim rowFound As Boolean
            Dim scmd As String
            If coduriDecont.Length <= 0 Then
                rowFound = False
                ' rowFound is reset so that it shows only whether this estimate already contains
                ' this transport. contorSursa is the code that group links will point to.
                contorSursa = utilEdDev.AdaugareResursaInDeviz(cmm, 0, codDevDest, codTransport, 4, 0, rowFound)


                ' When the estimate already has this transport, only the edited row's name is
                ' refreshed from the Transport catalog.
                If rowFound Then 'a gasit o linie in deviz cu acelasi transport => nu se mai adauga si trebuie inlocuita Denumirea
                    scmd = "SELECT Denumire FROM Transport WHERE codTransport=" & codTransport
                    linieEditata.Item("DenumireAlternativa") = Optim.getStringValue(utilDB.executeScalar(scmd))

                Else 'actualizeaza grupul
                    ' The condition is limited to this one estimate code before the update and
                    ' delete.
                    get_Where_Transport_Identificare_In_Deviz(codDevDest.ToString, coduriDecont, linieEditata, conditieWhere, conditieFiltruDS, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)

                    ' Group links are moved to the new resource before the old rows are deleted,
                    ' because the update reaches the links through the R rows.
                    scmd = "   UPDATE LGRR" & ControlChars.NewLine _
                            & "   SET codResursa=" & contorSursa _
                            & "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R " & ControlChars.NewLine _
                            & "       INNER JOIN " & IIf(coduriDecont.Length > 0, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & " LGRR" & ControlChars.NewLine _
                            & "            ON R.codDeviz  =LGRR.codDeviz  " & IIf(coduriDecont.Length > 0, ControlChars.NewLine _
                                                                                           & "           AND R.codDecont =LGRR.codDecont ", "").ToString _
                            & ControlChars.NewLine _
                            & "           AND R.codResursa=LGRR.codResursa" & ControlChars.NewLine _
                            & "   WHERE " & conditieWhere

                    utilDB.executeNonQuery(scmd, cmm)
                    ' The old matching resource rows are removed after relinking, and the edited
                    ' row is flagged.
                    StergereTransportResursa(cmm, codDevDest.ToString, coduriDecont, linieEditata, tipBP, tipActualizare)
                End If
            End If
        Next
    End Sub
#End Region
#Region "Fraht"
    ''' <summary>
    ''' Delegates with the freight column metadata and passes the Material selection type.
    ''' </summary>
    Public Shared Function getSQLFillFrahtListaPreturi(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont) As String
        Return getSQLFill_Resursa_ListaPreturi(coduriDeviz, coduriDecont, tipBP, tipActualizare, dtColoaneFraht, enum_TipResursaSelectat.Material)
    End Function
    ''' <summary>
    ''' Freight counterpart of the transport expression setup: it sets expressions in
    ''' PozitieExpresie order, fixes percentage totals at their current values and stores the
    ''' matching-row counts.
    ''' </summary>
    Public Shared Sub SetareExpresiiFraht(ByRef dtFraht As dsLista_2012.FrahtDataTable, ByVal moneda As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)
        Dim monedaExt As String = "'" & moneda & "'"
        Dim coloanaVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)

        Dim linieCol As dsLista_2012.MeniuListaResRow
        For Each linieCol In dtColoaneFraht.Select("", "PozitieExpresie")
            Dim tipEditareSrc As String = linieCol.Item(coloanaVizibilitate).ToString
            If tipEditareSrc = "R" OrElse tipEditareSrc = "E" OrElse tipEditareSrc = "H" Then
                Dim agregareCol As String = linieCol.Agregare.ToLower.Replace(" ", "_")
                Select Case agregareCol
                    Case tipAgregare.expresie.ToString.ToLower
                        dtFraht.Columns(linieCol.DataPropertyName).Expression = linieCol.ColoanaBazaDate.Replace("<monedaext>", monedaExt).Replace(";", ",")
                    Case tipAgregare.pondere.ToString.ToLower
                        ' Same as for transport: a zero sum gives a constant 0; otherwise each
                        ' value is expressed as a percentage of the sum taken now.
                        Dim total As Decimal = Optim.getDecimalValue(dtFraht.Compute("SUM(" & linieCol.ColoanaBazaDate & ")", ""))
                        If total = 0 Then
                            dtFraht.Columns(linieCol.DataPropertyName).Expression = "0"
                        Else
                            dtFraht.Columns(linieCol.DataPropertyName).Expression = linieCol.ColoanaBazaDate & "*100/" & utilDB.VirgulaInPunctDec(total)
                        End If
                End Select
            End If
        Next
        Dim strWhere As String
        For Each linieRes As dsLista_2012.FrahtRow In dtFraht
            strWhere = ""
            ' The identity filter for each freight row comes from
            ' get_Where_Fraht_Identificare_In_Deviz. Only the in-memory filter is used, to count
            ' the rows that match it.
            get_Where_Fraht_Identificare_In_Deviz("", "", linieRes, "", strWhere, tipBP, tipActualizare, tipIdentificareSalvare.WHERE)
            linieRes.NumarResurse = dtFraht.Select(strWhere).Length
        Next
        dtFraht.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Saves an edited freight value through the shared save routine, with a condition built for
    ''' the requested identification mode. When asked, it copies the value to every in-memory row
    ''' that matches the identity, the edited row included.
    ''' </summary>
    Public Shared Function SalvareValoareFrahtInBazaDate(ByVal dtFraht As dsLista_2012.FrahtDataTable, ByVal coduriDeviz As String, ByVal coduriDecont As String _
                                                         , ByVal linieEditata As dsLista_2012.FrahtRow, ByVal coloana As DataColumn _
                                                         , ByVal ValoareNoua As Object, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont _
                                                         , ByVal propagareLaLiniiSimilare As Boolean, ByVal tipIdentificare As tipIdentificareSalvare) As Long


        Dim conditieWhereDB As String = ""
        Dim conditieWhereDS As String = ""

        get_Where_Fraht_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieEditata, conditieWhereDB, conditieWhereDS, tipBP, tipActualizare, tipIdentificare)
        Dim linieCol As dsLista_2012.MeniuListaResRow = dtColoaneFraht.FindByDataPropertyName(coloana.ColumnName)
        If Not linieCol Is Nothing Then
            ' Without a metadata row for the edited column, no database write happens and the
            ' function returns 0.
            SalvareValoareFrahtInBazaDate = SalvareValoareEditataInBazaDate_Efectiv(coduriDeviz, coduriDecont, ValoareNoua, linieCol, conditieWhereDB)
        End If

        If propagareLaLiniiSimilare Then
            For Each linieCopiere As dsLista_2012.FrahtRow In dtFraht.Select(conditieWhereDS)
                linieCopiere.Item(coloana.ColumnName) = ValoareNoua
            Next
        End If
    End Function

#End Region
End Class
