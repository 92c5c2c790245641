' Builds and removes a three-level tree inside the flat CautareResurse table of _dsSursaAdaugare,
' which feeds the dtgvRezultatAdaugare grid: article rows, the resource lists linked to each
' article, and the resources inside each list. A row's parent is encoded in its Pozitie string,
' whose prefix is the parent's Pozitie, and its level in which of codListaResurse and
' codResursaDinLista are zero. fillListeResurseArticol adds or removes list rows under an article,
' and calls fillResurseDinListeResurseArticol for each list it collapses. getLinieLista and
' getLinieArticol walk back up by cutting Pozitie to two segments or one.
' formatareGridRezultatCautare sets which result-grid columns show for the checked search type,
' and Option Compare Text makes this file's VB string comparisons ignore case.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Tracking
Imports PMClase

Partial Public Class frmAddArtNew
    Inherits Form

#Region "Campuri"




#End Region



#Region "Prelucrari: Umplere DataGrid"

    ''' <summary>
    ''' Ignores both arguments and returns an empty string for any table and unit.
    ''' </summary>
    Private Function getFiltruUm(ByVal Tabela As String, ByVal UM As String) As String
        Return ""
    End Function


    ''' <summary>
    ''' Expands the resource lists of an article row from the database, or collapses them when they
    ''' are already loaded and DeleteIfFilled is set.
    ''' </summary>
    Private Function fillListeResurseArticol(ByVal linieArticol As dsDeviz.CautareResurseRow, ByVal DeleteIfFilled As Boolean) As Integer
        ' Only article rows carry resource lists. Any other row returns 0 and changes nothing.
        If linieArticol.TipResursa <> enum_TipResursaSelectat.Articol Then
            Return 0
        End If

        ' Set only by the load path. It stays 0 when the lists are collapsed, or when they are
        ' already loaded and DeleteIfFilled is False.
        Dim NumarLiniiCautare As Integer = 0
        ' The list query numbers its rows by Pozitie and then by the columns named in the grid's
        ' Tag, with Simbol renamed to codEx, in the same way as the resource queries.
        Dim sqlComm As String
        ' If a list row with the same codResursa already exists under this article's Pozitie
        ' prefix, the lists are loaded. In that case nothing is queried, and when DeleteIfFilled
        ' is set the lists are collapsed instead.
        If _dsSursaAdaugare.CautareResurse.Select("Pozitie LIKE '" & linieArticol.Pozitie & "%' AND " & _
                                                  "codListaResurse<>0 AND " & _
                                                  "codResursaDinLista=0 AND " & _
                                                  "codResursa=" & linieArticol("codResursa").ToString).Length = 0 Then
            ' Built with empty command text, and the real query is assigned once sqlComm is
            ' assembled. Fill opens and closes the connection itself, so no explicit Open is
            ' needed.
            Dim sqlListaResursa As New Data.SqlClient.SqlDataAdapter("", utilDB.dataBaseConnectionString)

            ' Each child row's Pozitie is the parent's Pozitie followed by row_number() +
            ' _NrMaximLiniiTabel*10, and the multiplication binds first. With _NrMaximLiniiTabel =
            ' 1000, article "10003" gets lists "1000310001", "1000310002" and so on. Every level
            ' therefore adds a segment as wide as (_NrMaximLiniiTabel*10).ToString. The width
            ' stays fixed only while the row number stays below 9*_NrMaximLiniiTabel. The prefix
            ' LIKE filters and the Substring cuts in getLinieArticol and getLinieLista depend on
            ' that width.
            sqlComm = "	SELECT @Pozitie+ " & _
                                "CAST(row_number() over(order by Pozitie, " & dtgvRezultatAdaugare.Tag.ToString.Trim.Replace("Simbol", "codEx") & ")+" & _NrMaximLiniiTabel & "*10 AS Varchar)  AS Pozitie, " & vbCrLf & _
                            "       ListaResurse.codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " & vbCrLf & _
                            "       " & linieArticol.PozitieAdaugare & " AS PozitieAdaugare, " & _
                                   "Link_Variante_ListaResurse.codVarianta AS codResursa, 0 AS TipResursa, " & vbCrLf & _
                            "       '     >'+ListaResurse.codEx AS Simbol, '    '+Link_Variante_ListaResurse.DenumireLista AS Denumire, " & vbCrLf & _
                            "       ListaResurse.Tip AS TipListaResurse, Link_Variante_ListaResurse.Cantitate, " & vbCrLf & _
                            "		Link_Variante_ListaResurse.FiltruResurse, Link_Variante_ListaResurse.FiltruUM, ListaResurse.UM" & vbCrLf & _
                            "	FROM Link_Variante_ListaResurse INNER JOIN" & vbCrLf & _
                                "		ListaResurse ON Link_Variante_ListaResurse.codListaResurse = ListaResurse.codListaResurse" & vbCrLf & _
                            "	WHERE Link_Variante_ListaResurse.codVarianta = " & linieArticol.codResursa


            ' The query writes codResursaDinLista 0, TipResursa 0 and the article's codVarianta as
            ' codResursa, which are the values the existence check above looks for, so a second
            ' call on the same article sees these rows as loaded. The article's PozitieAdaugare is
            ' written into the command as a literal and copied onto every list row.
            sqlListaResursa.SelectCommand.CommandText = sqlComm
            ' The article's Pozitie goes in as a parameter and is concatenated in SQL in front of
            ' each row number, so the prefix text is not part of the command string.
            sqlListaResursa.SelectCommand.Parameters.AddWithValue("@Pozitie", linieArticol.Pozitie)

            ' Fill returns the number of rows added, which becomes the result. The collapse path
            ' always returns 0.
            NumarLiniiCautare = sqlListaResursa.Fill(_dsSursaAdaugare.CautareResurse)

        ElseIf DeleteIfFilled Then
            ' Uses the same filter as the existence check, so it collects every loaded list row of
            ' this article. The loop then removes either the list row or only its resources.
            Dim rowsResurseDinLista() As DataRow = _dsSursaAdaugare.CautareResurse.Select("Pozitie LIKE '" & linieArticol.Pozitie & "%' AND " & _
                                                                                          "codListaResurse<>0 AND " & _
                                                                                          "codResursaDinLista=0 AND " & _
                                                                                          "codResursa=" & linieArticol.codResursa)
            Dim linieResursa As dsDeviz.CautareResurseRow
            Dim indexResursa As Integer
            Dim DeleteRowCauseHasNoChilds As Boolean

            ' Select returned an array, so deleting rows inside the loop does not shift the
            ' entries still to be visited.
            For indexResursa = 0 To rowsResurseDinLista.Length - 1
                linieResursa = rowsResurseDinLista(indexResursa)

                ' Reset for each list row, so a list with no loaded resources is deleted at once.
                DeleteRowCauseHasNoChilds = True
                ' Any match counts as True. This filter does not have the Cantitate IS NULL
                ' condition that the nested call uses.
                If _dsSursaAdaugare.CautareResurse.Select("Pozitie LIKE '" & linieArticol.Pozitie & "%' AND " & _
                                                          "codListaResurse=" & linieResursa.codListaResurse.ToString & " AND " & _
                                                          "codResursaDinLista<>0 AND " & _
                                                          "codResursa=" & linieResursa.codResursa.ToString).Length Then

                    ' The nested call deletes this list's loaded resources and returns how many it
                    ' removed. The list row itself is deleted only when that call returns 0, so a
                    ' list whose resources were just removed stays in the table.
                    DeleteRowCauseHasNoChilds = (fillResurseDinListeResurseArticol(linieResursa, DeleteIfFilled) = 0)
                End If

                ' Example: an article is expanded with one list whose 3 resources were loaded with
                ' Cantitate left null. The first collapse deletes the 3 resources, the nested call
                ' returns 3, and the list row stays. A second collapse finds no live resources
                ' under that list, the flag stays True, and the list row is deleted.
                If DeleteRowCauseHasNoChilds Then
                    ' DataTable.Select skips deleted rows by default, so a deleted list row no
                    ' longer counts as loaded when the article is expanded again.
                    linieResursa.Delete()
                End If
            Next
        End If

        ' Number of list rows Fill added, or 0 on every other path.
        Return NumarLiniiCautare
    End Function

    ''' <summary>
    ''' Loads the resources of one list row, or deletes them when already loaded and DeleteIfFilled
    ''' is set. Returns the number of rows deleted, never the number loaded.
    ''' </summary>
    Private Function fillResurseDinListeResurseArticol(ByVal linieListaResurse As dsDeviz.CautareResurseRow, ByVal DeleteIfFilled As Boolean) As Long
        ' Verific daca resursele din lista resurse sunt deja adaugate sau nu

        Dim selCriteria As String = " Cantitate IS NULL AND " & vbCrLf & _
                                    " Pozitie LIKE '" & linieListaResurse.Pozitie & "%'" & vbCrLf & _
                                    " AND codListaResurse=" & linieListaResurse.codListaResurse.ToString & vbCrLf & _
                                    " AND codResursaDinLista<>0" & vbCrLf & _
                                    " AND codResursa=" & linieListaResurse.codResursa.ToString

        ' Only the delete branch adds to this. The load branch leaves it at 0, which
        ' fillListeResurseArticol reads as nothing removed.
        Dim NumarLiniiCautare As Long = 0

        ' Held for the whole load or delete. The Finally clears it even when a query throws.
        _SuspendPrePaintBuffer = True

        Try

            ' No live resource row of this list with a null Cantitate means the list is collapsed,
            ' so its resources are queried. The resource queries below select no Cantitate column.
            If _dsSursaAdaugare.CautareResurse.Select(selCriteria).Length = 0 Then
                ' Empty command text for now. sqlComm is assigned once the case below picks the
                ' query.
                Dim sqlResurseListaResurse As New Data.SqlClient.SqlDataAdapter("", utilDB.dataBaseConnectionString)
                Dim tipResursa As String
                ' Builds a SQL expression that pads the source Pozitie to four digits and appends
                ' a dot. For Pozitie 7, CAST gives "10007", SUBSTRING from character 2 gives
                ' "0007", and the result is "0007.". The padding holds for Pozitie from 0 to 9999.
                Dim continutColoanaPozitie As String = "SUBSTRING(CAST(" & 10000 & "+Pozitie AS VARCHAR)," & 2 & _
                                                                   ", " & 10 & ")+'.'"

                ' Assigned only by the case that matches TipListaResurse.
                Dim sqlComm As String
                ' A list row without TipListaResurse loads nothing and returns 0.
                If Not linieListaResurse.IsTipListaResurseNull Then
                    ' Not changed again in this method. Whatever it holds is put in front of the
                    ' Simbol expression of every query below.
                    tipResursa = ""

                    ' The list type picks the link table and the resource table to join, and the
                    ' same value is written as TipResursaDinLista on every loaded row. All five
                    ' queries copy the parent list's codResursa, TipResursa, PozitieAdaugare and
                    ' codListaResurse onto the children, which is what lets the filters above find
                    ' them.
                    Select Case linieListaResurse.TipListaResurse
                        ' Articles in a list come from Variante. Denumire becomes two lines split
                        ' by CHAR(13): the padded source Pozitie with the name, then the unit and
                        ' ValoareEstimata rounded to NumarZecimalePretUnitar decimals.
                        Case enum_TipResursaSelectat.Articol
                            ' The grid's Tag holds the sort columns, with Simbol renamed to codEx
                            ' for the source tables. Children are numbered in that order.
                            sqlComm = "	SELECT @Pozitie+ " & _
                                                "CAST(row_number() over(order by Pozitie, " & dtgvRezultatAdaugare.Tag.ToString.Trim.Replace("Simbol", "codEx") & ")+" & _NrMaximLiniiTabel & "*10 AS Varchar) AS Pozitie, " & vbCrLf & _
                                            "       " & linieListaResurse.PozitieAdaugare & " AS PozitieAdaugare, " & vbCrLf & _
                                            "       " & linieListaResurse.codResursa & " AS codResursa, " & vbCrLf & _
                                            "       " & linieListaResurse.TipResursa & " AS TipResursa, " & vbCrLf & _
                                            "       Link_ListaResurse_Variante.codListaResurse, " & vbCrLf & _
                                            "		Link_ListaResurse_Variante.codVarianta AS codResursaDinLista, " & vbCrLf & _
                                            "       " & enum_TipResursaSelectat.Articol & " AS TipResursaDinLista, " & vbCrLf & _
                                            "       " & tipResursa & "+'    '+'    '+'>>'+Variante.Simbol AS Simbol, " & vbCrLf & _
                                            "		" & continutColoanaPozitie & "+'    '+'    '+Variante.Denumire  + CHAR(13) +  " & _
                                                                               "'                                  [' + Variante.UM + '] [' + " & _
                                                                               "CAST(ROUND(Variante.ValoareEstimata, " & SetariFormatare.NumarZecimalePretUnitar & ") AS VARCHAR) + " & _
                                                                               "' lei / ' + Variante.UM + ']' AS Denumire, " & vbCrLf & _
                                            "		Variante.UM, " & vbCrLf & _
                                            "       @UM_Lista AS UM_Lista" & vbCrLf & _
                                            "	FROM Link_ListaResurse_Variante" & vbCrLf & _
                                            "		INNER JOIN Variante" & vbCrLf & _
                                            "		     ON Link_ListaResurse_Variante.codVarianta = Variante.codVarianta" & vbCrLf & _
                                            "	WHERE Link_ListaResurse_Variante.codListaResurse = " & linieListaResurse.codListaResurse

                        ' Material names get a second line with the weight in kg, rounded to
                        ' NumarZecimaleCantitate, and the price with its currency. Because of the
                        ' INNER JOINs, a material with no matching price row through
                        ' IndexReferinta and Versiune is not loaded, and one with several matches
                        ' appears once per match.
                        Case enum_TipResursaSelectat.Material
                            sqlComm = "	SELECT @Pozitie+ " & _
                                                "CAST(row_number() over(order by Pozitie, " & dtgvRezultatAdaugare.Tag.ToString.Trim.Replace("Simbol", "codEx") & ")+" & _NrMaximLiniiTabel & "*10 AS Varchar) AS Pozitie, " & vbCrLf & _
                                            "       " & linieListaResurse.PozitieAdaugare & " AS PozitieAdaugare, " & vbCrLf & _
                                            "       " & linieListaResurse.codResursa & " AS codResursa, " & vbCrLf & _
                                            "       " & linieListaResurse.TipResursa & " AS TipResursa, " & vbCrLf & _
                                            "       Link_ListaResurse_Material.codListaResurse, " & vbCrLf & _
                                            "		Link_ListaResurse_Material.codMaterial AS codResursaDinLista, " & vbCrLf & _
                                            "       " & enum_TipResursaSelectat.Material & " AS TipResursaDinLista, " & vbCrLf & _
                                            "       " & tipResursa & "+'    '+'    '+'>>'+MaterialTehnologic.codEx AS Simbol, " & vbCrLf & _
                                            "		" & continutColoanaPozitie & "+'    '+'    '+MaterialTehnologic.Denumire  + CHAR(13) +  " & _
                                                                               "'                                  [' + CAST(ROUND(MaterialTehnologic.Greutate, " & SetariFormatare.NumarZecimaleCantitate & ") AS VARCHAR) + " & _
                                                                               "' kg / ' + MaterialTehnologic.UM + '] [' + " & _
                                                                               "CAST(ROUND(PretMaterialTehnologic.Pret, " & SetariFormatare.NumarZecimalePretUnitar & ") AS VARCHAR) + " & _
                                                                               "' ' + PretMaterialTehnologic.Moneda + ' / ' + MaterialTehnologic.UM + ']' AS Denumire, " & vbCrLf & _
                                            "		MaterialTehnologic.UM, " & vbCrLf & _
                                            "       @UM_Lista AS UM_Lista" & vbCrLf & _
                                            "	FROM Link_ListaResurse_Material" & vbCrLf & _
                                            "		INNER JOIN MaterialTehnologic" & vbCrLf & _
                                            "		     ON Link_ListaResurse_Material.codMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
                                            "       INNER JOIN PretMaterialTehnologic  " & vbCrLf & _
                                            "            ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial " & vbCrLf & _
                                            "       INNER JOIN IndexReferinta  " & vbCrLf & _
                                            "            ON PretMaterialTehnologic.IndexPretReferinta = IndexReferinta.IndexPretReferinta " & vbCrLf & _
                                            "       INNER JOIN Versiune  " & vbCrLf & _
                                            "            ON IndexReferinta.IndexPretReferinta = Versiune.PrefixPretRef   " & vbCrLf & _
                                            "	WHERE Link_ListaResurse_Material.codListaResurse = " & linieListaResurse.codListaResurse


                        ' Equipment rows join only the Utilaj table, and Denumire is the padded
                        ' Pozitie and name on one line, with no unit or price line.
                        Case enum_TipResursaSelectat.Utilaj
                            sqlComm = "	SELECT @Pozitie+ " & _
                                                "CAST(row_number() over(order by Pozitie, " & dtgvRezultatAdaugare.Tag.ToString.Trim.Replace("Simbol", "codEx") & ")+" & _NrMaximLiniiTabel & "*10 AS Varchar) AS Pozitie, " & vbCrLf & _
                                            "       " & linieListaResurse.PozitieAdaugare & " AS PozitieAdaugare, " & vbCrLf & _
                                            "       " & linieListaResurse.codResursa & " AS codResursa, " & vbCrLf & _
                                            "       " & linieListaResurse.TipResursa & " AS TipResursa, " & vbCrLf & _
                                            "       Link_ListaResurse_Utilaj.codListaResurse, " & vbCrLf & _
                                            "		Link_ListaResurse_Utilaj.codUtilaj AS codResursaDinLista, " & vbCrLf & _
                                            "       " & enum_TipResursaSelectat.Utilaj & " AS TipResursaDinLista, " & vbCrLf & _
                                            "       " & tipResursa & "+'    '+'    '+'>>'+Utilaj.codEx AS Simbol, " & vbCrLf & _
                                            "		" & continutColoanaPozitie & "+'    '+'    '+Utilaj.Denumire AS Denumire, " & vbCrLf & _
                                            "		Utilaj.UM, " & vbCrLf & _
                                            "       @UM_Lista AS UM_Lista" & vbCrLf & _
                                            "	FROM Link_ListaResurse_Utilaj INNER JOIN" & vbCrLf & _
                                            "		Utilaj ON Link_ListaResurse_Utilaj.codUtilaj = Utilaj.codUtilaj" & vbCrLf & _
                                            "	WHERE Link_ListaResurse_Utilaj.codListaResurse = " & linieListaResurse.codListaResurse

                        ' Labour rows are built the same way as equipment rows, from
                        ' Link_ListaResurse_Manopera and Manopera.
                        Case enum_TipResursaSelectat.Manopera
                            sqlComm = "	SELECT @Pozitie+ " & _
                                                "CAST(row_number() over(order by Pozitie, " & dtgvRezultatAdaugare.Tag.ToString.Trim.Replace("Simbol", "codEx") & ")+" & _NrMaximLiniiTabel & "*10 AS Varchar) AS Pozitie, " & vbCrLf & _
                                            "       " & linieListaResurse.PozitieAdaugare & " AS PozitieAdaugare, " & vbCrLf & _
                                            "       " & linieListaResurse.codResursa & " AS codResursa, " & vbCrLf & _
                                            "       " & linieListaResurse.TipResursa & " AS TipResursa, " & vbCrLf & _
                                            "       Link_ListaResurse_Manopera.codListaResurse, " & vbCrLf & _
                                            "		Link_ListaResurse_Manopera.codManopera AS codResursaDinLista, " & vbCrLf & _
                                            "       " & enum_TipResursaSelectat.Manopera & " AS TipResursaDinLista, " & vbCrLf & _
                                            "       " & tipResursa & "+'    '+'    '+'>>'+Manopera.codEx AS Simbol, " & vbCrLf & _
                                            "		" & continutColoanaPozitie & "+'    '+'    '+Manopera.Denumire AS Denumire, " & vbCrLf & _
                                            "		Manopera.UM, " & vbCrLf & _
                                            "       @UM_Lista AS UM_Lista" & vbCrLf & _
                                            "	FROM Link_ListaResurse_Manopera INNER JOIN" & vbCrLf & _
                                            "		Manopera ON Link_ListaResurse_Manopera.codManopera = Manopera.codManopera" & vbCrLf & _
                                            "	WHERE Link_ListaResurse_Manopera.codListaResurse = " & linieListaResurse.codListaResurse

                        ' Transport rows are built the same way as equipment rows, from
                        ' Link_ListaResurse_Transport and Transport.
                        Case enum_TipResursaSelectat.Transport
                            sqlComm = "	SELECT @Pozitie+ " & _
                                                "CAST(row_number() over(order by Pozitie, " & dtgvRezultatAdaugare.Tag.ToString.Trim.Replace("Simbol", "codEx") & ")+" & _NrMaximLiniiTabel & "*10 AS Varchar) AS Pozitie, " & vbCrLf & _
                                            "       " & linieListaResurse.PozitieAdaugare & " AS PozitieAdaugare, " & vbCrLf & _
                                            "       " & linieListaResurse.codResursa & " AS codResursa, " & vbCrLf & _
                                            "       " & linieListaResurse.TipResursa & " AS TipResursa, " & vbCrLf & _
                                            "       Link_ListaResurse_Transport.codListaResurse, " & vbCrLf & _
                                            "		Link_ListaResurse_Transport.codTransport AS codResursaDinLista, " & vbCrLf & _
                                            "       " & enum_TipResursaSelectat.Transport & " AS TipResursaDinLista, " & vbCrLf & _
                                            "       " & tipResursa & "+'    '+'    '+'>>'+Transport.codEx AS Simbol, " & vbCrLf & _
                                            "		" & continutColoanaPozitie & "+'    '+'    '+Transport.Denumire AS Denumire, " & vbCrLf & _
                                            "		Transport.UM, " & vbCrLf & _
                                            "       @UM_Lista AS UM_Lista" & vbCrLf & _
                                            "	FROM Link_ListaResurse_Transport INNER JOIN" & vbCrLf & _
                                            "		Transport ON Link_ListaResurse_Transport.codTransport = Transport.codTransport" & vbCrLf & _
                                            "	WHERE Link_ListaResurse_Transport.codListaResurse = " & linieListaResurse.codListaResurse

                    End Select

                    ' The command text is set only now, after sqlComm has been chosen, because the
                    ' adapter was created with an empty one.
                    sqlResurseListaResurse.SelectCommand.CommandText = sqlComm
                    sqlResurseListaResurse.SelectCommand.Parameters.AddWithValue("@Pozitie", linieListaResurse.Pozitie)
                    ' Each loaded resource carries the list's UM in UM_Lista, beside its own UM
                    ' from the resource table.
                    sqlResurseListaResurse.SelectCommand.Parameters.AddWithValue("@UM_Lista", linieListaResurse.UM)
                    Cursor = Cursors.WaitCursor
                    ' The grid is detached while Fill adds rows, so it does not follow the table
                    ' row by row, and is then reattached to the same DataView.
                    dtgvRezultatAdaugare.DataSource = Nothing
                    ' This inner Try restores the grid binding and the cursor if Fill throws. The
                    ' exception still reaches the outer Finally and then the caller.
                    Try
                        ' The count Fill returns is not kept here, so the load path returns 0.
                        sqlResurseListaResurse.Fill(_dsSursaAdaugare.CautareResurse)
                    Finally
                        dtgvRezultatAdaugare.DataSource = _dvwSursaAdaugare
                        Cursor = Cursors.Default
                    End Try
                End If

            Else
                ' When resources are already loaded and DeleteIfFilled is False, nothing changes
                ' and the result is 0.
                If DeleteIfFilled Then
                    Cursor = Cursors.WaitCursor
                    ' Detached while rows are deleted, for the same reason as on the load path.
                    dtgvRezultatAdaugare.DataSource = Nothing

                    ' Same conditions as selCriteria, in a different order, so the rows removed
                    ' are the ones whose presence sent control into this branch.
                    Dim rowsResurseDinLista() As DataRow = _dsSursaAdaugare.CautareResurse.Select("Cantitate IS NULL AND " & vbCrLf & _
                                                                                                  "codListaResurse=" & linieListaResurse.codListaResurse.ToString & " AND " & vbCrLf & _
                                                                                                  "codResursaDinLista<>0 AND " & vbCrLf & _
                                                                                                  "codResursa=" & linieListaResurse.codResursa.ToString & " AND " & _
                                                                                                  "Pozitie LIKE '" & linieListaResurse.Pozitie & "%'")
                    Dim linieResursa As dsDeviz.CautareResurseRow
                    Dim indexResursa As Integer

                    ' Walks the array returned by Select, which does not shift as rows are
                    ' deleted.
                    For indexResursa = 0 To rowsResurseDinLista.Length - 1
                        linieResursa = rowsResurseDinLista(indexResursa)

                        ' Counts removed rows. A positive result makes fillListeResurseArticol
                        ' keep the list row.
                        NumarLiniiCautare += 1
                        ' Rows added by Fill are Unchanged by default, so Delete marks them
                        ' Deleted. They stay in the table, but Select no longer returns them.
                        linieResursa.Delete()
                    Next
                    dtgvRezultatAdaugare.DataSource = _dvwSursaAdaugare
                    Cursor = Cursors.Default
                End If
            End If

        Finally
            _SuspendPrePaintBuffer = False
        End Try

        ' Number of resource rows deleted, or 0 when resources were loaded or nothing changed.
        Return NumarLiniiCautare
    End Function

    ''' <summary>
    ''' Finds the list row above a resource row through the typed table's key. The key is the
    ''' resource's codResursa, TipResursa and codListaResurse, zero for both codResursaDinLista and
    ''' TipResursaDinLista, and the Pozitie cut to the list's level.
    ''' </summary>
    Private Function getLinieLista(ByVal linieResursaDinLista As dsDeviz.CautareResurseRow) As dsDeviz.CautareResurseRow
        Dim PozitieListaResurse As String
        ' Positions of 10 characters or fewer are returned unchanged, and longer ones are cut to
        ' two segments. With _NrMaximLiniiTabel = 1000 the segment is 5 characters, so
        ' "100031000110002" gives the list row "1000310001".
        If linieResursaDinLista.Pozitie.Length > 10 Then
            ' The cut width is twice the digit count of _NrMaximLiniiTabel*10, while the length
            ' test above is a fixed 10. The two agree while that segment is 5 characters, as it is
            ' for 1000.
            PozitieListaResurse = linieResursaDinLista.Pozitie.Substring(0, _
                                                                         2 * Optim.getLongValue((_NrMaximLiniiTabel * 10).ToString.Length))
        Else
            PozitieListaResurse = linieResursaDinLista.Pozitie
        End If

        ' Finds the list row through its zero codResursaDinLista and TipResursaDinLista. The typed
        ' Find returns Nothing when no row has that key.
        Return _dsSursaAdaugare.CautareResurse.FindBycodResursaTipResursacodListaResursecodResursaDinListaTipResursaDinListaPozitie(linieResursaDinLista.codResursa, _
                                                                                                                                    linieResursaDinLista.TipResursa, _
                                                                                                                                    linieResursaDinLista.codListaResurse, _
                                                                                                                                    0, 0, PozitieListaResurse)
    End Function

    ''' <summary>
    ''' Finds the article row above a list or resource row. It matches the same codResursa and
    ''' TipResursa, zero for the three list columns, and the Pozitie cut to its first segment.
    ''' </summary>
    Private Function getLinieArticol(ByVal linieResursaDinLista As dsDeviz.CautareResurseRow) As dsDeviz.CautareResurseRow
        Dim PozitieArticol As String
        If linieResursaDinLista.Pozitie.Length > 10 Then
            ' Cut to one segment, so "100031000110002" gives the article row "10003". A list-row
            ' position of exactly 10 characters is returned whole.
            PozitieArticol = linieResursaDinLista.Pozitie.Substring(0, Optim.getLongValue((_NrMaximLiniiTabel * 10).ToString.Length))
        Else
            ' A row of 10 characters or fewer is looked up under its own Pozitie.
            PozitieArticol = linieResursaDinLista.Pozitie
        End If

        ' codListaResurse is also 0 here, which selects the article row itself. Returns Nothing
        ' when no row matches.
        Return _dsSursaAdaugare.CautareResurse.FindBycodResursaTipResursacodListaResursecodResursaDinListaTipResursaDinListaPozitie(linieResursaDinLista.codResursa, _
                                                                                                                                    linieResursaDinLista.TipResursa, _
                                                                                                                                    0, 0, 0, PozitieArticol)
    End Function
#End Region

#Region "Sub-uri ce modifica proprietatile resurselor din DataGrid"

    ''' <summary>
    ''' Sets column visibility from the first checked search type, in the order below. When none is
    ''' checked, the columns keep their previous visibility.
    ''' </summary>
    Private Sub formatareGridRezultatCautare()
        ' Articol results show the price column only when AfiseazaColoanaPreturi is set, and never
        ' show weight or currency.
        If rdbArticol.Checked Then
            dg_RezultatCautare_ColumnGreutate.Visible = False
            dg_RezultatCautare_ColumnPret.Visible = AfiseazaColoanaPreturi
            dg_RezultatCautare_ColumnMoneda.Visible = False

            ' The Indicator and Capitol columns appear only for Articol and NC, and only when
            ' AddArt_Provenienta_Art_NC is set.
            If SetariFormatare.AddArt_Provenienta_Art_NC Then
                dg_RezultatCautare_ColumnIndicator.Visible = True
                dg_RezultatCautare_ColumnCapitol.Visible = True
            Else
                dg_RezultatCautare_ColumnIndicator.Visible = False
                dg_RezultatCautare_ColumnCapitol.Visible = False
            End If

        ElseIf rdbNC.Checked Then
            dg_RezultatCautare_ColumnGreutate.Visible = False
            ' NC results never show a price, whatever AfiseazaColoanaPreturi says.
            dg_RezultatCautare_ColumnPret.Visible = False
            dg_RezultatCautare_ColumnMoneda.Visible = False

            If SetariFormatare.AddArt_Provenienta_Art_NC Then
                dg_RezultatCautare_ColumnIndicator.Visible = True
                dg_RezultatCautare_ColumnCapitol.Visible = True
            Else
                dg_RezultatCautare_ColumnIndicator.Visible = False
                dg_RezultatCautare_ColumnCapitol.Visible = False
            End If

        ElseIf rdbMaterial.Checked Then
            ' From here on, every search type hides Indicator and Capitol.
            dg_RezultatCautare_ColumnIndicator.Visible = False
            dg_RezultatCautare_ColumnCapitol.Visible = False

            ' For materials only Pret follows AfiseazaColoanaPreturi, and Moneda is hidden in both
            ' branches.
            If AfiseazaColoanaPreturi Then
                ' Weight stays visible for materials even when prices are hidden.
                dg_RezultatCautare_ColumnGreutate.Visible = True
                dg_RezultatCautare_ColumnPret.Visible = True
                dg_RezultatCautare_ColumnMoneda.Visible = False
            Else
                dg_RezultatCautare_ColumnGreutate.Visible = True
                dg_RezultatCautare_ColumnPret.Visible = False
                dg_RezultatCautare_ColumnMoneda.Visible = False
            End If

        ElseIf rdbManopera.Checked Then
            dg_RezultatCautare_ColumnIndicator.Visible = False
            dg_RezultatCautare_ColumnCapitol.Visible = False

            ' For Manopera, Utilaj, Transport and OfertaUt, Pret alone follows
            ' AfiseazaColoanaPreturi, and weight and currency are hidden either way.
            If AfiseazaColoanaPreturi Then
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = True
                dg_RezultatCautare_ColumnMoneda.Visible = False
            Else
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = False
                dg_RezultatCautare_ColumnMoneda.Visible = False
            End If

        ElseIf rdbUtilaj.Checked Then
            dg_RezultatCautare_ColumnIndicator.Visible = False
            dg_RezultatCautare_ColumnCapitol.Visible = False

            ' Same rule as for Manopera.
            If AfiseazaColoanaPreturi Then
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = True
                dg_RezultatCautare_ColumnMoneda.Visible = False
            Else
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = False
                dg_RezultatCautare_ColumnMoneda.Visible = False
            End If

        ElseIf rdbTransport.Checked Then
            dg_RezultatCautare_ColumnIndicator.Visible = False
            dg_RezultatCautare_ColumnCapitol.Visible = False

            ' Same rule as for Manopera.
            If AfiseazaColoanaPreturi Then
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = True
                dg_RezultatCautare_ColumnMoneda.Visible = False
            Else
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = False
                dg_RezultatCautare_ColumnMoneda.Visible = False
            End If

        ElseIf rdbOferta.Checked Then
            dg_RezultatCautare_ColumnIndicator.Visible = False
            dg_RezultatCautare_ColumnCapitol.Visible = False

            If AfiseazaColoanaPreturi Then
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = True
                ' Oferta with prices allowed is the only case that shows the currency column.
                dg_RezultatCautare_ColumnMoneda.Visible = True
            Else
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = False
                dg_RezultatCautare_ColumnMoneda.Visible = False
            End If

        ElseIf rdbOfertaUt.Checked Then
            dg_RezultatCautare_ColumnIndicator.Visible = False
            dg_RezultatCautare_ColumnCapitol.Visible = False

            ' Same rule as for Manopera. Unlike Oferta, the currency column stays hidden even when
            ' prices are allowed.
            If AfiseazaColoanaPreturi Then
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = True
                dg_RezultatCautare_ColumnMoneda.Visible = False
            Else
                dg_RezultatCautare_ColumnGreutate.Visible = False
                dg_RezultatCautare_ColumnPret.Visible = False
                dg_RezultatCautare_ColumnMoneda.Visible = False
            End If

        ElseIf rdbListeResurse.Checked Then
            ' List results never show Indicator, Capitol or currency. Price and weight depend on
            ' the search type and on the list's own type.
            dg_RezultatCautare_ColumnIndicator.Visible = False
            dg_RezultatCautare_ColumnCapitol.Visible = False
            dg_RezultatCautare_ColumnMoneda.Visible = False

            ' Only a ListaResurse search looks up the list's type. Any other search type hides
            ' price and weight without a query.
            Select Case _tipCautare
                Case enum_TipAdaugareResursa.ListaResurse
                    ' Reads the list type from the database on every call, so _codListaResurse
                    ' must name the current list. Types other than Material, Manopera, Utilaj and
                    ' Transport hide both price and weight.
                    Select Case CInt(utilDB.executeScalar("SELECT Tip FROM ListaResurse WHERE codListaResurse=" & _codListaResurse))
                        ' A material list always shows weight and shows price only when
                        ' AfiseazaColoanaPreturi is set, the same as a material search.
                        Case enum_TipResursaSelectat.Material
                            If AfiseazaColoanaPreturi Then
                                dg_RezultatCautare_ColumnGreutate.Visible = True
                                dg_RezultatCautare_ColumnPret.Visible = True
                            Else
                                dg_RezultatCautare_ColumnGreutate.Visible = True
                                dg_RezultatCautare_ColumnPret.Visible = False
                            End If

                        Case enum_TipResursaSelectat.Manopera
                            If AfiseazaColoanaPreturi Then
                                dg_RezultatCautare_ColumnGreutate.Visible = False
                                dg_RezultatCautare_ColumnPret.Visible = True
                            Else
                                dg_RezultatCautare_ColumnGreutate.Visible = False
                                dg_RezultatCautare_ColumnPret.Visible = False
                            End If

                        Case enum_TipResursaSelectat.Utilaj
                            If AfiseazaColoanaPreturi Then
                                dg_RezultatCautare_ColumnGreutate.Visible = False
                                dg_RezultatCautare_ColumnPret.Visible = True
                            Else
                                dg_RezultatCautare_ColumnGreutate.Visible = False
                                dg_RezultatCautare_ColumnPret.Visible = False
                            End If

                        Case enum_TipResursaSelectat.Transport
                            If AfiseazaColoanaPreturi Then
                                dg_RezultatCautare_ColumnGreutate.Visible = False
                                dg_RezultatCautare_ColumnPret.Visible = True
                            Else
                                dg_RezultatCautare_ColumnGreutate.Visible = False
                                dg_RezultatCautare_ColumnPret.Visible = False
                            End If

                        ' Article lists fall here too, as does any type not named above.
                        Case Else
                            dg_RezultatCautare_ColumnGreutate.Visible = False
                            dg_RezultatCautare_ColumnPret.Visible = False
                    End Select
                ' Any search type other than ListaResurse shows neither price nor weight.
                Case Else
                    dg_RezultatCautare_ColumnGreutate.Visible = False
                    dg_RezultatCautare_ColumnPret.Visible = False
            End Select
        End If

    End Sub
#End Region
End Class
