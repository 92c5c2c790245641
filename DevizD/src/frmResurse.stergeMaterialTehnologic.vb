' Deletes resources for the resources form: resources in annex lists, technological materials,
' offer equipment, offer materials, labour entries and partners. Most delete methods follow one
' pattern. They return early unless the tree's current node type matches. They then count the
' links that still reference the chosen codes and build a warning, which the user must confirm
' when intreb is True. Finally they delete in the database, remove the matching rows from the
' form's cached DataTables, and usually refresh the price grid. Code lists arrive as
' comma-separated strings and are spliced into both SQL IN clauses and DataTable.Select filters,
' so they must be valid in both syntaxes.
Option Compare Text
Imports GarneTo.Utilitare

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes every selected grid row from the annex list of the current tree node, calling the
    ''' stergeResursaDinListaResurse procedure once per row on that command's own connection, then
    ''' reloads the annex tables and the price grid once after the loop.
    ''' </summary>
    Private Sub stergeResursaListaAnexe()
        ' Only annex-list nodes for materials or equipment are handled; any other node makes this
        ' a no-op.
        If treeResurse.GetTipNod <> frmResurse.TipNodTree.ListaMateriale AndAlso treeResurse.GetTipNod <> frmResurse.TipNodTree.ListaUtilaje Then Exit Sub
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        ' The resource type is read once from the current row and applied to every selected row,
        ' so a mixed selection is treated as the current row's type for the local table cleanup.
        Dim tipResurse As Integer = CInt(dgvResurse.CurrentRow.Cells("Tip").Value)
        For Each row As DataGridViewRow In utilControale.randuriCuSelectie(dgvResurse)
            ' The resource code is taken by position from the second cell, not by column name, so
            ' reordering grid columns changes which code is deleted.
            Dim codResursa As Long = CType(row.Cells(1).Value, Long)
            Dim com As SqlClient.SqlCommand = utilDB.createSProcCommand("stergeResursaDinListaResurse")
            ' The list code parameter comes from the material or the equipment list field, chosen
            ' by the same node type checked at entry.
            If treeResurse.GetTipNod = frmResurse.TipNodTree.ListaMateriale Then
                com.Parameters.Add("@codListaResurse", SqlDbType.Int).Value = codListaResurseMaterialReal
            Else
                com.Parameters.Add("@codListaResurse", SqlDbType.Int).Value = codListaResurseUtilajReal
            End If
            com.Parameters.Add("@codResursa", SqlDbType.BigInt).Value = codResursa
            Try
                com.Connection.Open()
                com.ExecuteNonQuery()
                ' Type 1 rows are cached in the materials annex table and type 3 rows in the
                ' equipment table; any other type is deleted in the database but leaves the cached
                ' tables as they are.
                Select Case tipResurse
                    Case 1
                        ' Select(...)(0) assumes the cached table holds the code; if it does not,
                        ' the index throws, the empty Catch absorbs it, and the loop moves on
                        ' after the database delete has already run.
                        _tblMaterialeListeAnexe.Rows.Remove(_tblMaterialeListeAnexe.Select("codMaterial=" & codResursa)(0))
                    Case 3
                        _tblUtilajeListeAnexe.Rows.Remove(_tblUtilajeListeAnexe.Select("codUtilaj=" & codResursa)(0))
                End Select
            Catch ex As Exception
            Finally
                ' Finally closes the per-row connection whether the procedure or the cache removal
                ' failed.
                com.Connection.Close()
            End Try

        Next
        ' Reloading once after the loop, rather than per row, means the grids reflect all removals
        ' at once, including rows whose cache removal failed inside the loop.
        filltblResurseListeAnexe()
        fillgridPreturi()
    End Sub

    ''' <summary>
    ''' Deletes the technological materials whose codes are listed in coduriMaterial, after
    ''' optionally warning how many distinct variants, annex lists, composite norms and price bases
    ''' still reference them.
    ''' </summary>
    Private Sub stergeMaterialTehnologic(ByVal coduriMaterial As String, ByVal intreb As Boolean)
        ' Three material node kinds are accepted; the current-row check below only guards against
        ' an empty grid, since the codes come from the parameter.
        If treeResurse.GetTipNod <> frmResurse.TipNodTree.Materiale AndAlso treeResurse.GetTipNod <> frmResurse.TipNodTree.MaterialeCAEN AndAlso _
            treeResurse.GetTipNod <> frmResurse.TipNodTree.MaterialeCPSA Then Exit Sub
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        Try
            Dim sqltxt As String

            ' The inner GROUP BY collapses link rows to one per variant, so the outer COUNT gives
            ' distinct variants; two selected materials in the same variant count as 1.
            sqltxt = "SELECT COUNT (*) FROM (SELECT codVarianta " & _
                    "FROM Link_Variante_Material " & _
                    "WHERE codMaterial IN (" & coduriMaterial & ") GROUP BY codVarianta) AS xxx"

            Dim nVariante As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT (*) FROM (SELECT codListaResurse " & _
                    "FROM Link_ListaResurse_Material " & _
                    "WHERE codMaterial IN (" & coduriMaterial & ") GROUP BY codListaResurse) AS xxx"
            Dim nListe As Integer = utilDB.executeScalar(sqltxt)


            sqltxt = "SELECT COUNT (*) FROM (SELECT codNormaCompusa " & _
                    "FROM Link_NormaCompusa_Material " & _
                    "WHERE codMaterial IN (" & coduriMaterial & ") GROUP BY codNormaCompusa) AS xxx"
            Dim nNorme As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT (*) FROM (SELECT codBazaPret " & _
                    "FROM Link_BazaPret_Material " & _
                    "WHERE codMaterial IN (" & coduriMaterial & ") GROUP BY codBazaPret) AS xxx"

            Dim nBaze As Integer = utilDB.executeScalar(sqltxt)
            Dim Texxt As String = ""
            If nVariante > 0 OrElse nListe > 0 OrElse nNorme > 0 OrElse nBaze > 0 Then
                ' Each fragment ends with a comma and no space, so nVariante=2, nListe=0,
                ' nNorme=1, nBaze=0 gives "...in 2 variante,intr-o norma compusa," before the next
                ' line trims the last comma.
                Texxt = Texxt & "Materialele alese apar " & _
                            IIf(nVariante = 1, "intr-o varianta,", IIf(nVariante = 0, "", "in " & nVariante & " variante,")) & _
                            IIf(nListe = 1, "intr-o lista anexa,", IIf(nListe = 0, "", "in " & nListe & " liste anexe,")) & _
                            IIf(nNorme = 1, "intr-o norma compusa,", IIf(nNorme = 0, "", "in " & nNorme & " norme compuse,")) & _
                            IIf(nBaze = 1, "intr-o baza de pret,", IIf(nBaze = 0, "", "in " & nBaze & " baze de pret,"))
                ' Replaces the trailing comma with a period; this runs only when at least one
                ' count is positive, so the string always has a character to trim here.
                Texxt = Texxt.Substring(0, Texxt.Length - 1) & "." & vbNewLine
            End If

            ' With intreb False the delete proceeds without any prompt.
            If intreb Then
                Texxt = Texxt & "Sunteti sigur ca doriti sa stergeti aceste materiale?"
                If MessageBox.Show(Texxt, "Stergere material", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If

            Using connection As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                connection.Open()
                ' Both deletes share this transaction, so either both tables lose the rows or, on
                ' a failure before Commit, neither does.
                Dim Transaction As SqlClient.SqlTransaction = connection.BeginTransaction
                Try
                    ' MaterialeReferinta rows go first, before the MaterialTehnologic rows with
                    ' the same codMaterial.
                    sqltxt = "DELETE FROM MaterialeReferinta WHERE codMaterial IN (" & coduriMaterial & ")"
                    utilDB.executeNonQuery(sqltxt, connection, Transaction)
                    sqltxt = "DELETE FROM MaterialTehnologic WHERE codMaterial IN (" & coduriMaterial & ")"
                    utilDB.executeNonQuery(sqltxt, connection, Transaction)
                    Transaction.Commit()
                    Dim row As DataRow
                    ' Removing the cached price and material rows locally keeps the CAEN tables in
                    ' step with the database without reloading them.
                    For Each row In _tblPreturiMaterialeCAEN.Select("codMaterial IN (" & coduriMaterial & ")")
                        _tblPreturiMaterialeCAEN.Rows.Remove(row)
                    Next row
                    For Each row In _tblMaterialeCAEN.Select("codMaterial IN (" & coduriMaterial & ")")
                        _tblMaterialeCAEN.Rows.Remove(row)
                    Next row
                    ' The refresh runs after Commit, so an exception from it keeps both
                    ' deletes and reaches the outer message box.
                    fillgridPreturi()
                Catch ex As Exception
                    ' After Commit or Rollback, SqlTransaction.Connection is Nothing, so this
                    ' rolls back only a transaction that is still pending; failures after Commit
                    ' skip it.
                    If Transaction.Connection IsNot Nothing Then Transaction.Rollback()
                    ' Rethrowing hands the error to the outer handler, which reports it with a
                    ' message box.
                    Throw ex
                End Try
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the listed codes from one annex list in both the material and the equipment link
    ''' tables. It runs as two separate statements with no transaction or prompt, and a code present
    ''' in either table is removed from that table.
    ''' </summary>
    Private Sub stergeResursaDinLista(ByVal codLista As Long, ByVal coduriResurse As String)
        Dim sqltxt As String
        sqltxt = "DELETE FROM Link_ListaResurse_Material" & vbNewLine & _
                "WHERE     (codListaResurse = " & codLista & ") AND (codMaterial IN (" & coduriResurse & "))"
        utilDB.executeNonQuery(sqltxt)

        sqltxt = "DELETE FROM Link_ListaResurse_Utilaj" & vbNewLine & _
                "WHERE     (codListaResurse = " & codLista & ") AND (codUtilaj IN (" & coduriResurse & "))"
        utilDB.executeNonQuery(sqltxt)
    End Sub

    ''' <summary>
    ''' Asks for confirmation first, then deletes the partner behind the selected offers node and
    ''' calls mysetup.
    ''' </summary>
    Private Sub stergePartener()
        If MessageBox.Show("Sigur stergeti partenerul selectat impreuna cu toate ofertele acestuia? Stergerea este definitiva.", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Dim codPartener As Long
        ' Only the material and equipment partner-offer nodes map to a partner code; any other
        ' node throws after the user has already confirmed.
        Select Case CType(treeResurse.GetTipNod, frmResurse.TipNodTree)
            Case TipNodTree.MatOfertaParteneri
                codPartener = codPartenerOfertaRealNou
            Case TipNodTree.UtOfertaParteneri
                codPartener = codPartenerUtOfertaReal
            Case Else
                Throw New Exception("Tip nepermis: " & CType(treeResurse.GetTipNod, frmResurse.TipNodTree).ToString)
        End Select

        Dim sqlTxt As String = "DELETE FROM Parteneri WHERE codPartener = " & codPartener
        utilDB.executeNonQuery(sqlTxt)
        mysetup()
    End Sub

    ''' <summary>
    ''' Deletes offer equipment by code after an optional warning, following the technological
    ''' material flow but with a single delete and one cached table.
    ''' </summary>
    Private Sub stergeUtilajOferta(ByVal coduriUtilajOferta As String, ByVal intreb As Boolean)
        If treeResurse.GetTipNod <> frmResurse.TipNodTree.UtOferta AndAlso treeResurse.GetTipNod <> frmResurse.TipNodTree.UtOfertaJudet AndAlso _
            treeResurse.GetTipNod <> frmResurse.TipNodTree.UtOfertaParteneri Then Exit Sub
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        Try
            Dim sqltxt As String
            ' _________________________ utilaj oferta
            sqltxt = "SELECT COUNT(*) FROM Link_Variante_Utilaj WHERE codUtilaj IN (" & coduriUtilajOferta & ")"
            Dim nVariante As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT(*) FROM Link_ListaResurse_Utilaj WHERE codUtilaj IN (" & coduriUtilajOferta & ")"
            Dim nListe As Integer = utilDB.executeScalar(sqltxt)


            sqltxt = "SELECT COUNT(*) FROM Link_NormaCompusa_Utilaj WHERE codUtilaj IN (" & coduriUtilajOferta & ")"
            Dim nNorme As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT(*) FROM Link_BazaPret_Utilaj WHERE codUtilaj IN (" & coduriUtilajOferta & ")"
            Dim nBaze As Integer = utilDB.executeScalar(sqltxt)
            Dim Texxt As String = ""
            If nVariante > 0 OrElse nListe > 0 OrElse nNorme > 0 OrElse nBaze > 0 Then
                Texxt = Texxt & "Utilajele alese apar " & _
                            IIf(nVariante = 1, "intr-o varianta,", IIf(nVariante = 0, "", "in " & nVariante & " variante,")) & _
                            IIf(nListe = 1, "intr-o lista anexe,", IIf(nListe = 0, "", "in " & nListe & " liste anexe,")) & _
                            IIf(nNorme = 1, "intr-o norma compusa,", IIf(nNorme = 0, "", "in " & nNorme & " norme compuse,")) & _
                            IIf(nBaze = 1, "intr-o baza de pret,", IIf(nBaze = 0, "", "in " & nBaze & " baze de pret,"))
                Texxt = Texxt.Substring(0, Texxt.Length - 1) & "." & vbNewLine
            End If

            If intreb Then
                If MessageBox.Show(Texxt & "Sunteti sigur ca doriti sa stergeti aceste utilaje oferta?", "Stergere utilaj oferta", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If

            Using connection As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                connection.Open()
                Dim Transaction As SqlClient.SqlTransaction = connection.BeginTransaction
                Try
                    ' The code list that the link counts matched against codUtilaj is matched here
                    ' against codUtilajOferta.
                    sqltxt = "DELETE FROM UtilajOferta WHERE codUtilajOferta IN (" & coduriUtilajOferta & ")"
                    utilDB.executeNonQuery(sqltxt, connection, Transaction)
                    Transaction.Commit()

                    Dim row As DataRow
                    ' Only the county offer table is trimmed locally before the price grid
                    ' refresh.
                    For Each row In _tblUtOfertaJudet.Select("codUtilajOferta IN (" & coduriUtilajOferta & ")")
                        _tblUtOfertaJudet.Rows.Remove(row)
                    Next row
                    fillgridPreturi()
                Catch ex As Exception
                    ' Same rule as the material path: rollback is attempted only while the
                    ' transaction is still open.
                    If Transaction.Connection IsNot Nothing Then Transaction.Rollback()
                    Throw ex
                End Try
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes offer materials by code after an optional warning; unlike the other deletes it has
    ''' no current-row check, so it runs whenever one of the four offer node kinds is selected.
    ''' </summary>
    Private Sub stergeMaterialOferta(ByVal coduriMaterialOferta As String, ByVal intreb As Boolean)
        If treeResurse.GetTipNod <> frmResurse.TipNodTree.MatOferta AndAlso treeResurse.GetTipNod <> frmResurse.TipNodTree.MatOfertaCAEN AndAlso _
            treeResurse.GetTipNod <> frmResurse.TipNodTree.MatOfertaCPSA AndAlso treeResurse.GetTipNod <> frmResurse.TipNodTree.MatOfertaParteneri _
            Then Exit Sub


        Try
            Dim sqltxt As String
            ' _________________________ material din oferta
            sqltxt = "SELECT COUNT(*) FROM Link_Variante_Material WHERE codMaterial IN (" & coduriMaterialOferta & ")"
            Dim nVariante As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT(*) FROM Link_ListaResurse_Material WHERE codMaterial IN (" & coduriMaterialOferta & ")"
            Dim nListe As Integer = utilDB.executeScalar(sqltxt)


            sqltxt = "SELECT COUNT(*) FROM Link_NormaCompusa_Material WHERE codMaterial IN (" & coduriMaterialOferta & ")"
            Dim nNorme As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT(*) FROM Link_BazaPret_Material WHERE codMaterial IN (" & coduriMaterialOferta & ")"
            Dim nBaze As Integer = utilDB.executeScalar(sqltxt)
            Dim Texxt As String = ""
            If nVariante > 0 OrElse nListe > 0 OrElse nNorme > 0 OrElse nBaze > 0 Then
                Texxt = Texxt & "Materialele alese apar " & _
                            IIf(nVariante = 1, "intr-o varianta,", IIf(nVariante = 0, "", "in " & nVariante & " variante,")) & _
                            IIf(nListe = 1, "intr-o lista anexe,", IIf(nListe = 0, "", "in " & nListe & " liste anexe,")) & _
                            IIf(nNorme = 1, "intr-o norma compusa,", IIf(nNorme = 0, "", "in " & nNorme & " norme compuse,")) & _
                            IIf(nBaze = 1, "intr-o baza de pret,", IIf(nBaze = 0, "", "in " & nBaze & " baze de pret,"))
                Texxt = Texxt.Substring(0, Texxt.Length - 1) & "." & vbNewLine
            End If

            If intreb Then
                If MessageBox.Show(Texxt & "Sunteti sigur ca doriti sa stergeti aceste materiale?", "Stergere material oferta", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If

            Using connection As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                connection.Open()
                Dim Transaction As SqlClient.SqlTransaction = connection.BeginTransaction
                Try
                    sqltxt = "DELETE FROM MaterialOferta WHERE codMaterialOferta IN (" & coduriMaterialOferta & ")"
                    utilDB.executeNonQuery(sqltxt, connection, Transaction)
                    Transaction.Commit()

                    Dim row As DataRow
                    ' Only the CAEN offer table is trimmed locally before fillgridPreturi runs.
                    For Each row In _tblMatOfertaCAEN.Select("codMaterialOferta IN (" & coduriMaterialOferta & ")")
                        _tblMatOfertaCAEN.Rows.Remove(row)
                    Next row
                    fillgridPreturi()
                Catch ex As Exception
                    If Transaction.Connection IsNot Nothing Then Transaction.Rollback()
                    Throw ex
                End Try
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' Deletes labour entries by code in a single statement without a transaction, then trims the
    ''' cached COR price and labour tables; no price grid refresh follows.
    ''' </summary>
    Private Sub stergeManopera_COR(ByVal coduriManopera As String, ByVal intreb As Boolean)
        If treeResurse.GetTipNod <> frmResurse.TipNodTree.Manopera AndAlso _
            treeResurse.GetTipNod <> frmResurse.TipNodTree.ManoperaCOR AndAlso treeResurse.GetTipNod <> frmResurse.TipNodTree.ManoperaCOR2 Then Exit Sub
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        Try
            Dim sqltxt As String
            sqltxt = "SELECT COUNT(*) " & vbNewLine & _
                    "FROM Link_Variante_Manopera  " & vbNewLine & _
                    "WHERE codManopera IN (" & coduriManopera & ")"
            Dim nVariante As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT(*) " & vbNewLine & _
                     "FROM Link_BazaPret_Manopera " & vbNewLine & _
                     "WHERE codManopera IN (" & coduriManopera & ")"
            Dim nBaze As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT(*)  " & vbNewLine & _
                    "FROM Link_NormaCompusa_Manopera  " & vbNewLine & _
                    "WHERE codManopera IN (" & coduriManopera & ")"
            Dim nNorme As Integer = utilDB.executeScalar(sqltxt)

            sqltxt = "SELECT COUNT(*) " & vbNewLine & _
                     "FROM  Link_ListaResurse_Manopera " & vbNewLine & _
                     "WHERE codManopera IN (" & coduriManopera & ")"
            Dim nListe As Integer = utilDB.executeScalar(sqltxt)
            Dim Texxt As String = ""
            If nVariante > 0 OrElse nBaze > 0 OrElse nNorme > 0 OrElse nListe > 0 Then
                Texxt = "Manoperele alese apar "
                ' Here the singular fragments start with a space, and the last fragment ends with
                ' a period instead of a comma.
                Texxt &= IIf(nVariante > 0, IIf(nVariante = 1, " intr-o varianta,", "in " & nVariante & " variante,"), "")
                Texxt &= IIf(nBaze > 0, IIf(nBaze = 1, " intr-o baza de pret,", "in " & nBaze & " baze de pret,"), "")
                Texxt &= IIf(nNorme > 0, IIf(nNorme = 1, " intr-o norma compusa,", "in " & nNorme & " norme compuse,"), "")
                Texxt &= IIf(nListe > 0, IIf(nListe = 1, " intr-o lista anexe.", "in " & nListe & " liste anexe."), "")
                ' The last character, comma or period, is replaced by a period; with only nListe=1
                ' the text "...intr-o lista anexe." keeps a single final period.
                Texxt = Texxt.Substring(0, Texxt.Length - 1) & "." & vbNewLine
            End If
            ' The question is appended even when every count is zero, so the prompt always asks
            ' for confirmation, but it is shown only when intreb is True.
            Texxt &= "Sunteti sigur ca doriti sa stergeti manoperele alese?"
            If intreb Then
                If MessageBox.Show(Texxt, "Stergere manopera", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
            sqltxt = "DELETE FROM Manopera WHERE codManopera IN (" & coduriManopera & ")"
            utilDB.executeNonQuery(sqltxt)


            Dim row As DataRow
            ' Price rows are removed before the labour rows, both matched by the same codManopera
            ' list.
            For Each row In _tblPreturiManoperaCOR.Select("codManopera IN (" & coduriManopera & ")")
                _tblPreturiManoperaCOR.Rows.Remove(row)
            Next row
            For Each row In _tblManoperaCOR.Select("codManopera IN (" & coduriManopera & ")")
                _tblManoperaCOR.Rows.Remove(row)
            Next row


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
