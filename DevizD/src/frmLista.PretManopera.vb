' Fills in labour prices in the temporary resource table named by _denumTabelResursaTMP. A price
' can come from the PretManopera history, either as the latest row or as a MAX, AVG or MIN
' aggregate, or it can be a value the user types in. The variant menu items behave like radio
' items. CheckedChanged stores the chosen item in the parent menu's Tag and in the registry, and
' clicking the parent replays that item's Click handler through CallByName. Every price path only
' touches rows whose codDeviz is in the getCoduriDeviz list and whose Tip is 2, and each path ends
' with fillManopera and EnableBtnSalvare. Option Compare Text makes the string comparisons here,
' such as menu item Text equality, case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies the single most recent matching PretManopera row onto the labour rows. referinta
    ''' chooses between the reference source (Ref, using the Versiune index) and the favourite
    ''' source (Fav), and tipAplicare chooses the selected grid rows or all grid rows. One UPDATE
    ''' runs per grid row, and all of them run inside one transaction.
    ''' </summary>
    Private Sub PretManoperaActual(ByVal referinta As Boolean, ByVal tipAplicare As tipAplicarePret)
        ' With Selectie and nothing selected, the method returns before the cursor changes, so no
        ' connection is opened.
        If Me.dgvListaPreturiManopera.SelectedRows.Count = 0 AndAlso tipAplicare = tipAplicarePret.Selectie Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim cmdSql As SqlCommand

        Dim cnManopera As New SqlConnection(utilDB.dataBaseConnectionString)
        cmdSql = cnManopera.CreateCommand()

        Dim trSql As SqlTransaction

        Dim sqlQuery As String = ""
        ' Computed once before the loop and pasted verbatim into each IN (...) clause, so it must
        ' already be a comma-separated list that SQL can use.
        Dim str_CoduriDeviz As String = getCoduriDeviz()


        cnManopera.Open()

        ' The commit comes at the end of the Try. The Finally always attempts a rollback: after a
        ' commit that rollback throws and the empty Catch swallows it, and after an earlier
        ' exception it undoes the updates already made.
        trSql = cnManopera.BeginTransaction()

        Try
            cmdSql.Transaction = trSql

            Dim rowsManoperaD As IEnumerable
            Dim valIndexPret As Long = 0
            Dim valData As Date

            ' When referinta is False, valIndexPret stays 0, so without a date interval the filter
            ' below becomes IndexPretReferinta=0, which picks the favourite prices.
            If referinta Then
                'luam ultimul Index
                sqlQuery = "SELECT PrefixPretRef FROM Versiune"
                ' Read through utilDB.executeScalar rather than through cmdSql, so this read is
                ' not issued on the transaction opened above.
                valIndexPret = GarneTo.Utilitare.Optim.getLongValue(utilDB.executeScalar(sqlQuery))
                'data Referinta
                sqlQuery = "SELECT DataPretRef FROM Versiune"
                valData = Optim.getDateValue(utilDB.executeScalar(sqlQuery))
            End If


            If tipAplicare = tipAplicarePret.Selectie Then
                rowsManoperaD = Me.dgvListaPreturiManopera.SelectedRows
            Else
                rowsManoperaD = Me.dgvListaPreturiManopera.Rows
            End If

            For Each rowM As DataGridViewRow In rowsManoperaD
                ' Rows carrying the deleted-resource code are skipped here, and the UPDATE also
                ' excludes them through its own codSursa<> condition.
                If CType(rowM.Cells(Me.dgvtbcManopera_codSursa.Name).Value, Long) <> _valoareCodSursa_ResursaStearsa Then
                    ' The read-only test looks at the PretDecontare cell in Decontare mode and at
                    ' the Pret cell otherwise. A read-only row shows the warning and is skipped,
                    ' so the warning can appear once for each such row.
                    If _tipLista = enum_TipEditor.Decontare Then
                        If Not rowM.Cells(Me.dgvtbcManopera_PretDecontare.Name).ReadOnly Then
                        Else
                            AfiseazaAvertizarePretReadOnly()
                            Continue For
                        End If
                    Else
                        If rowM.Cells(Me.dgvtbcManopera_Pret.Name).ReadOnly Then
                            AfiseazaAvertizarePretReadOnly()
                            Continue For
                        End If
                    End If

                    Dim strDecontare As String = ""
                    ' The suffix switches every target column to its Decontare counterpart, for
                    ' example PretUnitar becomes PretUnitarDecontare and SursaPret becomes
                    ' SursaPretDecontare.
                    If _tipLista = enum_TipEditor.Decontare Then strDecontare = "Decontare"

                    ' The subquery keeps TOP 1 after ORDER BY Data DESC, which is the newest price
                    ' for this labour code. The join then updates every temp row with that
                    ' codSursa in the listed estimates, not only the grid row that triggered it.
                    ' If the subquery returns no row, the inner join matches nothing and the
                    ' prices stay as they were.
                    sqlQuery = _
                    "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
                    "   SET   PretUnitar" & strDecontare & " = PM.Pret" & vbCrLf & _
                    "       , Moneda" & strDecontare & " = PM.Moneda" & vbCrLf & _
                    "       , SursaPret" & strDecontare & " = '" & IIf(referinta, utilListePreturi.SursaPret.Ref.ToString, utilListePreturi.SursaPret.Fav.ToString).ToString & "'" & vbCrLf & _
                    "       , DataSetarePret" & strDecontare & " = GETDATE()" & vbCrLf & _
                    "       , Data" & strDecontare & " = PM.Data" & vbCrLf & _
                    "       , IndexPretReferinta" & strDecontare & " = PM.IndexPretReferinta" & vbCrLf & _
                    "       , codPretSursa" & strDecontare & " = PM.codPretManopera " & vbCrLf & _
                    "   FROM " & _denumTabelResursaTMP & " " & vbCrLf & _
                    "       INNER JOIN " & vbCrLf & _
                    "               (" & vbCrLf & _
                    "                   SELECT TOP 1 * " & vbCrLf & _
                    "                   FROM PretManopera " & vbCrLf & _
                    "                   WHERE codManopera =" & CType(rowM.Cells(Me.dgvtbcManopera_codSursa.Name).Value, Long)

                    ' Without an interval in the Tag, the price must carry the exact index: the
                    ' Versiune prefix for reference prices, or 0 for favourites. With an interval,
                    ' only the dates are restricted, and the reference case additionally requires
                    ' a nonzero index.
                    If tsmiPretReferintaLimitareDataManopera.Tag Is Nothing Then
                        sqlQuery &= vbCrLf & "                   AND IndexPretReferinta=" & valIndexPret
                    ElseIf tsmiPretReferintaLimitareDataManopera.Tag IsNot Nothing Then
                        Dim proprietatiInterval As frmInterval.ProprietatiInterval = tsmiPretReferintaLimitareDataManopera.Tag
                        sqlQuery &= vbCrLf & _
                                    "                   AND Data BETWEEN " & Optim.DataInString(proprietatiInterval.DataInceput) & " AND " & Optim.DataInString(proprietatiInterval.DataSfarsit) & _
                                        IIf(referinta, "    AND IndexPretReferinta<>0", "").ToString
                    End If


                    sqlQuery &= _
                                   "                   ORDER BY Data DESC" & vbCrLf & _
                                   "               ) AS PM" & vbCrLf & _
                                   "            ON " & _denumTabelResursaTMP & ".codSursa = PM.codManopera " & vbCrLf & _
                                   "   WHERE   codDeviz IN (" & str_CoduriDeviz & ") " & vbCrLf & _
                                   "       AND " & _denumTabelResursaTMP & ".codSursa<>" & _valoareCodSursa_ResursaStearsa & " " & vbCrLf & _
                                   "       AND " & _denumTabelResursaTMP & ".Tip = 2 "


                    ' The same command object is reused for each row with new text, and it stays
                    ' bound to trSql.
                    cmdSql.CommandText = sqlQuery
                    cmdSql.ExecuteNonQuery()
                End If
            Next

            trSql.Commit()

        Finally
            Try
                trSql.Rollback()
            Catch
            End Try

            ' The grid is refreshed and the cursor restored even when an UPDATE fails, and the
            ' exception still propagates after the Finally.
            cnManopera.Close()

            fillManopera()

            EnableBtnSalvare()
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Sets each labour row to an aggregate (the functieSQL name, such as MAX, AVG or MIN) over the
    ''' matching PretManopera prices. Euro prices are converted to lei first, so Moneda is always
    ''' written as 'lei'. Data becomes GETDATE(), and IndexPretReferinta and codPretSursa become 0,
    ''' because the result does not point to a single price row.
    ''' </summary>
    Private Sub pretManoperaFunctieSQL(ByVal functieSQL As tipFunctieSQLPretAutomat, ByVal referinta As Boolean, ByVal tipAplicare As tipAplicarePret)
        If Me.dgvListaPreturiManopera.SelectedRows.Count = 0 AndAlso tipAplicare = tipAplicarePret.Selectie Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim cnConstructii As SqlConnection
        Dim str_CoduriDeviz As String = getCoduriDeviz()

        ' The exchange rate belongs to the estimate node selected in the tree. For example, with
        ' curs 4.9, a 10 euro price counts as 49, so MAX over that and a 45 lei price gives 49.
        Dim curs As Decimal = GarneTo.Utilitare.ClasaCursEuro.GetStructuraCursEuro(Me.trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        ' Converted to a string with a decimal point so it can be embedded as a numeric literal in
        ' the SQL text.
        Dim cursSql As String = utilDB.VirgulaInPunctDec(curs)

        cnConstructii = New SqlConnection(utilDB.dataBaseConnectionString)
        cnConstructii.Open()
        ' Uses the same commit-then-attempt-rollback pattern as PretManoperaActual, so either all
        ' row updates are kept or, on an exception, none are.
        Dim trSqlPreturi As SqlTransaction = cnConstructii.BeginTransaction
        Try
            Dim rowsM As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                rowsM = Me.dgvListaPreturiManopera.SelectedRows
            Else
                rowsM = Me.dgvListaPreturiManopera.Rows
            End If

            For Each rowM As DataGridViewRow In rowsM
                ' The labour code is read from the bound dsListaPreturi row, not from the grid
                ' cell as PretManoperaActual does.
                Dim rowManoperaD As dsListaPreturi.ManoperaRow = CType(CType(rowM.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)

                ' Deleted-resource rows and read-only price cells are skipped exactly as in
                ' PretManoperaActual.
                If rowManoperaD.codSursa <> _valoareCodSursa_ResursaStearsa Then
                    If _tipLista = enum_TipEditor.Decontare Then
                        If Not rowM.Cells(Me.dgvtbcManopera_PretDecontare.Name).ReadOnly Then
                        Else
                            AfiseazaAvertizarePretReadOnly()
                            Continue For
                        End If
                    Else
                        If rowM.Cells(Me.dgvtbcManopera_Pret.Name).ReadOnly Then
                            AfiseazaAvertizarePretReadOnly()
                            Continue For
                        End If
                    End If

                    Dim strDecontare As String = ""
                    If _tipLista = enum_TipEditor.Decontare Then strDecontare = "Decontare"

                    ' GROUP BY codManopera collapses the filtered prices to one aggregated row.
                    ' referinta chooses IndexPretReferinta <> 0 (reference prices) or = 0
                    ' (favourites). When no prices match, the join updates nothing.
                    Dim sqlQuery As String = _
                    "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
                    "   SET   PretUnitar" & strDecontare & " = PM.Pret" & vbCrLf & _
                    "       , Moneda" & strDecontare & " = 'lei'" & vbCrLf & _
                    "       , SursaPret" & strDecontare & " = '" & IIf(referinta, utilListePreturi.SursaPret.Ref.ToString, utilListePreturi.SursaPret.Fav.ToString).ToString & "'" & vbCrLf & _
                    "       , DataSetarePret" & strDecontare & " = GETDATE()" & vbCrLf & _
                    "       , Data" & strDecontare & " = GETDATE()" & vbCrLf & _
                    "       , IndexPretReferinta" & strDecontare & " = 0" & vbCrLf & _
                    "       , codPretSursa" & strDecontare & " = 0 " & vbCrLf & _
                    "   FROM " & _denumTabelResursaTMP & " res " & vbCrLf & _
                    "       INNER JOIN " & vbCrLf & _
                    "	        (" & vbCrLf & _
                    "		        SELECT codManopera," & functieSQL.ToString & "(CASE WHEN Moneda='euro' THEN Pret*" & cursSql & " ELSE Pret END) AS Pret " & vbCrLf & _
                    "		        FROM PretManopera " & vbCrLf & _
                    "               WHERE codManopera = " & rowManoperaD.codSursa.ToString & vbCrLf & _
                    "                     AND IndexPretReferinta " & IIf(referinta, "<>", "=").ToString & " 0 "

                    ' The date interval is optional here. Without it, every price with the chosen
                    ' kind of index enters the aggregate.
                    If tsmiPretReferintaLimitareDataManopera.Tag IsNot Nothing Then
                        Dim proprietatiInterval As frmInterval.ProprietatiInterval = tsmiPretReferintaLimitareDataManopera.Tag
                        sqlQuery &= vbCrLf & _
                                    "                   AND Data BETWEEN " & Optim.DataInString(proprietatiInterval.DataInceput) & " AND " & Optim.DataInString(proprietatiInterval.DataSfarsit)
                    End If

                    sqlQuery &= vbCrLf & _
                    "		        GROUP BY codManopera" & vbCrLf & _
                    "	        ) PM ON res.codSursa = PM.codManopera  " & vbCrLf & _
                    "   WHERE codDeviz IN (" & str_CoduriDeviz & ") AND res.Tip = 2 "

                    ' Runs on the connection and transaction opened above, so it is covered by the
                    ' single commit.
                    utilDB.executeNonQuery(sqlQuery, cnConstructii, trSqlPreturi)
                End If
            Next

            trSqlPreturi.Commit()

        Finally
            Try
                trSqlPreturi.Rollback()
            Catch
            End Try

            cnConstructii.Close()

            fillManopera()

            EnableBtnSalvare()
            Me.Cursor = Cursors.Default

        End Try
    End Sub


    ''' <summary>
    ''' Only the item that becomes checked is recorded. It goes into the parent menu's Tag, which
    ''' the parent Click replays, and its Text is stored under tipPretReferintaAutomat. Unchecking
    ''' an item changes nothing.
    ''' </summary>
    Private Sub tsmiPretReferintaManopera_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretActualReferintaManopera.CheckedChanged _
                                                                                                           , tsmiPretMaximReferintaManopera.CheckedChanged _
                                                                                                           , tsmiPretMediuReferintaManopera.CheckedChanged _
                                                                                                           , tsmiPretMinimReferintaManopera.CheckedChanged
        Dim tsmiChecked As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        If tsmiChecked.Checked Then
            Me.tsmiPreturiReferintaManopera.Tag = tsmiChecked
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretReferintaAutomat") = tsmiChecked.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as the reference variant, but for the favourite menu, stored under
    ''' tipPretFavoritAutomat.
    ''' </summary>
    Private Sub tsmiPretFavoriteManopera_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretActualFavoriteManopera.CheckedChanged _
                                                                                                           , tsmiPretMaximFavoriteManopera.CheckedChanged _
                                                                                                           , tsmiPretMediuFavoriteManopera.CheckedChanged _
                                                                                                           , tsmiPretMinimFavoriteManopera.CheckedChanged
        Dim tsmiChecked As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        If tsmiChecked.Checked Then
            Me.tsmiPreturiFavoriteManopera.Tag = tsmiChecked
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretFavoritAutomat") = tsmiChecked.Text
        End If
    End Sub


    ''' <summary>
    ''' Makes the reference submenu behave like a radio group by checking only the item whose Text
    ''' equals the clicked one. That check fires CheckedChanged, which updates the Tag. The clicked
    ''' item's own _Click handler also runs, so one click both applies the price and remembers the
    ''' choice.
    ''' </summary>
    Private Sub tsmiPretReferintaManopera_Items_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretActualReferintaManopera.Click _
                                                                                                    , tsmiPretMaximReferintaManopera.Click _
                                                                                                    , tsmiPretMediuReferintaManopera.Click _
                                                                                                    , tsmiPretMinimReferintaManopera.Click

        For Each tsmi As ToolStripItem In Me.tsmiPreturiReferintaManopera.DropDownItems
            If TypeOf tsmi Is ToolStripMenuItem Then
                If tsmi.Text = CType(sender, ToolStripItem).Text Then
                    CType(tsmi, ToolStripMenuItem).Checked = True
                Else
                    CType(tsmi, ToolStripMenuItem).Checked = False
                End If
            End If
        Next

        setareTipPretAutomat()
    End Sub

    ''' <summary>
    ''' Same radio-style exclusivity for the favourite submenu, followed by setareTipPretAutomat.
    ''' </summary>
    Private Sub tsmiPretFavoriteManopera_Items_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretActualFavoriteManopera.Click _
                                                                                                    , tsmiPretMaximFavoriteManopera.Click _
                                                                                                    , tsmiPretMediuFavoriteManopera.Click _
                                                                                                    , tsmiPretMinimFavoriteManopera.Click

        For Each tsmi As ToolStripItem In Me.tsmiPreturiFavoriteManopera.DropDownItems
            If TypeOf tsmi Is ToolStripMenuItem Then
                If tsmi.Text = CType(sender, ToolStripItem).Text Then
                    CType(tsmi, ToolStripMenuItem).Checked = True
                Else
                    CType(tsmi, ToolStripMenuItem).Checked = False
                End If
            End If
        Next

        setareTipPretAutomat()
    End Sub


    ''' <summary>
    ''' Clicking the parent re-runs the remembered variant. It builds the method name from the
    ''' stored item's Name plus "_Click" and invokes it late-bound, passing the parent as sender.
    ''' The target must be a public method of this form with exactly that name. Nothing happens
    ''' until some item has been checked.
    ''' </summary>
    Private Sub tsmiPreturiReferintaFavoriteManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreturiReferintaManopera.Click
        If CType(sender, ToolStripMenuItem).Tag IsNot Nothing Then
            CallByName(Me, CType(CType(sender, ToolStripMenuItem).Tag, ToolStripMenuItem).Name & "_Click", CallType.Method, sender, e)
        End If
    End Sub

    Private Sub tsmiPreturiFavoriteFavoriteManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreturiFavoriteManopera.Click
        If CType(sender, ToolStripMenuItem).Tag IsNot Nothing Then
            CallByName(Me, CType(CType(sender, ToolStripMenuItem).Tag, ToolStripMenuItem).Name & "_Click", CallType.Method, sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The variant handlers below have no Private modifier, so they are public and reachable
    ''' through CallByName. All of them apply only to the selected rows: Actual goes to
    ''' PretManoperaActual, and Maxim, Mediu and Minim go to the aggregate method.
    ''' </summary>
    Sub tsmiPretActualReferintaManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretActualReferintaManopera.Click
        PretManoperaActual(True, tipAplicarePret.Selectie)
    End Sub

    Sub tsmiPretActualFavoriteManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretActualFavoriteManopera.Click
        PretManoperaActual(False, tipAplicarePret.Selectie)
    End Sub

    Sub tsmiPretMaximReferintaManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMaximReferintaManopera.Click
        pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.MAX, True, tipAplicarePret.Selectie)
    End Sub

    Sub tsmiPretFavoriteReferintaManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMaximFavoriteManopera.Click
        pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.MAX, False, tipAplicarePret.Selectie)
    End Sub

    Sub tsmiPretMediuReferintaManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMediuReferintaManopera.Click
        pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.AVG, True, tipAplicarePret.Selectie)
    End Sub

    Sub tsmiPretMediuFavoriteManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMediuFavoriteManopera.Click
        pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.AVG, False, tipAplicarePret.Selectie)
    End Sub

    Sub tsmiPretMinimReferintaManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMinimReferintaManopera.Click
        pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.MIN, True, tipAplicarePret.Selectie)
    End Sub

    Sub tsmiPretMinimFavoriteManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMinimFavoriteManopera.Click
        pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.MIN, False, tipAplicarePret.Selectie)
    End Sub


    ''' <summary>
    ''' Applies a user-entered price and currency to a group of labour rows. The group is every row
    ''' whose DenumireAlternativa starts with the first space-separated word of the current row's
    ''' DenumireAlternativa.
    ''' </summary>
    Private Sub PretulMeu_PeGrupaManopera()
        If Me.dgvListaPreturiManopera.CurrentRow Is Nothing Then Exit Sub

        Dim msgBox As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretgrupabp)

        ' Always-on-top is turned off while the modal dialog is shown. On OK it is turned back on
        ' immediately, and again at the end, so the final call also covers Cancel.
        Dezactivare_AlwaysOnTop_Caracteristici()

        If msgBox.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            Dim cnConstructii As SqlConnection
            Dim sqlQuery As String

            Dim CoduriDeviz As String = getCoduriDeviz()

            Dim UnitateCod As String = CStr(Me.dgvListaPreturiManopera.CurrentRow.Cells(Me.dgvtbcManopera_DenumireAlternativa.Name).Value)
            ' For example, "ABC 12" yields "ABC" and the pattern LIKE 'ABC %'. A name consisting
            ' of the bare word with no trailing space does not match that pattern.
            Dim Unitate As String = UnitateCod.Split(CChar(" "))(0)
            Dim strDecontare As String = ""
            If _tipLista = enum_TipEditor.Decontare Then strDecontare = "Decontare"

            sqlQuery = _
            "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
            "   SET PretUnitar" & strDecontare & "=" & utilDB.VirgulaInPunctDec(msgBox.Suma) & vbCrLf & _
            "       , Moneda" & strDecontare & "='" & utilDB.OptimizareStrForSql(msgBox.Moneda, True) & "'" & vbCrLf & _
            "       , SursaPret" & strDecontare & "='" & utilListePreturi.SursaPret.NouIntrodusNou.ToString & "'" & vbCrLf & _
            "       , DataSetarePret" & strDecontare & "=GETDATE() " & vbCrLf & _
            "       , IndexPretReferinta" & strDecontare & " = 0" & vbCrLf & _
            "       , codPretSursa" & strDecontare & " = 0 " & vbCrLf & _
            "   WHERE DenumireAlternativa LIKE '" & utilDB.OptimizareStrForSql(Unitate, True) & " %' " & vbCrLf & _
            "       AND codDeviz IN (" & CoduriDeviz & ") AND Tip = 2"


            ' A single UPDATE statement goes through utilDB.executeNonQuery on a new connection,
            ' with no explicit transaction.
            cnConstructii = New SqlConnection(utilDB.dataBaseConnectionString)

            utilDB.executeNonQuery(sqlQuery, cnConstructii)

            fillManopera()
            EnableBtnSalvare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Same dialog-driven price entry as the group version, but without the name filter: every Tip
    ''' = 2 row in the listed estimates gets the price.
    ''' </summary>
    Private Sub PretulMeu_PeToataManopera()
        If Me.dgvListaPreturiManopera.CurrentRow Is Nothing Then Exit Sub

        Dim msgBox As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretidenticbp)

        Dezactivare_AlwaysOnTop_Caracteristici()

        If msgBox.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            Dim cnConstructii As SqlConnection
            Dim sqlQuery As String

            Dim CoduriDeviz As String = getCoduriDeviz()

            Dim strDecontare As String = ""
            If _tipLista = enum_TipEditor.Decontare Then strDecontare = "Decontare"

            sqlQuery = _
            "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
            "   SET PretUnitar" & strDecontare & "=" & utilDB.VirgulaInPunctDec(msgBox.Suma) & vbCrLf & _
            "       , Moneda" & strDecontare & "='" & utilDB.OptimizareStrForSql(msgBox.Moneda, True) & "'" & vbCrLf & _
            "       , SursaPret" & strDecontare & "='" & utilListePreturi.SursaPret.NouIntrodusNou.ToString & "'" & vbCrLf & _
            "       , DataSetarePret" & strDecontare & "=GETDATE() " & vbCrLf & _
            "       , IndexPretReferinta" & strDecontare & " = 0" & vbCrLf & _
            "       , codPretSursa" & strDecontare & " = 0" & vbCrLf & _
            "   WHERE codDeviz IN (" & CoduriDeviz & ") " & vbCrLf & _
            "       AND Tip = 2"


            cnConstructii = New SqlConnection(utilDB.dataBaseConnectionString)
            utilDB.executeNonQuery(sqlQuery, cnConstructii)

            fillManopera()
            EnableBtnSalvare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Applies a user-entered price to each selected grid row inside one transaction. Unlike the
    ''' other price paths, it does not check for read-only cells or deleted-resource codes.
    ''' </summary>
    Private Sub PretulMeu_PeSelectieManopera()
        If Me.dgvListaPreturiManopera.SelectedRows.Count = 0 Then Exit Sub

        Dim CoduriDeviz As String = getCoduriDeviz()

        Dim msgBox As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretulmeumanopera, "Pretul meu", "Introduceti pretul pentru manopera!")

        Dezactivare_AlwaysOnTop_Caracteristici()

        If msgBox.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            Dim cnConstructii As New SqlConnection(utilDB.dataBaseConnectionString)
            cnConstructii.Open()
            Dim trSqlPreturi As SqlTransaction = cnConstructii.BeginTransaction
            Try
                For Each rowM As DataGridViewRow In Me.dgvListaPreturiManopera.SelectedRows

                    Dim strDecontare As String = ""
                    If _tipLista = enum_TipEditor.Decontare Then strDecontare = "Decontare"

                    ' The bound row supplies the match keys. Each UPDATE targets temp rows with
                    ' the same codResursa, Cod, DenumireAlternativa and UM in the listed
                    ' estimates.
                    Dim rowResursa As dsListaPreturi.ManoperaRow = CType(CType(rowM.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)

                    ' DataSetarePret gets today's client date rather than GETDATE(). The statement
                    ' also zeroes the ConsultOfertaMat, OfertaNoua, PretManoperaNou and
                    ' PretUtilajNou columns, which the other price paths leave alone.
                    Dim sqlQuery As String = _
                    "UPDATE " & _denumTabelResursaTMP & " SET PretUnitar" & strDecontare & "=" & utilDB.VirgulaInPunctDec(msgBox.Suma) & ", Moneda" & strDecontare & "='" & utilDB.OptimizareStrForSql(msgBox.Moneda, True) & "', DataSetarePret" & strDecontare & "=" & Optim.DataInString(Date.Today) & ",  SursaPret" & strDecontare & "='" & utilListePreturi.SursaPret.NouIntrodusNou.ToString & "', ConsultOfertaMat = 0, OfertaNoua = 0, PretManoperaNou = 0, PretUtilajNou = 0, IndexPretReferinta" & strDecontare & " = 0, codPretSursa" & strDecontare & " = 0 WHERE codResursa=" & rowResursa.codResursa.ToString & " AND codDeviz IN(" & CoduriDeviz & ")"
                    sqlQuery &= " AND Cod='" & utilDB.OptimizareStrForSql(rowResursa.Cod.ToString, False) & "' AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(rowResursa.DenumireAlternativa.ToString, False) & "' AND UM='" & utilDB.OptimizareStrForSql(rowResursa.UM.ToString, False) & "'"

                    utilDB.executeNonQuery(sqlQuery, cnConstructii, trSqlPreturi)
                Next

                ' The commit is followed by the same swallowed rollback attempt in the Finally,
                ' which only has an effect when the loop failed.
                trSqlPreturi.Commit()

            Finally
                Try
                    trSqlPreturi.Rollback()
                Catch
                End Try

                cnConstructii.Close()
            End Try

        End If
        ' Reactivation, the save button update and the refresh run here whether the dialog
        ' returned OK or not.
        Reactivare_AlwaysOnTop_Caracteristici()

        EnableBtnSalvare()
        fillManopera()
    End Sub

End Class
