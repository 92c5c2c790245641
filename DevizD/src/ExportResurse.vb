' Exports resource data from the SQL Server database into an archive file. The constructor runs at
' most one SELECT per table, fills one DataTable each time, then puts all of them into a DataSet
' named Resurse and passes it to Arhivare.arhiveaza with the path cale. For each group of tables,
' one toate* flag decides whether the group is exported whole, filtered by the code lists, or (for
' equipment, ParcAuto, PretAuto and TipAuto) skipped. FiltreazaCoduri first reduces each code list
' to comma-joined integers, which are then spliced into IN (-1 ...) clauses. Progress goes to the
' BackgroundWorker, and the archive is written in Finally whether or not every query succeeded.
Option Compare Text
Option Strict On


''' <summary>
''' All the work happens in the constructor: creating an instance runs the whole export, and there
''' is no other public member to call.
''' </summary>
Public Class ExportResurse
    ''' <summary>
    ''' bgw must have WorkerReportsProgress enabled, because ReportProgress throws otherwise.
    ''' toateMat covers CAEN, CPSA, their link table and MaterialTehnologic; toateListe covers
    ''' ListaResurse and its four link tables; toateMan covers COR, COR2, Link_Manopera_COR and
    ''' Manopera; toateEchip covers the five equipment tables; toateUtil covers Utilaj; toateTra1
    ''' covers Transport; toateTra covers ParcAuto, PretAuto and TipAuto. The coduri* lists are read
    ''' only in the filtered branches, when a flag is False.
    ''' </summary>
    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, _
                    ByVal cale As String, _
                    ByVal toateEchip As Boolean, _
                    ByVal toateListe As Boolean, _
                    ByVal toateMat As Boolean, _
                    ByVal toateMan As Boolean, _
                    ByVal toateUtil As Boolean, _
                    ByVal toateTra As Boolean, _
                    ByVal toateTra1 As Boolean, _
                    ByVal coduriListe As String, _
                    ByVal coduriCAEN As String, _
                    ByVal coduriCPSA As String, _
                    ByVal coduriCOR As String, _
                    ByVal coduriCOR2 As String)

        ' Holds the WHERE clause for the current step, and is set to "" when a flag asks for the
        ' whole table.
        Dim mesaj As String = ""
        ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again after each fill.
        Dim dbCon As New System.Data.SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        Dim selectAdapt As System.Data.SqlClient.SqlDataAdapter = Nothing
        ' Becomes True only after the last query has run, and is the only thing that decides
        ' whether the success message is shown in Finally.
        Dim finalizat As Boolean = False

        ' Each table name is reused as the table name inside the archived DataSet.
        Dim CAEN As New DataTable("CAEN")
        Dim CPSA As New DataTable("CPSA")
        Dim Link_MaterialTehnologic_CPSA As New DataTable("Link_MaterialTehnologic_CPSA")

        Dim ListaResurse As New DataTable("ListaResurse")
        Dim Link_ListaResurse_Material As New DataTable("Link_ListaResurse_Material")
        Dim Link_ListaResurse_Manopera As New DataTable("Link_ListaResurse_Manopera")
        Dim Link_ListaResurse_Utilaj As New DataTable("Link_ListaResurse_Utilaj")
        Dim Link_ListaResurse_Transport As New DataTable("Link_ListaResurse_Transport")

        Dim MaterialTehnologic As New DataTable("MaterialTehnologic")

        Dim COR As New DataTable("COR")
        Dim COR2 As New DataTable("COR2")
        Dim Link_manopera_COR As New DataTable("Link_manopera_COR")
        Dim Manopera As New DataTable("Manopera")
        Dim Echipamente As New DataTable("Echipamente")
        Dim Link_Echipamente_FisaTehnica As New DataTable("Link_Echipamente_FisaTehnica")
        Dim PretEchipament As New DataTable("PretEchipament")
        Dim Parteneri As New DataTable("Parteneri")
        Dim FisaTehnica As New DataTable("FisaTehnica")
        Dim Utilaj As New DataTable("Utilaj")
        Dim Transport As New DataTable("Transport")
        Dim ParcAuto As New DataTable("ParcAuto")
        Dim PretAuto As New DataTable("PretAuto")
        Dim TipAuto As New DataTable("TipAuto")

        Dim Versiune As New DataTable("Versiune")

        ' Each list is cleaned before any query is built, so only integers separated by commas are
        ' ever concatenated into the SQL text.
        coduriListe = FiltreazaCoduri(coduriListe)
        coduriCAEN = FiltreazaCoduri(coduriCAEN)
        coduriCPSA = FiltreazaCoduri(coduriCPSA)
        coduriCOR = FiltreazaCoduri(coduriCOR)
        coduriCOR2 = FiltreazaCoduri(coduriCOR2)

        Try

            'CAEN
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 1, "Export CAEN..."))
            ' CAEN is controlled by the materials flag, not by a flag of its own.
            If toateMat = True Then
                mesaj = ""
            Else
                ' The leading -1 keeps the IN list valid when no codes were given: an empty
                ' coduriCAEN gives "IN (-1 )", while "5,9" gives "IN (-1 ,5,9)". Either way, no
                ' CAEN code other than the listed ones can match.
                mesaj = "WHERE C.codCAEN IN (-1 " & CStr(IIf(coduriCAEN.Equals(String.Empty), "", "," & coduriCAEN)).ToString & ")"
            End If
            Dim queryString As String = "SELECT * FROM CAEN As C " & mesaj
            ' The adapter is created once, at this first step, with the connection; every later
            ' step only replaces SelectCommand.CommandText. This step must therefore stay first,
            ' or selectAdapt would still be Nothing when a later step uses it.
            selectAdapt = New System.Data.SqlClient.SqlDataAdapter(queryString, dbCon)
            selectAdapt.Fill(CAEN)

            'CPSA
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 2, "Export CPSA..."))
            If toateMat = True Then
                mesaj = ""
            Else
                mesaj = "WHERE C.codCPSA IN (-1 " & CStr(IIf(coduriCPSA.Equals(String.Empty), "", "," & coduriCPSA)).ToString & ")"
            End If
            queryString = "SELECT * FROM CPSA As C " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(CPSA)

            'Link_MaterialTehnologic_CPSA
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 3, "Export Link_MaterialTehnologic_CPSA..."))
            If toateMat = True Then
                mesaj = ""
            Else
                ' A link row is kept only when its CAEN code and its CPSA code are both among the
                ' chosen ones.
                mesaj = "where L.codCAEN in (-1 " & CStr(IIf(coduriCAEN.Equals(String.Empty), "", "," & coduriCAEN)).ToString & ") and L.codCPSA in (-1 " & CStr(IIf(coduriCPSA.Equals(String.Empty), "", "," & coduriCPSA)).ToString & ")"
            End If
            queryString = "SELECT * FROM Link_MaterialTehnologic_CPSA As L " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(Link_MaterialTehnologic_CPSA)

            'ListaResurse
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 4, "Export ListaResurse..."))
            If toateListe = True Then
                mesaj = ""
            Else
                ' The four Link_ListaResurse_* steps that follow use this same filter on
                ' codListaResurse, so the links exported match the lists exported.
                mesaj = "where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & ")"
            End If
            queryString = "SELECT L.* FROM ListaResurse as L " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(ListaResurse)

            'Link_ListaResurse_Material
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 5, "Export Link_ListaResurse_Material..."))
            If toateListe = True Then
                mesaj = ""
            Else
                mesaj = "where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & ")"
            End If
            queryString = "SELECT * FROM Link_ListaResurse_Material As L " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(Link_ListaResurse_Material)

            'Link_ListaResurse_Manopera
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 6, "Export Link_ListaResurse_Manopera..."))
            If toateListe = True Then
                mesaj = ""
            Else
                mesaj = "where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & ")"
            End If
            queryString = "SELECT * FROM Link_ListaResurse_Manopera As L " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(Link_ListaResurse_Manopera)


            'Link_ListaResurse_Utilaj
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 7, "Export Link_ListaResurse_Utilaj..."))
            If toateListe = True Then
                mesaj = ""
            Else
                mesaj = "where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & ")"
            End If

            queryString = "SELECT * FROM Link_ListaResurse_Utilaj As L " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(Link_ListaResurse_Utilaj)


            'Link_ListaResurse_Transport
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 8, "Export Link_ListaResurse_Transport..."))
            If toateListe = True Then
                mesaj = ""
            Else
                mesaj = "where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & ")"
            End If
            queryString = "SELECT * FROM Link_ListaResurse_Transport As L " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(Link_ListaResurse_Transport)


            'MaterialTehnologic
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 9, "Export MaterialTehnologic..."))
            If toateMat = True Then
                mesaj = ""
            Else
                ' The subqueries read the database tables, not the DataTables filled above. A
                ' material linked to a chosen CPSA code or to a chosen list is returned once, even
                ' if it is reached by both paths.
                mesaj = "WHERE M.codMaterial IN (SELECT codMaterial FROM Link_MaterialTehnologic_CPSA AS L WHERE L.codCPSA in (-1 " & CStr(IIf(coduriCPSA.Equals(String.Empty), "", "," & coduriCPSA)).ToString & ")) OR M.codMaterial IN (SELECT codMaterial FROM Link_ListaResurse_Material AS L where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & "))"
            End If
            queryString = "SELECT M.* FROM MaterialTehnologic As M " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(MaterialTehnologic)

            'COR
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 10, "Export COR..."))
            If toateMan = True Then
                mesaj = ""
            Else
                ' COR is filtered by coduriCOR, but the link table and Manopera below are filtered
                ' by coduriCOR2 only.
                mesaj = "where C.codCOR in (-1 " & CStr(IIf(coduriCOR.Equals(String.Empty), "", "," & coduriCOR)).ToString & ")"
            End If
            queryString = "SELECT * FROM COR As C " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(COR)

            'COR2
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 11, "Export COR2..."))
            If toateMan = True Then
                mesaj = ""
            Else
                mesaj = "where C.codCOR2 in (-1 " & CStr(IIf(coduriCOR2.Equals(String.Empty), "", "," & coduriCOR2)).ToString & ")"
            End If
            queryString = "SELECT * FROM COR2 As C " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(COR2)

            'Link_manopera_COR
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 12, "Export Link_Manopera_COR..."))
            If toateMan = True Then
                mesaj = ""
            Else
                mesaj = "where L.codCOR2 in (-1 " & CStr(IIf(coduriCOR2.Equals(String.Empty), "", "," & coduriCOR2)).ToString & ")"
            End If
            queryString = "SELECT * FROM Link_Manopera_COR As L " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(Link_manopera_COR)


            'Manopera
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 13, "Export Manopera..."))
            If toateMan = True Then
                mesaj = ""
            Else
                ' A labour item qualifies if it appears in a Link_Manopera_COR row of a chosen COR2
                ' code, or in a link row of a chosen list.
                mesaj = "where M.codManopera in (select C.codManopera from Link_Manopera_COR AS C where C.codCOR2 in (-1 " & CStr(IIf(coduriCOR2.Equals(String.Empty), "", "," & coduriCOR2)).ToString & ")) OR M.codManopera IN (SELECT codManopera FROM Link_ListaResurse_Manopera AS L where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & "))"
            End If
            queryString = "SELECT * FROM Manopera As M " & mesaj
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(Manopera)

            'Echipamente
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 14, "Export Echipamente..."))
            ' When toateEchip is False, all five equipment tables stay empty but are still added
            ' to the archive.
            If toateEchip = True Then
                queryString = "SELECT * FROM Echipamente"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(Echipamente)
            End If

            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 14, "Export Link_Echipamente_FisaTehnica..."))
            If toateEchip = True Then
                ' The subquery covers the whole Echipamente table in the database, so every link
                ' row that points to an existing equipment item is exported.
                queryString = "SELECT * FROM Link_Echipamente_FisaTehnica AS L WHERE L.codEchipament IN (SELECT codEchipament FROM Echipamente)"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(Link_Echipamente_FisaTehnica)
            End If

            'PretEchipament
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 15, "Export PretEchipament..."))
            If toateEchip = True Then
                queryString = "SELECT * FROM PretEchipament As P WHERE P.codEchipament IN (SELECT codEchipament FROM Echipamente)"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(PretEchipament)
            End If

            'Parteneri
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 16, "Export Parteneri..."))
            If toateEchip = True Then
                ' The partners exported are those referenced by any PretEchipament row in the
                ' database, not only by the rows filled above.
                queryString = "SELECT * FROM Parteneri As P WHERE P.codPartener IN (SELECT codPartener FROM PretEchipament)"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(Parteneri)
            End If

            'FisaTehnica
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 17, "Export FisaTehnica..."))
            If toateEchip = True Then
                ' Technical sheets are reached through the link table, so a sheet that no existing
                ' equipment item links to is left out.
                queryString = "SELECT * FROM FisaTehnica As F WHERE F.codFisaTehnica IN (SELECT L.codFisaTehnica FROM Link_Echipamente_FisaTehnica AS L WHERE L.codEchipament IN (SELECT codEchipament FROM Echipamente))"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(FisaTehnica)
            End If

            'Utilaj
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 18, "Export Utilaj..."))
            ' With toateUtil False, only utilaje linked to the chosen lists are exported; an empty
            ' list matches nothing.
            If toateUtil = True Then
                queryString = "SELECT * FROM Utilaj As U"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(Utilaj)
            Else
                ' Only the Utilaj columns are returned, and a utilaj linked to several chosen
                ' lists comes back once.
                queryString = "SELECT U.* FROM Utilaj As U WHERE U.codUtilaj IN (SELECT L.codUtilaj FROM Link_ListaResurse_Utilaj AS L where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & "))"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(Utilaj)
            End If

            'Transport
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 19, "Export Transport..."))
            ' Transport depends on toateTra1, while the ParcAuto group below depends on toateTra.
            If toateTra1 = True Then
                queryString = "SELECT * FROM Transport As U"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(Transport)
            Else
                ' As with Utilaj, only the Transport columns are returned and a transport appears
                ' once.
                queryString = "SELECT U.* FROM Transport As U WHERE U.codTransport IN (SELECT L.codTransport FROM Link_ListaResurse_Transport AS L where L.codListaResurse in (-1 " & CStr(IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe)).ToString & "))"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(Transport)
            End If

            'ParcAuto
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 20, "Export ParcAuto..."))
            ' PretAuto and TipAuto are then limited to rows that ParcAuto refers to through
            ' codAuto and codTipAuto.
            If toateTra = True Then
                queryString = "SELECT * FROM ParcAuto As A"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(ParcAuto)
            End If

            'PretAuto
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 21, "Export PretAuto..."))
            If toateTra = True Then
                queryString = "SELECT * FROM PretAuto As P WHERE P.codAuto IN (select codAuto from ParcAuto)"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(PretAuto)
            End If

            'TipAuto
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(21, 21, "Export TipAuto..."))
            If toateTra = True Then
                queryString = "SELECT * FROM TipAuto As P WHERE P.codTipAuto IN (select codTipAuto from ParcAuto)"
                selectAdapt.SelectCommand.CommandText = queryString
                selectAdapt.Fill(TipAuto)
            End If

            'Versiune
            queryString = "SELECT VersiuneStructura, DataPretRef, PrefixPretRef, '' AS IndexCC, 'export_resurse' AS Tip FROM Versiune"
            selectAdapt.SelectCommand.CommandText = queryString
            selectAdapt.Fill(Versiune)

            ' This is reached only if every query above completed without an exception.
            finalizat = True

        Catch ex As Exception
            ' The exception is handled here and not rethrown, so the constructor returns normally.
            ' The caller learns of the failure only through this progress report and the error
            ' dialog.
            bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(1, 1, "Intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' Finally runs on both the success and the failure path. Tables whose query never ran
            ' stay empty but are still added, so the DataSet always holds the same 24 tables in
            ' this order.
            Dim setDataSet As New DataSet("Resurse")

            setDataSet.Tables.Add(CAEN)
            setDataSet.Tables.Add(CPSA)
            setDataSet.Tables.Add(Link_MaterialTehnologic_CPSA)

            setDataSet.Tables.Add(ListaResurse)
            setDataSet.Tables.Add(MaterialTehnologic)
            setDataSet.Tables.Add(Link_ListaResurse_Material)
            setDataSet.Tables.Add(Link_ListaResurse_Manopera)
            setDataSet.Tables.Add(Link_ListaResurse_Utilaj)
            setDataSet.Tables.Add(Link_ListaResurse_Transport)

            setDataSet.Tables.Add(COR)
            setDataSet.Tables.Add(COR2)
            setDataSet.Tables.Add(Link_manopera_COR)
            setDataSet.Tables.Add(Manopera)

            setDataSet.Tables.Add(Echipamente)
            setDataSet.Tables.Add(Link_Echipamente_FisaTehnica)
            setDataSet.Tables.Add(PretEchipament)
            setDataSet.Tables.Add(Parteneri)
            setDataSet.Tables.Add(FisaTehnica)

            setDataSet.Tables.Add(Utilaj)
            setDataSet.Tables.Add(Transport)
            setDataSet.Tables.Add(ParcAuto)
            setDataSet.Tables.Add(PretAuto)
            setDataSet.Tables.Add(TipAuto)

            setDataSet.Tables.Add(Versiune)

            ' The archive is written even after a failure, holding whatever was filled before the
            ' exception; only the message below depends on finalizat.
            Arhivare.arhiveaza(cale, setDataSet, False, "", "bunelu")
            If finalizat Then
                MessageBox.Show("Operatiunea de export a RESURSELOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try

    End Sub

    'Pastreaza din lista doar codurile numerice, separate prin virgula
    Private Shared Function FiltreazaCoduri(ByVal coduri As String) As String
        ' Nothing is returned unchanged, without being split.
        If coduri Is Nothing Then Return coduri
        Dim valide As New List(Of String)
        ' Example: " 12, '7',abc,007" splits into four parts. "abc" is dropped, and the result is
        ' "12,7,7".
        For Each cod As String In coduri.Split(","c)
            Dim valoare As Long
            ' Trim removes spaces and single quotes from both ends. Long.TryParse rejects text,
            ' decimals and values outside the Long range. Re-emitting valoare.ToString normalises
            ' forms such as "007" or "+5" to "7" and "5".
            If Long.TryParse(cod.Trim(" "c, "'"c), valoare) Then valide.Add(valoare.ToString)
        Next
        ' An empty input, or one with no valid codes, gives "". The filters then turn this into
        ' "IN (-1 )", which selects only rows whose code is -1.
        Return String.Join(",", valide)
    End Function
End Class
