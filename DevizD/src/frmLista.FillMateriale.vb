' Loads, converts and saves material prices for the price-list form. Material rows are read into a
' typed table, and setareExpresiiMaterial attaches computed columns that convert offer, settlement
' and freight prices into the display currency. That one table feeds both the materials grid and
' the freight grid. After a save, ExecPostSalvare commits the caller's transaction, may rebuild
' the temporary resource table, and recalculates the affected devize. Price uniformization changes
' the temporary table, can save before and after, and resets price indexes in its own transaction.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.dsListaPreturi

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region "Atribute"


#End Region

#Region "Proprietati"

#End Region

#Region "Metode"

#Region "Implementare var"

    ''' <summary>
    ''' Without a BackgroundWorker the progress bar is updated directly. With one, the value goes
    ''' through ReportProgress and the index travels as the user state, so the worker's
    ''' ProgressChanged handler must read it from there.
    ''' </summary>
    Private Sub RaporteazaProgresSalvare(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal index As String, ByVal valoare As Integer)
        If bgw Is Nothing Then
            Me.SeteazaProgressBar(index, valoare)
        Else
            bgw.ReportProgress(valoare, index)
        End If
    End Sub

    ''' <summary>
    ''' Runs after the save statements have gone through the caller's transaction, and commits that
    ''' transaction itself. The caller must not commit it again. The steps after the commit depend
    ''' on the saved data already being visible.
    ''' </summary>
    Private Sub ExecPostSalvare(ByRef cnn As SqlConnection, ByVal tran As SqlTransaction, ByVal coduriDeviz As String, ByVal stergereTabelTemporar As Boolean)
        Dim cmd As New SqlClient.SqlCommand("", cnn, tran)
        ' The command timeout is taken from the connection timeout, because recalculating whole
        ' structures can take longer than the default.
        cmd.CommandTimeout = cnn.ConnectionTimeout

        ' Investment totals are only handled when offer prices are edited outside a deviz form. In
        ' that case the changes may touch any substructure, so the work starts from the top node.
        If Me._tipLista = enum_TipEditor.listaPreturiOferta AndAlso Me._formularDeviz Is Nothing Then
            Dim codNod As Long = getCodNodTop(Me._codStructura)
            ' With automatic calculation on, every deviz under the top node and its substructures
            ' is recalculated. Otherwise the top structure is only flagged with
            ' InvestitieCalculata=0, and the totals are computed later.
            If SetariFormatare.CalculAutomatInvestitie = True Then
                'deoarece la salvarea listei nu cunosc neaparat modificarile la nivel de substructuri, recalculez tot de
                'la nivel de noduri de sus ierarhic
                UtilCalculDecontDeviz.CalculareDevize(UtilInv.getCoduriDeviz(codNod.ToString & UtilInv.getCoduriSubStructuri(codNod.ToString, cnn, tran, True), cnn, tran), cmd, True)
            Else
                cmd.CommandText = "       UPDATE Structura " & vbCrLf & _
                    "       SET InvestitieCalculata=0 " & vbCrLf & _
                    "       WHERE codStructura=" & codNod
                cmd.ExecuteNonQuery()
            End If
        End If

        ' The commit comes before the temporary table is dropped and before the later
        ' recalculation. After this point nothing above can be rolled back.
        tran.Commit()

        ' The temporary resource table is rebuilt only when the caller keeps it and a change such
        ' as uniformization has marked it stale. It is dropped if it exists, refilled, the flag is
        ' cleared, and the resource grids are reloaded.
        If stergereTabelTemporar = False AndAlso _refillResurseTMP Then
            cmd.CommandText = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & Me._denumTabelResursaTMP & "]') AND type in (N'U'))" & vbCrLf & _
                "DROP TABLE [dbo].[" & Me._denumTabelResursaTMP & "]"
            cmd.ExecuteNonQuery()
            fillResursaTmp()
            _refillResurseTMP = False
            fillResurse()
        End If

        ' An empty code list skips recalculation. Otherwise coduriDeviz is a comma-separated list
        ' of deviz codes handed to CalculareDevize.
        If coduriDeviz.Length > 0 Then
            Cursor = Cursors.WaitCursor
            UtilCalculDecontDeviz.CalculareDevize(coduriDeviz, cmd)


            ' The open deviz form is refreshed only when exactly one code was saved. A list
            ' without a comma is converted with CLng, so it must be a single number. The form then
            ' recalculates, is marked as needing a save, and records an undo step.
            If Me._formularDeviz IsNot Nothing AndAlso coduriDeviz.Contains(",") = False AndAlso frmDeviz.IsInstanceDevizDuplicated(CLng(coduriDeviz)) = True Then
                Me._formularDeviz.tsbtnCalcul_Click(Nothing, Nothing)
                Me._formularDeviz.SetSaveRequired = True
                Me._formularDeviz.addUndoPoint("Editare lista preturi")
            End If
            Cursor = Cursors.Default
        End If

        ' Disabling the save button marks the list as having no pending changes.
        tsbtnSalvare.Enabled = False
    End Sub


#End Region

    ''' <summary>
    ''' Only offer price lists that are not read-only can be uniformized. Each refusal shows a
    ''' message and returns without changing anything.
    ''' </summary>
    Private Sub UniformizarePreturi()
        If Me._tipLista <> enum_TipEditor.listaPreturiOferta Then
            MessageBox.Show("Aceasta operatie este permisa doar pt resursele devizelor din oferta !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If Me._doarInCitire = True Then
            MessageBox.Show("Operatia de uniformizare nu poate avea loc, deoarece este deschisa in mod citire", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' An empty code list leaves the method without asking the user anything.
        Dim codDeviz As String = Me.getCoduriDeviz

        If Me._tipLista = enum_TipEditor.listaPreturiOferta Then
            If codDeviz.Length > 0 Then
                Dim tipUniformizarePreturi As frmTipUniformizare.enum_TipUniformizare
                Dim tipComasareResurse As frmTipUniformizare.enum_TipComasareResurse
                ' The dialog sets both ByRef values. Nu means the user declined, and the method
                ' then does nothing.
                deAcordUniformizare(tipUniformizarePreturi, tipComasareResurse)
                If tipUniformizarePreturi <> frmTipUniformizare.enum_TipUniformizare.Nu Then
                    If tipUniformizarePreturi = frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat Then
                        ' A weighted average reads the prices stored in the database, so unsaved
                        ' edits are saved first. The question appears only if there are pending
                        ' changes. The save on the next line runs either way.
                        If tsbtnSalvare.Enabled Then
                            If MessageBox.Show("Pentru a putea apela functia de uniformizare de tip Pret mediu ponderat," & vbCrLf & _
                                               "va trebui sa salvam preturile din baza de pret !" & vbCrLf & _
                                               "Continuam cu o salvare preturilor dupa care cu uniformizarea preturilor ?", _
                                               "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                Return
                            End If
                        End If
                        Me.salvareModificariDacaNuReadOnly(False, Nothing)
                    End If


                    Me.Cursor = Cursors.WaitCursor
                    ' Uniformization writes into the temporary resource table. The flag set next
                    ' makes a later save rebuild that table from the database.
                    utilEdDev.UniformizareResurseDevize(codDeviz, Me._denumTabelResursaTMP, tipUniformizarePreturi, tipComasareResurse)
                    Me._refillResurseTMP = True

                    fillResurse()


                    ' Uniformized prices count as unsaved changes. The save button is enabled only
                    ' if this list type allows editing prices.
                    Dim permitEditarePreturi As Boolean = frmDeviz.PermitEditarePreturi(Me._tipLista)
                    tsbtnSalvare.Enabled = permitEditarePreturi
                    Me.Cursor = Cursors.Default

                    ' After a weighted average the price indexes are reset to 0 in one
                    ' transaction. If that fails, it is rolled back, the error is shown and the
                    ' save below is skipped.
                    If tipUniformizarePreturi = frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat Then
                        Dim cnn As New SqlClient.SqlConnection(dataBaseConnectionString)
                        cnn.Open()
                        Dim tran As SqlTransaction = cnn.BeginTransaction
                        Try
                            Me.resetSporPretArticol(codDeviz, cnn, tran)
                            tran.Commit()
                        Catch ex As Exception
                            tran.Rollback()
                            MessageBox.Show("Resetarea indicilor de pret nu a putut fi efectuata !" & vbCrLf & ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return
                        Finally
                            cnn.Close()
                        End Try

                        Me.salvareModificariDacaNuReadOnly(False, Nothing)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two SET clauses are built. The Index* columns go to the three article tables, and the
    ''' Index*Articol columns go to Structura and Deviz. All updates run on the caller's connection
    ''' and transaction.
    ''' </summary>
    Private Sub resetSporPretArticol(ByRef coduriDeviz As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim strAsignValoareStr, strAsignValoareDeviz As String
        strAsignValoareStr = String.Empty
        strAsignValoareDeviz = String.Empty

        strAsignValoareStr &= "  IndexMaterial = 0"
        strAsignValoareStr &= ", IndexManopera = 0"
        strAsignValoareStr &= ", IndexUtilaj = 0"
        strAsignValoareStr &= ", IndexTransport = 0"

        strAsignValoareDeviz &= "  IndexMaterialArticol = 0"
        strAsignValoareDeviz &= ", IndexManoperaArticol = 0"
        strAsignValoareDeviz &= ", IndexUtilajArticol = 0"
        strAsignValoareDeviz &= ", IndexTransportArticol = 0"

        ' coduriDeviz is placed directly inside an IN (...) list. It must be a non-empty,
        ' comma-separated list of numeric codes, or the SQL fails.
        Me.asignValoareArticoleDeviz(strAsignValoareStr, coduriDeviz, cnn, tran)
        Me.asignValoareSporStructura(strAsignValoareDeviz, coduriDeviz, cnn, tran)
    End Sub

    ''' <summary>
    ''' Resets the given columns for both the structures that own the listed devize and the Deviz
    ''' rows themselves. Structura is reached through an inner join on codStructura, so a structure
    ''' without a listed deviz is left untouched.
    ''' </summary>
    Private Sub asignValoareSporStructura(ByVal strAsignValoare As String, ByRef coduriDeviz As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim sql As String
        sql = " UPDATE Structura " & vbCrLf & _
            " SET " & strAsignValoare & vbCrLf & _
            " FROM Structura S " & vbCrLf & _
            " INNER JOIN Deviz D ON S.codStructura=D.codStructura " & vbCrLf & _
            " WHERE D.codDeviz IN (" & coduriDeviz & ")"
        utilDB.executeNonQuery(sql, cnn, tran)

        sql = " UPDATE Deviz " & vbCrLf & _
            " SET " & strAsignValoare & vbCrLf & _
            " WHERE codDeviz IN (" & coduriDeviz & ")"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Applies the same SET clause to the three article tables. Each one is filtered by its own
    ''' codDeviz column, and all three statements share the caller's transaction.
    ''' </summary>
    Private Sub asignValoareArticoleDeviz(ByVal strAsignValoare As String, ByRef coduriDeviz As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim sql As String
        sql = " UPDATE GrupResursaParinti " & vbCrLf & _
            " SET " & strAsignValoare & vbCrLf & _
            " WHERE codDeviz IN (" & coduriDeviz & ")"
        utilDB.executeNonQuery(sql, cnn, tran)

        sql = " UPDATE Link_GrupResursa_Resursa " & vbCrLf & _
            " SET " & strAsignValoare & vbCrLf & _
            " WHERE codDeviz IN (" & coduriDeviz & ")"
        utilDB.executeNonQuery(sql, cnn, tran)

        sql = " UPDATE Link_Deviz_GrupResursa " & vbCrLf & _
            " SET " & strAsignValoare & vbCrLf & _
            " WHERE codDeviz IN (" & coduriDeviz & ")"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub

    ''' <summary>
    ''' Shows the frmTipUniformizare dialog, which returns the user's choice of price uniformization
    ''' and resource merging through the two ByRef arguments.
    ''' </summary>
    Private Shared Sub deAcordUniformizare(ByRef tipUniformizarePreturi As frmTipUniformizare.enum_TipUniformizare, ByRef tipComasareResurse As frmTipUniformizare.enum_TipComasareResurse)
        frmTipUniformizare.Show(tipUniformizarePreturi, tipComasareResurse)
    End Sub

    ''' <summary>
    ''' Rebuilds the temporary resource table from the initial deviz codes and the settlement codes
    ''' of this form. A timing checkpoint is logged after the codes are read.
    ''' </summary>
    Private Sub fillResursaTmp()
        Dim coduriDeviz As String = getCoduriDevizInitial()
        frmWinDocBase.frmCronometru_timpIntermediar("getcoduri deviz initial")

        utilListePreturi.fillResursaTmp(Me._denumTabelResursaTMP, Me._tipLista, coduriDeviz, Me._coduriDecont)
    End Sub

    ''' <summary>
    ''' Fills the temporary table for the given devize on a connection the caller supplies. conditie
    ''' is passed through unchanged as an extra filter.
    ''' </summary>
    Private Sub FillREsursaTMPCuResurse(ByVal coduriDeviz As String, ByVal cnn As System.Data.SqlClient.SqlConnection, ByVal conditie As String)
        utilListePreturi.FillREsursaTMPCuResurse(Me._denumTabelResursaTMP, coduriDeviz, Me._coduriDecont, Me._tipLista, cnn, conditie)
    End Sub

    ''' <summary>
    ''' Reloads the materials table from the database and rebinds it. The selected rows, the current
    ''' material and the column sort are kept across the reload.
    ''' </summary>
    Public Sub fillMateriale()
        ' Selection and the current row's code are saved before the grid is unbound, because
        ' clearing DataSource loses them. The CLng call assumes the current row has a non-null
        ' resource code.
        Dim coduriResurseSelectate As ArrayList = getCoduriResurseSelectateGrid(dgvListaPreturiMateriale.Name)

        Dim codMaterial As Long = -1
        If Me.dgvListaPreturiMateriale.CurrentRow IsNot Nothing Then
            codMaterial = CLng(Me.dgvListaPreturiMateriale.CurrentRow.Cells(Me.dgvtbcMaterial_codResursa.Name).Value)
        End If

        ' The grid's sort column is saved so it can be reapplied as a DefaultView sort on the new
        ' table, using its DataPropertyName and direction.
        Dim coloanaCurenta As DataGridViewColumn = Me.dgvListaPreturiMateriale.SortedColumn
        Dim ordineSortare As System.Windows.Forms.SortOrder = Me.dgvListaPreturiMateriale.SortOrder

        ' The grid is unbound before a new table replaces the old one, so it never shows rows from
        ' a table that is being thrown away.
        Me.dgvListaPreturiMateriale.DataSource = Nothing
        Me._dtMateriale = New dsListaPreturi.MaterialeDataTable()


        Dim coduriDeviz As String = getCoduriDeviz()

        Dim sql As String = utilListePreturi.getSQLFillMaterialeListaPreturi(coduriDeviz, "0", Me._denumTabelResursaTMP, Me._tipLista)

        Dim da As New SqlClient.SqlDataAdapter(sql, dataBaseConnectionString)
        da.Fill(Me._dtMateriale)
        Me.stpNumarRes.Text = "Numar materiale : " & Me._dtMateriale.Rows.Count

        ' Expressions must be attached before the loop below reads PretUnitarIn and
        ' PretUnitarInDecontare, because those columns exist only as expressions.
        setareExpresiiMaterial()

        ' The update index is stored per row only in the Revizuire, ExecutieSimplificata and
        ' ActualizareConsum start modes.
        If Array.IndexOf(New enum_pornireInitialaListeResurse() {enum_pornireInitialaListeResurse.Revizuire, enum_pornireInitialaListeResurse.ExecutieSimplificata, enum_pornireInitialaListeResurse.ActualizareConsum}, Me._pornireInitialaListeResurse) >= 0 Then
            For Each row As dsListaPreturi.MaterialeRow In Me._dtMateriale.Select()
                ' If either currency is missing or the two differ, the converted prices are
                ' compared. Otherwise the raw prices are compared. Example: PretUnitar 10 and
                ' PretUnitarDecontare 12 in the same currency give an index of 1.2. A zero
                ' denominator gives 0.
                If row.IsMonedaNull OrElse row.IsMonedaDecontareNull OrElse row.Moneda <> row.MonedaDecontare Then
                    If row.PretUnitarIn <> 0 Then
                        row.IndiceActualizare = row.PretUnitarInDecontare / row.PretUnitarIn
                    Else
                        row.IndiceActualizare = 0
                    End If
                Else
                    If row.PretUnitar <> 0 Then
                        row.IndiceActualizare = row.PretUnitarDecontare / row.PretUnitar
                    Else
                        row.IndiceActualizare = 0
                    End If
                End If
            Next
        End If

        ' Cell-change handlers are switched off during rebinding, so binding does not count as a
        ' user edit. They are switched back on after both grids are bound.
        Me._dgvListaPreturiMateriale_CellValueChanged_HandlerEnabled = False
        Me._dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled = False

        If Not IsNothing(coloanaCurenta) Then
            Me._dtMateriale.DefaultView.Sort = coloanaCurenta.DataPropertyName & IIf(ordineSortare = Windows.Forms.SortOrder.Descending, " DESC", " ASC").ToString
        End If

        Me.dgvListaPreturiMateriale.AutoGenerateColumns = False
        Me.dgvListaPreturiFraht.AutoGenerateColumns = False

        Me.dgvListaPreturiMateriale.DataSource = Me._dtMateriale

        ' The freight grid is bound to the same table, so freight edits and material edits change
        ' the same rows.
        Me.dgvListaPreturiFraht.DataSource = Me._dtMateriale

        Me._dgvListaPreturiMateriale_CellValueChanged_HandlerEnabled = True
        Me._dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled = True

        ' Reselects the saved rows and the saved current material in the reloaded grid.
        Me.selecteazaResurse(dgvListaPreturiMateriale.Name, coduriResurseSelectate, codMaterial)

        fillFurnizori()


        ' Each row is painted once here. RowPrePaint repaints rows as they are drawn later.
        For i As Integer = 0 To Me.dgvListaPreturiMateriale.RowCount - 1
            Me.deseneazaLinie(Me.dgvListaPreturiMateriale, i, enum_TipResursaSelectat.Material)
        Next
    End Sub

    ''' <summary>
    ''' Styles each materials row just before it is painted.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvListaPreturiMateriale.RowPrePaint
        Me.deseneazaLinie(sender, e.RowIndex, enum_TipResursaSelectat.Material)
    End Sub

    ''' <summary>
    ''' Rebuilds the supplier list from two sources: partners with F in Atribute, and suppliers
    ''' already found in the temporary resource table.
    ''' </summary>
    Private Sub fillFurnizori()
        DsListaPreturi1.Furnizori.Clear()

        ' Rows are grouped by name, so each supplier name appears once with its highest code.
        ' Example: a name with code 5 in Parteneri and code 9 in the temporary table gives code 9.
        ' Temporary rows without a codPartener are left out.
        Dim sql As String = "   SELECT MAX(ParteneriToti.codPartener) AS codPartener, ParteneriToti.Denumire " & vbCrLf & _
                            "   FROM " & vbCrLf & _
                            "   (" & vbCrLf & _
                            "           SELECT codPartener, Denumire " & vbCrLf & _
                            "           FROM Parteneri " & vbCrLf & _
                            "           WHERE Atribute LIKE '%F%' " & vbCrLf & _
                            "       UNION ALL" & vbCrLf & _
                            "           SELECT codPartener, Furnizor AS Denumire  " & vbCrLf & _
                            "           FROM " & Me._denumTabelResursaTMP & vbCrLf & _
                            "           WHERE NOT(codPartener IS NULL)" & vbCrLf & _
                            "   ) AS ParteneriToti" & vbCrLf & _
                            "   GROUP BY ParteneriToti.Denumire"

        Dim dataAdapter As New SqlClient.SqlDataAdapter(sql, dataBaseConnectionString)

        dataAdapter.Fill(DsListaPreturi1.Furnizori)
    End Sub

    ''' <summary>
    ''' Attaches the computed columns of the materials table. Every price is converted into the
    ''' display currency Moneda using the exchange rate of the node selected in the tree.
    ''' </summary>
    Private Sub setareExpresiiMaterial()
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim strExpr As String = ""
        Dim CursEuro As Decimal = 1

        ' The centralizing offer list reads no rate and keeps CursEuro at 1. For other list types,
        ' a rate that is missing or zero also becomes 1, so the later 1/CursEuro never divides by
        ' zero.
        If Me._tipLista <> enum_TipEditor.listaPreturiOfertaCentralizator Then
            strExpr = "SELECT ISNULL(Moneda,'lei') AS Moneda, ISNULL(CursEuro,1) AS CursEuro FROM Structura WHERE codStructura = " & _
                trvDevize.SelectedDataSourceNode.DataSource.codNod.ToString
            Dim cmd As New SqlClient.SqlCommand(strExpr, cnn)
            cnn.Open()
            Try
                Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
                Try
                    If dr.Read Then
                        CursEuro = getDecimalValue(dr!CursEuro)
                        If CursEuro = 0 Then CursEuro = 1
                    End If
                Finally
                    dr.Close()
                End Try
            Finally
                cnn.Close()
            End Try
        End If

        'coloanele
        dgvtbcMaterial_PretUnitarIn.HeaderText = "Pret unitar in " & Moneda & " ofertare"
        dgvtbcMaterial_ValoareIn.HeaderText = "Valoare in " & Moneda & " ofertare"
        dgvtbcMaterial_PretUnitarInDecontare.HeaderText = "Pret unitar in " & Moneda & " decontare"
        dgvtbcMaterial_ValoareIndecontare.HeaderText = "Valoare in " & Moneda & " decontare"

        dgvtbcFraht_PretFrahtIn.HeaderText = "Fraht in " & Moneda & " ofertare"
        dgvtbcFraht_ValoareFraht.HeaderText = "Valoare fraht in " & Moneda & " ofertare"
        dgvtbcFraht_PretFrahtIndecontare.HeaderText = "Fraht in " & Moneda & " decontare"
        dgvtbcFraht_ValoareFrahtInDecontare.HeaderText = "Valoare fraht in " & Moneda & " decontare"

        With Me._dtMateriale
            ' Conversion factor: 1 when the row currency equals Moneda, 1/CursEuro when Moneda is
            ' euro and the row is in lei, and CursEuro in every other case. Example with CursEuro
            ' 5: 50 lei shown in euro gives 10, and 10 euro shown in lei gives 50.
            strExpr = "PretUnitar * IIF( Moneda='" & Moneda & _
                "',1,IIF('" & Moneda & "' = 'euro' AND Moneda = 'lei',1/" & VirgulaInPunctDec(CursEuro) & "," & _
                VirgulaInPunctDec(CursEuro) & ") )"
            ' Each expression is wrapped in IIF(... IS NULL, 0, ...), so null prices or quantities
            ' show as 0 instead of empty.
            .PretUnitarInColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"
            strExpr = .PretUnitarInColumn.ColumnName & "*" & .CantitateColumn.ColumnName
            .ValoareInColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"

            If Me._CalculeazaPonderi = True Then
                ' The total is computed once, at this moment, and written into the expression as a
                ' literal. Later edits change each row's value but not this divisor, until the
                ' method runs again. The weight is the row's share of that total, in percent.
                Dim valRes As Decimal = getDecimalValue(Me._dtMateriale.Compute("SUM(" & .ValoareInColumn.ColumnName & ")", ""))
                strExpr = "IIF(SUM(" & .ValoareInColumn.ColumnName & ")=0,0," & .ValoareInColumn.ColumnName & "/" & VirgulaInPunctDec(valRes) & " * 100)"
                If Me.tsbtnCalculeazaPonderiPreturi.CheckOnClick = True Then
                    .PondereColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"
                End If
            End If

            ' Planned weight uses Cantitate. Settled weight uses realized plus additional
            ' quantity. Nulls count as 0.
            strExpr = "ISNULL(" & .CantitateColumn.ColumnName & ",0)*ISNULL(" & .GreutateUnitarColumn.ColumnName & ",0)"
            .GreutateTotalaColumn.Expression = strExpr
            strExpr = "ISNULL(" & .GreutateUnitarColumn.ColumnName & ", 0)*(ISNULL(" & .CantitateRealizataColumn.ColumnName & ",0)+ISNULL(" & .CantitateSuplimentaraColumn.ColumnName & ",0))"
            .GreutateTotalaDecontataColumn.Expression = strExpr


            strExpr = .PretUnitarDecontareColumn.ColumnName & "* IIF( " & .MonedaDecontareColumn.ColumnName & "='" & _
                Moneda & "',1,IIF('" & Moneda & "' = 'euro' AND " & .MonedaDecontareColumn.ColumnName & _
                " = 'lei',1/" & VirgulaInPunctDec(CursEuro) & "," & _
                VirgulaInPunctDec(CursEuro) & ") )"
            .PretUnitarInDecontareColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"

            ' Follows the same rule as the update index in fillMateriale. Different currencies
            ' compare converted prices, equal currencies compare raw prices, and a zero
            ' denominator gives 0.
            strExpr = "IIF(" & .MonedaColumn.ColumnName & "<>" & .MonedaDecontareColumn.ColumnName & ", IIF(" & _
                .PretUnitarInColumn.ColumnName & "=0,0," & .PretUnitarInDecontareColumn.ColumnName & "/" & _
                .PretUnitarInColumn.ColumnName & "), IIF(" & .PretUnitarColumn.ColumnName & "=0,0," & _
                .PretUnitarDecontareColumn.ColumnName & "/" & .PretUnitarColumn.ColumnName & "))"

            .CoeficientRevizuireColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"

            ' Settled value is the converted settlement price times realized plus additional
            ' quantity, with nulls treated as 0.
            strExpr = "ISNULL(" & .PretUnitarInDecontareColumn.ColumnName & ",0)*(ISNULL(" & _
                .CantitateRealizataColumn.ColumnName & ",0)+" & "ISNULL(" & _
                .CantitateSuplimentaraColumn.ColumnName & ",0))"
            .ValoareInDecontareColumn.Expression = strExpr

            strExpr = .PretFrahtColumn.ColumnName & "* IIF( " & .MonedaFrahtColumn.ColumnName & "='" & _
                Moneda & "',1,IIF('" & Moneda & "' = 'euro' AND " & .MonedaFrahtColumn.ColumnName & _
                " = 'lei',1/" & VirgulaInPunctDec(CursEuro) & "," & _
                VirgulaInPunctDec(CursEuro) & ") )"

            .PretUnitarFrahtInColumn.Expression = "IIF(" & strExpr & " IS NULL,0," & strExpr & ")"
            ' Freight value is total weight divided by 1000, times the converted freight price,
            ' times the distance. Example: weight 2000, price 3, distance 50 give 2 × 3 × 50 =
            ' 300.
            strExpr = .GreutateTotalaColumn.ColumnName & "/1000 * " & _
                .PretUnitarFrahtInColumn.ColumnName & "*" & .DistantaFrahtColumn.ColumnName
            .ValoareFrahtInColumn.Expression = "IIF(" & strExpr & " IS NULL,0," & strExpr & ")"

            If Me._CalculeazaPonderi = True Then
                Dim valRes As Decimal = getDecimalValue(Me._dtMateriale.Compute("SUM(" & .ValoareFrahtInColumn.ColumnName & ")", ""))
                strExpr = "IIF(SUM(" & .ValoareFrahtInColumn.ColumnName & ")=0,0," & .ValoareFrahtInColumn.ColumnName & "/" & VirgulaInPunctDec(valRes) & " * 100)"
                If Me.tsbtnCalculeazaPonderiPreturi.CheckOnClick = True Then
                    .PondereFrahtColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"
                End If
            End If

            strExpr = .PretFrahtDecontareColumn.ColumnName & "* IIF( " & .MonedaFrahtDecontareColumn.ColumnName & "='" & _
                Moneda & "',1,IIF('" & Moneda & "' = 'euro' AND " & .MonedaFrahtDecontareColumn.ColumnName & " = 'lei',1/" & _
                VirgulaInPunctDec(CursEuro) & "," & _
                VirgulaInPunctDec(CursEuro) & ") )"
            .PretUnitarFrahtInDecontareColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"

            strExpr = "IIF(" & .MonedaFrahtColumn.ColumnName & "<>" & .MonedaFrahtDecontareColumn.ColumnName & ", IIF(" & _
                .PretUnitarFrahtInColumn.ColumnName & "=0,0," & .PretUnitarFrahtInDecontareColumn.ColumnName & "/" & _
                .PretUnitarFrahtInColumn.ColumnName & "), IIF(" & .PretFrahtColumn.ColumnName & "=0,0, " & _
                .PretFrahtDecontareColumn.ColumnName & "/" & .PretFrahtColumn.ColumnName & "))"
            .CoeficientRevizuireFrahtColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"

            strExpr = .GreutateTotalaDecontataColumn.ColumnName & "/1000 * " & _
                .PretUnitarFrahtInDecontareColumn.ColumnName & "*" & .DistantaFrahtColumn.ColumnName

            .ValoareFrahtInDecontareColumn.Expression = "IIF(" & strExpr & " IS NULL,0, " & strExpr & ")"

            ' The displayed price type comes from getExpresieTipPretAfisat as a ready-made
            ' expression.
            .TipPretAfisatColumn.Expression = Me.getExpresieTipPretAfisat

        End With

        dgvListaPreturiMateriale.Refresh()
    End Sub

#End Region

End Class
