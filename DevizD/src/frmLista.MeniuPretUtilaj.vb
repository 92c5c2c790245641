' Handles the machinery ("utilaj") part of the price-list menus. Menu clicks either update which
' automatic price mode is checked, or pass an aggregate and a scope on to the price-fill routines.
' The routines here read the grid's current or selected rows and write prices straight into the
' table named by _denumTabelResursaTMP, for every estimate returned by getCoduriDeviz. They then
' reload the grid with fillUtilaje and call EnableBtnSalvare. The _tipLista mode picks which
' column set receives the price: the ordinary one or the one suffixed Decontare. Option Compare
' Text makes string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports System.Math
Imports GarneTo.Utilitare.dsListaPreturi
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region " UTILAJE "

    ''' <summary>
    ''' Checks the dropdown item whose text equals the clicked item's text and unchecks the rest.
    ''' The same four items also have their own Click handlers below, so one click both updates the
    ''' check marks and runs a price fill.
    ''' </summary>
    Private Sub tsmiPretFavoriteUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMinimFavoriteUtilaj.Click, tsmiPretMediuFavoriteUtilaj.Click, tsmiPretMaximFavoriteUtilaj.Click, tsmiPretActualFavoriteUtilaj.Click
        Dim itemMenuStrip As ToolStripItem
        ' Only menu items are touched. Separators and other entries in the dropdown are skipped.
        For Each itemMenuStrip In tsmiPreturiFavoriteUtilaj.DropDownItems
            If TypeOf itemMenuStrip Is ToolStripMenuItem Then
                ' Matching is by text, not by reference, and it is case-insensitive under Option
                ' Compare Text, so two items with the same caption would both be checked.
                If itemMenuStrip.Text = CType(sender, ToolStripItem).Text Then
                    CType(itemMenuStrip, ToolStripMenuItem).Checked = True
                Else
                    CType(itemMenuStrip, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        ' Runs after the loop, so it sees the final check state.
        setareTipPretAutomat()
    End Sub

    ''' <summary>
    ''' The "actual" items call routines that take no aggregate, only the scope. Every handler here
    ''' passes Selectie, so only selected rows are affected.
    ''' </summary>
    Public Sub tsmiPretActualReferintaUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretActualReferintaUtilaj.Click
        pretReferintaUtilajActual(tipAplicarePret.Selectie)
    End Sub
    Public Sub tsmiPretActualFavoriteUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretActualFavoriteUtilaj.Click
        pretFavoritUtilajActual(tipAplicarePret.Selectie)
    End Sub

    ''' <summary>
    ''' The enum member is passed on as the SQL aggregate to use, so MAX, AVG and MIN reach the same
    ''' routine and differ only in that argument.
    ''' </summary>
    Public Sub tsmiPretMaximReferintaUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMaximReferintaUtilaj.Click
        pretReferintaUtilaj(tipFunctieSQLPretAutomat.MAX, tipAplicarePret.Selectie)
    End Sub
    Public Sub tsmiPretMaximFavoriteUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMaximFavoriteUtilaj.Click
        pretFavoritUtilaj(tipFunctieSQLPretAutomat.MAX, tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMediuReferintaUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMediuReferintaUtilaj.Click
        pretReferintaUtilaj(tipFunctieSQLPretAutomat.AVG, tipAplicarePret.Selectie)
    End Sub
    Public Sub tsmiPretMediuFavoriteUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMediuFavoriteUtilaj.Click
        pretFavoritUtilaj(tipFunctieSQLPretAutomat.AVG, tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMinimReferintaUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMinimReferintaUtilaj.Click
        pretReferintaUtilaj(tipFunctieSQLPretAutomat.MIN, tipAplicarePret.Selectie)
    End Sub
    Public Sub tsmiPretMinimFavoriteUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMinimFavoriteUtilaj.Click
        pretFavoritUtilaj(tipFunctieSQLPretAutomat.MIN, tipAplicarePret.Selectie)
    End Sub

    ''' <summary>
    ''' For each selected row that is not deleted, sets the machine's price to its highest
    ''' PretUtilaj entry, comparing euro prices after converting them at the rate of the estimate
    ''' node selected in the tree. For example, 10 euro at a rate of 4.9 ranks as 49 and beats 45
    ''' lei, but the written PretUnitar is 10 with Moneda euro, because the UPDATE copies PU.Pret
    ''' and PU.Moneda. All rows share one transaction.
    ''' </summary>
    Private Sub pretMaximUtilaj()

        ' With no selection, no connection is opened and the cursor is left unchanged.
        If dgvListaPreturiUtilaj.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim DevCons As SqlConnection
        Dim coduriDeviz As String
        Dim cc As ClasaCursEuro
        Dim rowUtilaj As DataGridViewRow
        Dim rowDataView As DataRowView
        Dim rowUtilajRow As utilajRow
        Dim sqlStr As String
        Dim periodAddDecont As String
        Dim CursEuro As Decimal
        Dim CursEuroStr As String

        ' The estimate codes and the rate are read once, before the loop, and reused for every
        ' row.
        coduriDeviz = getCoduriDeviz()
        cc = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod)
        CursEuro = cc.curs
        CursEuroStr = utilDB.VirgulaInPunctDec(CursEuro)

        DevCons = New SqlConnection(utilDB.dataBaseConnectionString)
        DevCons.Open()
        ' Every per-row UPDATE runs on this connection inside this transaction, so a failure on
        ' any row undoes the earlier ones.
        Dim DeviTansaction As SqlTransaction = DevCons.BeginTransaction

        Try

            For Each rowUtilaj In dgvListaPreturiUtilaj.SelectedRows

                rowDataView = rowUtilaj.DataBoundItem
                rowUtilajRow = rowDataView.Row

                ' Rows whose codSursa marks a deleted resource are skipped without a message.
                If rowUtilajRow.codSursa <> _valoareCodSursa_ResursaStearsa Then


                    ' The suffix redirects all written columns; for example, PretUnitar becomes
                    ' PretUnitarDecontare.
                    periodAddDecont = ""
                    If _tipLista = enum_TipEditor.editorDecontare Then
                        periodAddDecont = "Decontare"
                    End If

                    ' The inner query finds the highest converted price for this one machine, and
                    ' joining on the same converted value picks out the PretUtilaj row or rows
                    ' that hold it. Every machine line with that codSursa in the listed estimates
                    ' is updated. If two entries tie at the maximum, each line has several matches
                    ' and SQL Server applies one of them with no fixed rule. SursaPret records the
                    ' reference or the manual source, depending on whether IndexPretReferinta is
                    ' 0.
                    sqlStr = "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
                                   "	SET PretUnitar" & periodAddDecont & " = PU.Pret" & vbCrLf & _
                                   "	    , Moneda" & periodAddDecont & " = PU.Moneda" & vbCrLf & _
                                   "	    , SursaPret" & periodAddDecont & " = " & vbCrLf & _
                                   "	            CASE WHEN PU.IndexPretReferinta = 0 " & vbCrLf & _
                                   "	                THEN '" & utilListePreturi.SursaPret.PretUtilajManualProdAlteUtilaj.ToString & "' " & vbCrLf & _
                                   "	                ELSE '" & utilListePreturi.SursaPret.PretUtilajReferinta.ToString & "' " & vbCrLf & _
                                   "	            END" & vbCrLf & _
                                   "	    , DataSetarePret" & periodAddDecont & " = GETDATE()" & vbCrLf & _
                                   "	    , Data" & periodAddDecont & " = PU.Data" & vbCrLf & _
                                   "	    , IndexPretReferinta" & periodAddDecont & " = PU.IndexPretReferinta" & vbCrLf & _
                                   "	    , codPretSursa" & periodAddDecont & " = PU.codPretUtilaj " & vbCrLf & _
                                   "   FROM " & _denumTabelResursaTMP & " res INNER JOIN PretUtilaj PU ON res.codSursa = PU.codUtilaj INNER JOIN " & vbCrLf & _
                                   "	    (" & vbCrLf & _
                                   "		    SELECT codUtilaj,MAX(CASE WHEN Moneda = 'euro' THEN Pret*" & CursEuroStr & " ELSE Pret END) AS Pret " & vbCrLf & _
                                   "		    FROM PretUtilaj " & vbCrLf & _
                                   "           WHERE codUtilaj = " & rowUtilajRow.codSursa & vbCrLf & _
                                   "		    GROUP BY codUtilaj" & vbCrLf & _
                                   "	    ) PUMAX ON PU.codUtilaj = PUMAX.codUtilaj AND (CASE WHEN PU.Moneda = 'euro' THEN PU.Pret*" & CursEuroStr & " ELSE PU.Pret END) = PUMAX.Pret " & vbCrLf & _
                                   "   WHERE codDeviz IN (" & coduriDeviz & ") AND res.Tip = " & utilListePreturi.CategoriiResurse.Utilaj & " "

                    utilDB.executeNonQuery(sqlStr, DevCons, DeviTansaction)

                End If

            Next

            ' After Commit, the Rollback in Finally throws and the empty Catch absorbs it. If
            ' anything failed before Commit, that same Rollback discards all rows.
            DeviTansaction.Commit()

        Finally
            Try
                DeviTansaction.Rollback()
            Catch
            End Try
            DevCons.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' The grid is reloaded because the update went to the database, not to the bound dataset.
        fillUtilaje()
        EnableBtnSalvare()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Opens a price-browsing dialog for the current machine row, in favorites or reference mode
    ''' depending on favorit. On OK, it copies the chosen price into every matching line of the
    ''' listed estimates.
    ''' </summary>
    Private Sub consultarePreturiUtilaj(ByVal favorit As Boolean)
        Dim formPreturiExport As frmConsultaPreturi
        Dim rowUtilajRow As utilajRow
        Dim coduriDeviz As String
        Dim sqlStr As String
        Dim da As SqlDataAdapter
        Dim dt As DataTable
        Dim devConn As SqlConnection
        Dim periodAddDecont As String

        Dim enum_tipConsultare As frmConsultaPreturi.enum_Cautare

        If dgvListaPreturiUtilaj.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Uses the current row, not the selection, so only one machine is handled per call.
        rowUtilajRow = CType(CType(dgvListaPreturiUtilaj.CurrentRow.DataBoundItem, DataRowView).Row, utilajRow)

        ' A deleted resource gets an error message instead of the dialog.
        If rowUtilajRow.codSursa = _valoareCodSursa_ResursaStearsa Then
            Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Nu puteti adauga un pret nou pentru utilajul selectat! A fost sters din baza de date!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Reactivare_AlwaysOnTop_Caracteristici()
            Exit Sub
        End If

        If favorit Then
            enum_tipConsultare = frmConsultaPreturi.enum_Cautare.UtilajFavorite
        Else
            enum_tipConsultare = frmConsultaPreturi.enum_Cautare.UtilajReferinta
        End If

        ' The two empty strings are passed unchanged, and the last argument is built from the
        ' row's alternative name.
        formPreturiExport = New frmConsultaPreturi(rowUtilajRow.codSursa, _
                                                   "", _
                                                   "", _
                                                   enum_tipConsultare, _
                                                   "Utilaj : " & rowUtilajRow.DenumireAlternativa)


        Dezactivare_AlwaysOnTop_Caracteristici()

        ' Reactivare_AlwaysOnTop_Caracteristici runs again at the end of the method, so it is
        ' called on both the OK path and the cancel path.
        If formPreturiExport.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            coduriDeviz = getCoduriDeviz()
            ' Whatever mode the dialog was opened in, CodPret is looked up in PretUtilajOferta. If
            ' no row comes back, nothing is written.
            sqlStr = "SELECT Pret, Moneda, Data, codPretUtilajOferta FROM PretUtilajOferta WHERE codPretUtilajOferta=" & formPreturiExport.CodPret.ToString
            da = New SqlDataAdapter(sqlStr, utilDB.dataBaseConnectionString)
            dt = New DataTable
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                periodAddDecont = ""
                If _tipLista = enum_TipEditor.editorDecontare Then
                    periodAddDecont = "Decontare"
                End If
                ' The price and date go through their string form and are then rendered for SQL by
                ' VirgulaInPunctDec and Optim.DataInString. PretUtilajNou is cleared and
                ' IndexPretReferinta is set to 0, while codPretSursa keeps the offer's key.
                sqlStr = "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
                               "   SET " & vbCrLf & _
                               "         SursaPret" & periodAddDecont & "='" & utilListePreturi.SursaPret.PretUtilajManualProdAlteUtilaj.ToString & "'" & vbCrLf & _
                               "       , DataSetarePret" & periodAddDecont & " = GETDATE()" & vbCrLf & _
                               "       , PretUnitar" & periodAddDecont & "=" & utilDB.VirgulaInPunctDec(CDec(dt.Rows(0)("Pret").ToString)) & vbCrLf & _
                               "       , Moneda" & periodAddDecont & "='" & utilDB.OptimizareStrForSql(dt.Rows(0)("Moneda").ToString, True) & "'" & vbCrLf & _
                               "       , Data" & periodAddDecont & "=" & Optim.DataInString(CDate(dt.Rows(0)("Data").ToString)) & vbCrLf & _
                               "       , PretUtilajNou = 0" & vbCrLf & _
                               "       , IndexPretReferinta" & periodAddDecont & " =0" & vbCrLf & _
                               "       , codPretSursa" & periodAddDecont & "=" & dt.Rows(0)("codPretUtilajOferta").ToString & vbCrLf & _
                               "   WHERE codResursa=" & dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_codResursa.Name).Value.ToString & _
                               "       AND codDeviz IN (" & coduriDeviz & " )"
                ' The line is matched by codResursa plus Cod, alternative name and UM, so the same
                ' resource in every listed estimate gets the price. Single quotes in Cod and UM
                ' are doubled by hand before being placed inside the literals.
                sqlStr = sqlStr & " AND Cod='" & dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_Cod.Name).Value.ToString.Replace("'", "''") & "'" & _
                                   "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_DenumireAlternativa.Name).Value.ToString, False) & "'" & _
                                   "       AND UM='" & dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_UM.Name).Value.ToString.Replace("'", "''") & "'"

                ' This UPDATE gets a new connection of its own and no transaction.
                devConn = New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(sqlStr, devConn)

                fillUtilaje()
                EnableBtnSalvare()

            End If

        End If
        Reactivare_AlwaysOnTop_Caracteristici()

    End Sub

    Private Sub tsmiPreturiFavoriteUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        consultarePreturiUtilaj(True)
    End Sub

    ''' <summary>
    ''' This handler opens the dialog in reference mode by passing False.
    ''' </summary>
    Private Sub tsmiPreturiReferintaReferinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        consultarePreturiUtilaj(False)
    End Sub

    ''' <summary>
    ''' Lets the user enter a new price through the wizard, then writes it into every line that
    ''' matches the current row in the listed estimates.
    ''' </summary>
    Private Sub adaugarePretUtilaj()

        Dim rezultatForm As WizAdaugModifResurse
        Dim coduriDeviz As String
        Dim sqlStr As String
        Dim devConn As SqlConnection
        Dim periodAddDecont As String

        If dgvListaPreturiUtilaj.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Here a deleted resource is recognised by a codSursa cell of 0, read from the grid as
        ' text and converted with CLng.
        If CLng(dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_codSursa.Name).Value.ToString) = 0 Then
            Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Nu puteti adauga un pret nou pentru utilajul selectat! A fost sters din baza de date!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Reactivare_AlwaysOnTop_Caracteristici()
            Exit Sub
        End If

        ' The wizard gets the machine's codSursa, so the price it collects belongs to that
        ' machine.
        rezultatForm = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addpretutilajlistapreturi, _
                                                "Adauga pret utilaj", CLng(dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_codSursa.Name).Value.ToString))

        Dezactivare_AlwaysOnTop_Caracteristici()

        If rezultatForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            coduriDeviz = getCoduriDeviz()
            periodAddDecont = ""
            If _tipLista = enum_TipEditor.editorDecontare Then
                periodAddDecont = "Decontare"
            End If
            ' PretUtilajNou = 1 flags a user-entered price, and codPretSursa and
            ' IndexPretReferinta are 0 because the value does not come from any stored price row.
            ' The price, currency and date are read from the wizard's properties after it closed
            ' with OK.
            sqlStr = "UPDATE " & _denumTabelResursaTMP & " " & _
                     "SET SursaPret" & periodAddDecont & "='" & utilListePreturi.SursaPret.PretUtilajManualProdAlteUtilaj.ToString & "', " & _
                           "DataSetarePret" & periodAddDecont & " = GETDATE(), " & _
                           "PretUnitar" & periodAddDecont & "=" & utilDB.VirgulaInPunctDec(rezultatForm.PretUtilaj) & ", " & _
                           "Moneda" & periodAddDecont & "='" & utilDB.OptimizareStrForSql(rezultatForm.MonedaUtilaj, True) & "'," & _
                           "Data" & periodAddDecont & "=" & Optim.DataInString(rezultatForm.DataUtilaj) & ", " & _
                           "PretUtilajNou = 1, " & _
                           "IndexPretReferinta" & periodAddDecont & " = 0, " & _
                           "codPretSursa" & periodAddDecont & " = 0 " & vbCrLf & _
                           "WHERE codResursa=" & dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_codResursa.Name).Value.ToString & "   AND codDeviz IN (" & coduriDeviz & " )"
            ' Uses the same match rule as consultarePreturiUtilaj: Cod, alternative name and UM,
            ' with quotes doubled.
            sqlStr = sqlStr & " AND Cod='" & dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_Cod.Name).Value.ToString.Replace("'", "''") & "'" & _
                               " AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_DenumireAlternativa.Name).Value.ToString, False) & "'" & _
                               " AND UM='" & dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_UM.Name).Value.ToString.Replace("'", "''") & "'"

            devConn = New SqlConnection(utilDB.dataBaseConnectionString)
            utilDB.executeNonQuery(sqlStr, devConn)

            ' The grid is reloaded only after OK. Cancelling writes and refreshes nothing.
            fillUtilaje()
            EnableBtnSalvare()

        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Menu entry point for adding a new machine price.
    ''' </summary>
    Private Sub tsmiAdaugarePretNouUtilaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        adaugarePretUtilaj()
    End Sub



#End Region

End Class
