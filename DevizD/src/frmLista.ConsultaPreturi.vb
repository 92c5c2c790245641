' Sets prices, beneficiary quantities and unit weights for the transport and freight grids of the
' resource price list form. Each action reads the selected grid rows through their bound typed
' dataset rows and builds SQL against the temporary resource table named by _denumTabelResursaTMP.
' That SQL is limited to the estimate codes returned by getCoduriDeviz, and the action then calls
' fillTransport or fillMateriale and EnableBtnSalvare. When _tipLista is Decontare, the suffix
' "Decontare" redirects writes to the settlement columns. Batch updates share one transaction, and
' the Finally block tries Rollback even after Commit, ignoring the error that follows a commit.
' Option Compare Text makes the column-name and tab-name comparisons case-insensitive.
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.dsListaPreturi
Imports GarneTo.Utilitare.dsAnexaListaPreturi
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.ConstBack
Imports GarneTo.Utilitare.utilFisiere
Imports GarneTo.Utilitare.utilListePreturi

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region "Variabile"

#End Region


#Region " NONE "

#Region "ContextMenu"

#Region "Transport"

    ''' <summary>
    ''' Lets the user pick one price for the current transport row in frmConsultaPreturi, where
    ''' favorit chooses favourite or reference search. On OK it reads that PretTransport row by
    ''' CodPret and copies its price, currency and reference index into every matching temp-table
    ''' row of the selected estimates.
    ''' </summary>
    Private Sub consultaPreturi(ByVal favorit As Boolean)

        ' Only the current row is used here, not the whole multi-selection.
        If dgvListaPreturiTransport.CurrentRow Is Nothing Then Exit Sub

        Dim foConsultaPreturi As frmConsultaPreturi
        Dim rowResursa As dsListaPreturi.TransportRow
        rowResursa = CType(CType(dgvListaPreturiTransport.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)

        With rowResursa

            ' Rows whose source code equals the deleted-resource value have no price history to
            ' consult, so the method shows a message and stops.
            If .codSursa = _valoareCodSursa_ResursaStearsa Then
                Dezactivare_AlwaysOnTop_Caracteristici()
                MessageBox.Show("Nu puteti consulta preturile acestei resurse pentru ca a fost stearsa din modulul resurse!")
                Reactivare_AlwaysOnTop_Caracteristici()
                Exit Sub
            End If

            Dim tipCautare As frmConsultaPreturi.enum_Cautare
            If favorit Then
                tipCautare = frmConsultaPreturi.enum_Cautare.TransportFavorite
            Else
                tipCautare = frmConsultaPreturi.enum_Cautare.TransportReferinta
            End If
            ' The two empty strings are passed as is, and the caption shows the row's alternative
            ' name after "Transport : ".
            foConsultaPreturi = New frmConsultaPreturi(.codSursa, "", "", tipCautare, "Transport : " & .DenumireAlternativa)
            Dezactivare_AlwaysOnTop_Caracteristici()
            If foConsultaPreturi.ShowDialog = Windows.Forms.DialogResult.OK Then
                Reactivare_AlwaysOnTop_Caracteristici()

                Dim coduriDeviz As String = getCoduriDeviz()
                ' CodPret is concatenated unquoted, so the query relies on it being numeric.
                Dim selectCmd_PretMediu As String = "SELECT Pret, Moneda, Data, IndexPretReferinta FROM PretTransport WHERE codPretTransport=" & foConsultaPreturi.CodPret
                Dim dtPretMediu As New DataTable
                Dim daPretMediu As New SqlDataAdapter(selectCmd_PretMediu, utilDB.dataBaseConnectionString)
                daPretMediu.Fill(dtPretMediu)

                ' If the chosen price row no longer exists, nothing is written, but the grid is
                ' still refilled below.
                If dtPretMediu.Rows.Count > 0 Then

                    Dim Suffix As String = ""
                    If _tipLista = enum_TipEditor.Decontare Then
                        Suffix = "Decontare"
                    End If
                    ' VirgulaInPunctDec writes the price with a point as decimal separator for
                    ' SQL. The four offer and new-price flags are reset to 0 whatever the suffix,
                    ' while codPretSursa is reset in the suffixed column.
                    Dim sqlCmd As String = "UPDATE " & _denumTabelResursaTMP & _
                    " SET PretUnitar" & Suffix & "=" & utilDB.VirgulaInPunctDec(dtPretMediu.Rows(0).Item("Pret")) & _
                    ", Moneda" & Suffix & "='" & Replace(dtPretMediu.Rows(0).Item("Moneda").ToString, "'", "''") & "'" & _
                    ", DataSetarePret" & Suffix & "=" & DataInString(Date.Today) & _
                    ", SursaPret" & Suffix & "='" & SursaPret.Transport.ToString & "', ConsultOfertaMat = 0, OfertaNoua = 0, PretManoperaNou = 0, PretUtilajNou = 0" & _
                    ",  IndexPretReferinta" & Suffix & " = " & dtPretMediu.Rows(0).Item("IndexPretReferinta").ToString & _
                    ", codPretSursa" & Suffix & " = 0 " & _
                    "WHERE codResursa=" & .codResursa & " AND codDeviz IN(" & coduriDeviz & ")"

                    ' Matching also on Cod, DenumireAlternativa and UM limits the change to the
                    ' same resource variant in every selected estimate; single quotes are doubled
                    ' for the string literals.
                    sqlCmd &= " AND Cod='" & Replace(.Cod.ToString, "'", "''") & "' AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & "' AND UM='" & Replace(.UM.ToString, "'", "''") & "'"

                    ' Runs on its own connection without a transaction, so this single update is
                    ' not grouped with any other.
                    utilDB.executeNonQuery(sqlCmd, New SqlConnection(utilDB.dataBaseConnectionString))

                End If

                ' Reloads the grid from the temp table so the new price appears.
                fillTransport()

                EnableBtnSalvare()

            End If
            Reactivare_AlwaysOnTop_Caracteristici()
            foConsultaPreturi.Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Sets each selected transport row to the average of its PretTransport entries with
    ''' IndexPretReferinta = 0, converted to lei. Euro prices are multiplied by the exchange rate of
    ''' the selected estimate node: 100 lei and 20 euro at a rate of 5 average to (100 + 100) / 2 =
    ''' 100 lei.
    ''' </summary>
    Private Sub pretulMediuFavoriteTransport()

        If dgvListaPreturiTransport.SelectedRows.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim coduriDeviz As String = getCoduriDeviz()

        ' The rate belongs to the node currently selected in trvDevize, so all rows use the same
        ' rate.
        Dim cursRON_Euro As Decimal = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        Dim cursRON_EuroString As String = utilDB.VirgulaInPunctDec(cursRON_Euro)

        Dim cnx As New SqlConnection(utilDB.dataBaseConnectionString)

        cnx.Open()

        ' All selected rows are updated in one transaction, so an error in any row undoes every
        ' row.
        Dim tr As SqlTransaction = cnx.BeginTransaction

        Try
            Dim Suffix As String = ""
            If _tipLista = enum_TipEditor.Decontare Then
                Suffix = "Decontare"
            End If

            For Each row As DataGridViewRow In dgvListaPreturiTransport.SelectedRows

                Dim rowResursa As TransportRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)

                ' Rows of deleted resources are skipped without any message.
                If rowResursa.codSursa <> _valoareCodSursa_ResursaStearsa Then

                    ' The inner join means a resource with no qualifying PretTransport rows keeps
                    ' its old price. Only Tip = 4 rows whose codSursa equals the averaged
                    ' codTransport change, and the currency is forced to 'lei' because the average
                    ' is already converted.
                    Dim sqlCmd As String = "UPDATE " & _denumTabelResursaTMP & _
                    " SET PretUnitar" & Suffix & " = PT.Pret, Moneda" & Suffix & " = 'lei', SursaPret" & Suffix & " = '" & SursaPret.Transport.ToString & "', DataSetarePret" & Suffix & " = GETDATE(),
	Data" & Suffix & " = GETDATE(), IndexPretReferinta" & Suffix & " = 0, codPretSursa" & Suffix & " = 0 
FROM " & _denumTabelResursaTMP & " res INNER JOIN 
	(
		SELECT codTransport, AVG(CASE WHEN Moneda = 'euro' THEN Pret*" & cursRON_EuroString & " ELSE Pret END) AS Pret 
		FROM PretTransport 
       WHERE codTransport = " & rowResursa.codSursa & " AND IndexPretReferinta = 0 
		GROUP BY codTransport
	) PT ON PT.codTransport = res.codSursa 
WHERE codDeviz IN (" & coduriDeviz & ") AND res.Tip = 4 "

                    utilDB.executeNonQuery(sqlCmd, cnx, tr)

                End If
            Next

            ' If the loop throws, Commit is skipped and the Finally rollback undoes everything.
            ' The exception then propagates, so the refill and cursor reset after the Try do not
            ' run.
            tr.Commit()

        Finally
            Try
                ' After a successful Commit this Rollback throws, and the empty Catch swallows
                ' that.
                tr.Rollback()
            Catch
            End Try
            cnx.Close()
        End Try

        fillTransport()
        EnableBtnSalvare()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same as the favourite average, but it averages only PretTransport entries with a non-zero
    ''' IndexPretReferinta.
    ''' </summary>
    Private Sub pretulMediuReferintaTransport()

        If dgvListaPreturiTransport.SelectedRows.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim coduriDeviz As String = getCoduriDeviz()

        Dim cursRON_Euro As Decimal = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        Dim cursRON_EuroString As String = utilDB.VirgulaInPunctDec(cursRON_Euro)

        Dim cnx As New SqlConnection(utilDB.dataBaseConnectionString)

        cnx.Open()

        Dim tr As SqlTransaction = cnx.BeginTransaction

        Try
            For Each row As DataGridViewRow In dgvListaPreturiTransport.SelectedRows

                Dim rowResursa As TransportRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)

                If rowResursa.codSursa <> _valoareCodSursa_ResursaStearsa Then

                    ' The suffix is recomputed for each row but always has the same value, because
                    ' _tipLista does not change inside the loop.
                    Dim Suffix As String = ""
                    If _tipLista = enum_TipEditor.Decontare Then
                        Suffix = "Decontare"
                    End If

                    Dim sqlCmd As String = "UPDATE " & _denumTabelResursaTMP & _
                    " SET PretUnitar" & Suffix & " = PT.Pret, Moneda" & Suffix & " = 'lei', SursaPret" & Suffix & " = '" & SursaPret.Transport.ToString & "', DataSetarePret" & Suffix & " = GETDATE(),
	Data" & Suffix & " = GETDATE(), IndexPretReferinta" & Suffix & " = 0, codPretSursa" & Suffix & " = 0 
FROM " & _denumTabelResursaTMP & " res INNER JOIN 
	(
		SELECT codTransport, AVG(CASE WHEN Moneda = 'euro' THEN Pret*" & cursRON_EuroString & " ELSE Pret END) AS Pret 
		FROM PretTransport 
       WHERE codTransport = " & rowResursa.codSursa & " AND IndexPretReferinta <> 0 
		GROUP BY codTransport
	) PT ON PT.codTransport = res.codSursa 
WHERE codDeviz IN (" & coduriDeviz & ") AND res.Tip = 4 "

                    utilDB.executeNonQuery(sqlCmd, cnx, tr)

                End If
            Next

            tr.Commit()

        Finally
            Try
                tr.Rollback()
            Catch
            End Try
            cnx.Close()
        End Try

        fillTransport()
        EnableBtnSalvare()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Resolves the structure at Nivel 100 among the selected node and its parents. It then opens
    ''' frmResursaBeneficiar in UtilizareResursa mode for each selected transport row, one modal
    ''' dialog after another.
    ''' </summary>
    Private Sub tsmiUtilizareTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim codStructura As Long = trvDevize.SelectedDataSourceNode.codNod
        Dim codStructuriParinte As String = getCoduriStructuriParinte(codStructura.ToString, Nothing)
        ' Appends the node's own code to the parent list, giving "p1,p2,n", or just "n" when there
        ' are no parents; IIf returns Object, hence the ToString.
        codStructuriParinte &= IIf(codStructuriParinte = "", "", ",").ToString & codStructura.ToString
        ' Nivel 100 is compared as a literal number, so the query returns the level-100 structure
        ' found in that chain.
        Dim selectCmd_CodStrDenumirea As String = "SELECT codStructura FROM Structura WHERE codStructura IN (" & codStructuriParinte & ") AND Nivel=" & 100L
        Dim codStrDenumirea As Long = CType(utilDB.executeScalar(selectCmd_CodStrDenumirea, New SqlConnection(utilDB.dataBaseConnectionString)), Long)

        With dgvListaPreturiTransport
            ' Each selected row gets its own dialog, which must be closed before the next one
            ' opens.
            For Each row As DataGridViewRow In .SelectedRows
                Dim codResursa As Long = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow).codResursa

                Dim foResursaBeneficiar As New frmResursaBeneficiar(codStrDenumirea, codResursa, frmResursaBeneficiar.enum_MotivDeschidere.UtilizareResursa)
                Dezactivare_AlwaysOnTop_Caracteristici()
                foResursaBeneficiar.ShowDialog()
                Reactivare_AlwaysOnTop_Caracteristici()
            Next row
        End With
    End Sub

#End Region

#End Region

#End Region

    ''' <summary>
    ''' Forwards the toolbar button to the "beneficiary complete" handler of the active tab. An
    ''' unmatched tab name does nothing.
    ''' </summary>
    Private Sub tsbtnResursaBeneficiarComplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnResursaBeneficiarComplet.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case tabMateriale.Name
                tsmiMaterialBeneficiarComplet_Click(sender, e)
            Case tabManopera.Name
                tsmiManoperaBeneficiarComplet_Click(sender, e)
            Case tabUtilaj.Name
                tsmiUtilajBeneficiarComplet_Click(sender, e)
            Case tabTransport.Name
                tsmiTransportBeneficiarComplet_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Forwards the toolbar button to the "beneficiary partial" handler of the active tab, in the
    ''' same way as the complete button.
    ''' </summary>
    Private Sub tsbtnResursaBeneficiarPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnResursaBeneficiarPartial.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case tabMateriale.Name
                tsmiMaterialBeneficiarPartial_Click(sender, e)
            Case tabManopera.Name
                tsmiManoperaBeneficiarPartial_Click(sender, e)
            Case tabUtilaj.Name
                tsmiUtilajBeneficiarPartial_Click(sender, e)
            Case tabTransport.Name
                tsmiTransportBeneficiarPartial_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Copies Cantitate into CantitateBeneficiar in Link_GrupResursa_Resursa for every selected
    ''' transport resource across the selected estimates, inside one transaction. It does not refill
    ''' the grid or enable saving.
    ''' </summary>
    Private Sub tsmiTransportBeneficiarComplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim coduriDeviz As String = getCoduriDeviz()

        Dim cnx As New SqlConnection(utilDB.dataBaseConnectionString)

        cnx.Open()

        Dim tr As SqlTransaction = cnx.BeginTransaction

        Dim sqlCmd As String
        Try
            For Each row As DataGridViewRow In dgvListaPreturiTransport.SelectedRows
                Dim codResursa As Long = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow).codResursa

                ' The filter is only codDeviz and codResursa, so every link row of that resource
                ' in those estimates is affected.
                sqlCmd = "UPDATE Link_GrupResursa_Resursa SET CantitateBeneficiar = Cantitate " & vbCrLf & _
                         "WHERE codDeviz IN (" & coduriDeviz & ") AND codResursa = " & codResursa.ToString
                utilDB.executeNonQuery(sqlCmd, cnx, tr)
            Next row
            tr.Commit()
        Finally
            Try
                tr.Rollback()
            Catch
            End Try
            cnx.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmResursaBeneficiar in ResursaBeneficiar mode for each selected row, passing the
    ''' selected node's code directly rather than its level-100 ancestor.
    ''' </summary>
    Private Sub tsmiTransportBeneficiarPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim codStruct As Long = trvDevize.SelectedDataSourceNode.codNod

        For Each row As DataGridViewRow In dgvListaPreturiTransport.SelectedRows
            Dim codResursa As Long = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow).codResursa

            Dim foResursaBeneficiar As New frmResursaBeneficiar(codStruct, codResursa, frmResursaBeneficiar.enum_MotivDeschidere.ResursaBeneficiar)
            Dezactivare_AlwaysOnTop_Caracteristici()
            foResursaBeneficiar.ShowDialog()
            Reactivare_AlwaysOnTop_Caracteristici()
        Next
    End Sub

#Region "Events"

    Private Sub tsmiPretulMeuTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        pretulMeuTransport()

    End Sub

    ''' <summary>
    ''' Normalizes edits to the transport table before they are stored.
    ''' </summary>
    Private Sub _dtTransport_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtTransport.ColumnChanging
        Dim dataZilnica As Date

        Dim columnName As String = e.Column.ColumnName

        If columnName = _dtTransport.MonedaColumn.ColumnName OrElse columnName = _dtTransport.MonedaDecontareColumn.ColumnName Then
            ' Any currency starting with "eu" in any case becomes "euro", and everything else,
            ' including Nothing, becomes "lei": "EUR" gives euro and "RON" gives lei.
            If (e.ProposedValue Is Nothing = False AndAlso e.ProposedValue.ToString.ToLower.StartsWith("eu")) Then
                e.ProposedValue = "euro"
            Else
                e.ProposedValue = "lei"
            End If
        ElseIf columnName = _dtTransport.DataColumn.ColumnName OrElse columnName = _dtTransport.DataDecontareColumn.ColumnName Then
            ' A value that does not parse as a date is replaced by the current cell value, so the
            ' edit is discarded. DBNull turns into an empty string, which fails to parse, so
            ' clearing a date keeps the old one.
            If Date.TryParse(e.ProposedValue.ToString, dataZilnica) = False Then
                e.ProposedValue = e.Row.Item(e.Column.ColumnName)
            End If
        ElseIf columnName = _dtTransport.UMColumn.ColumnName Then
            ' Units longer than 20 characters are cut to their first 20 characters.
            If e.ProposedValue.ToString.Length > 20 Then
                e.ProposedValue = e.ProposedValue.ToString.Substring(0, 20)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reloads unit weights for freight rows from MaterialTehnologic.Greutate, looked up by codEx
    ''' equal to the trimmed Cod. Each found weight is written both to the bound row and to the temp
    ''' table.
    ''' </summary>
    Private Sub tsmiReinitializareGreutateUnitara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReinitializareGreutateUnitara.Click

        If dgvListaPreturiFraht.CurrentRow Is Nothing Then Exit Sub

        Dim sqlCmd As String
        Dim clicDr As Boolean = False
        Dim coduriDeviz As String = getCoduriDeviz()

        ' Any selection of one or more rows takes the transactional path; the current-row path
        ' below runs only when nothing is selected.
        If dgvListaPreturiFraht.SelectedRows.Count >= 1 Then
            clicDr = True
        End If

        Dim obtinePretStr As String = ""
        If clicDr Then
            Dim cnx As New SqlConnection(utilDB.dataBaseConnectionString)
            cnx.Open()

            Dim tr As SqlTransaction = cnx.BeginTransaction

            Try
                For Each Row As DataGridViewRow In dgvListaPreturiFraht.SelectedRows

                    Dim mtrRow As MaterialeRow = CType(CType(Row.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                    ' The code is trimmed for the lookup, while the UPDATE below matches the
                    ' untrimmed Cod.
                    obtinePretStr = "SELECT Greutate FROM MaterialTehnologic WHERE codEx = '" & Replace(mtrRow("Cod").ToString.Trim, "'", "''") & "' "
                    Dim obtineGreutate As Object = utilDB.ExecuteScalar(obtinePretStr, cnx, tr)

                    ' When no weight is found or it is NULL, the row is left unchanged.
                    If Not obtineGreutate Is Nothing AndAlso Not IsDBNull(obtineGreutate) Then
                        ' Setting the bound row shows the new weight without a refill.
                        mtrRow("GreutateUnitar") = getDecimalValue(obtineGreutate)
                        sqlCmd = " UPDATE " & _denumTabelResursaTMP & " SET GreutateUnitar = " & utilDB.VirgulaInPunctDec(getDecimalValue(obtineGreutate)) & _
                       " WHERE codResursa = " & mtrRow("codResursa").ToString & _
                       " AND Tip = " & mtrRow("Tip").ToString & " AND codDeviz IN (" & coduriDeviz & ") AND Cod='" & Replace(mtrRow("Cod").ToString, "'", "''") & "' AND UM='" & Replace(mtrRow("UM").ToString, "'", "''") & "'"
                        ' The match on codResursa, Tip, Cod and UM within the selected estimates
                        ' changes every temp-table copy of that material.
                        utilDB.executeNonQuery(sqlCmd, cnx, tr)
                    End If

                Next Row

                tr.Commit()

                ' Saving is enabled after the commit even if no weight was found.
                EnableBtnSalvare()

            Finally
                Try
                    tr.Rollback()
                Catch
                End Try
                cnx.Close()
            End Try

        Else
            ' Without a selection, the current row is read as a plain DataRow and updated outside
            ' any transaction.
            Dim mtrRow As DataRow = CType(dgvListaPreturiFraht.CurrentRow.DataBoundItem, DataRowView).Row
            obtinePretStr = "SELECT Greutate FROM MaterialTehnologic WHERE codEx = '" & Replace(mtrRow("Cod").ToString.Trim, "'", "''") & "' "
            Dim obtineGreutate As Object = utilDB.ExecuteScalar(obtinePretStr)
            If Not obtineGreutate Is Nothing AndAlso Not IsDBNull(obtineGreutate) Then
                mtrRow("GreutateUnitar") = getDecimalValue(obtineGreutate)
                sqlCmd = " UPDATE " & _denumTabelResursaTMP & " SET GreutateUnitar = " & utilDB.VirgulaInPunctDec(getDecimalValue(obtineGreutate)) & _
                         " WHERE codResursa = " & mtrRow("codResursa").ToString & _
                         " AND Tip = " & mtrRow("Tip").ToString & " AND codDeviz IN (" & coduriDeviz & ") AND Cod='" & Replace(mtrRow("Cod").ToString, "'", "''") & "' AND UM='" & Replace(mtrRow("UM").ToString, "'", "''") & "'"
                utilDB.executeNonQuery(sqlCmd)

                ' On this path saving is enabled only when a weight was actually found.
                EnableBtnSalvare()
            End If
        End If


    End Sub

#Region "Context Menu Items"

    ''' <summary>
    ''' Recalculates freight prices for the selected freight rows, passing the Referinta price type.
    ''' </summary>
    Private Sub ActualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualToolStripMenuItem.Click

        PretFrahtActual(tipPretSelectat.Referinta)

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Recomputes freight price, currency and date for each selected freight row from
    ''' MaterialTehnologic, with all updates in one transaction on a shared command.
    ''' </summary>
    Private Sub PretFrahtActual(ByVal referinta As tipPretSelectat)

        Dim Comm As SqlCommand

        If dgvListaPreturiFraht.SelectedRows.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor


        Dim cnxM As New SqlConnection(utilDB.dataBaseConnectionString)

        Comm = cnxM.CreateCommand

        Dim coduriDeviz As String = getCoduriDeviz()

        cnxM.Open()


        Dim tr As SqlTransaction = cnxM.BeginTransaction

        Try

            ' The command is tied to the transaction before the loop, so every statement it runs
            ' belongs to that transaction.
            Comm.Transaction = tr

            For Each row As DataGridViewRow In dgvListaPreturiFraht.SelectedRows
                ' The Cod cell is compared with the deleted-resource value through getLongValue.
                If getLongValue(row.Cells(dgvtbcFraht_Cod.Name).Value) <> _valoareCodSursa_ResursaStearsa Then
                    ' A read-only price cell in the active column set shows the warning and skips
                    ' that row; several such rows show the warning once each.
                    If _tipLista = enum_TipEditor.Decontare AndAlso row.Cells(dgvtbcFraht_PretFrahtDecontare.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    ElseIf _tipLista <> enum_TipEditor.Decontare AndAlso row.Cells(dgvtbcFraht_PretFraht.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If

                    Dim sqlCmdPret As String
                    Dim Suffix As String = ""
                    If _tipLista = enum_TipEditor.Decontare Then
                        Suffix = "Decontare"
                    End If
                    ' Freight is scaled per 1000 weight units: Fraht 50 and Greutate 2 give (50 /
                    ' 2) * 1000 = 25000. A missing or zero weight becomes 0.000000001 to avoid division by
                    ' zero, and a missing freight becomes 0, giving price 0.
                    sqlCmdPret = "   UPDATE " & _denumTabelResursaTMP & " " & vbCr & vbLf & _
                                            "   SET   PretFraht" & Suffix & " = (PT.Fraht / PT.Greutate) * 1000" & vbCr & vbLf & _
                                             "       , MonedaFraht" & Suffix & " = ISNULL(PT.MonedaFraht,'lei')" & vbCr & vbLf & _
                                             "       , DataFraht" & Suffix & " = GETDATE()" & vbCr & vbLf & _
                                            "   FROM " & _denumTabelResursaTMP & " res " & vbCr & vbLf & _
                                            "   INNER JOIN " & vbCr & vbLf & vbTab & _
                                                    "    (   SELECT codEx, Max(Denumire) As Denumire, Max(ISNULL(Fraht,0)) As Fraht, Max(ISNULL(NULLIF(Greutate,0),0.000000001)) As Greutate, Max(MonedaFraht) As MonedaFraht" & vbCr & vbLf & vbTab & vbTab & _
                                                            "    FROM MaterialTehnologic " & vbCr & vbLf & _
                                                            "           WHERE codEx ='" & Replace(Convert.ToString(row.Cells(dgvtbcFraht_Cod.Name).Value).Trim, "'", "''") & "' GROUP BY codEx" & vbCr & vbLf & vbTab & _
                                                    "    ) PT ON res.Cod = PT.codEx  " & vbCr & vbLf & _
                                            "   WHERE codDeviz IN (" & coduriDeviz & ") AND res.Tip = 1 AND res.UM <> '%' "

                    ' Max over MaterialTehnologic picks one value per field when several rows
                    ' share the codEx. Rows with UM '%' are excluded, and a missing freight
                    ' currency defaults to 'lei'.
                    Comm.CommandText = sqlCmdPret
                    Comm.ExecuteNonQuery()

                End If
            Next

            ' If a statement fails before this point, the Finally rollback undoes all the rows.
            tr.Commit()

        Finally
            Try
                tr.Rollback()
            Catch
            End Try
            cnxM.Close()

            ' This refill, the save button and the cursor reset sit in Finally, so they run even
            ' when an update throws.
            fillMateriale()
            EnableBtnSalvare()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
