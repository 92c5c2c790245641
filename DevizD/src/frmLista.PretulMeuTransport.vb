' Sets unit prices on the transport rows (Tip = 4) of the temporary resource table shown in
' dgvListaPreturiTransport. It writes either the plain columns or the columns with the "Decontare"
' suffix, depending on _tipLista. There are four ways to set a price: a user-entered price applied
' to whole devize or to the selected rows, a manual price from a wizard for the current row, the
' maximum price from PretTransport, or the reference price whose index matches
' Versiune.PrefixPretRef. Each way builds an UPDATE limited by codDeviz IN (getCoduriDeviz()),
' then reloads the grid with fillTransport and calls EnableBtnSalvare. Dialogs are bracketed by
' Dezactivare/Reactivare_AlwaysOnTop_Caracteristici, and the multi-row paths run inside one
' transaction.
Imports System.Data.SqlClient
Imports DevizD.frmEditareResursaLista
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region "Transport"

    ''' <summary>
    ''' Applies one price from the msgCnt dialog to every Tip = 4 row of the devize returned by
    ''' getCoduriDeviz, not only to the current row. The current-row check only stops the action
    ''' when the grid is empty.
    ''' </summary>
    Private Sub PretulMeu_PeToataTransport()
        If Me.dgvListaPreturiTransport.CurrentRow Is Nothing Then Return
        Dim frmNou As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretidenticbp)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frmNou.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Dim strValori As String = getCoduriDeviz()
            Dim strSQL As String
            Dim DenumPretDecont As String = ""
            ' The suffix picks the column set, e.g. in Decontare mode "PretUnitar" becomes
            ' "PretUnitarDecontare" and "Moneda" becomes "MonedaDecontare".
            If Me._tipLista = GarneTo.Utilitare.enum_TipEditor.Decontare Then DenumPretDecont = "Decontare"
            ' Marks the price as PretulMeu with the server time, and sets IndexPretReferinta and
            ' codPretSursa to 0 so the row no longer points at a catalogue or reference price.
            strSQL = _
            "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
            "   SET PretUnitar" & DenumPretDecont & "=" & utilDB.VirgulaInPunctDec(frmNou.Suma) & vbCrLf & _
            "       , Moneda" & DenumPretDecont & "='" & utilDB.OptimizareStrForSql(frmNou.Moneda, True) & "'" & vbCrLf & _
            "       , SursaPret" & DenumPretDecont & "='" & utilListePreturi.SursaPret.PretulMeu.ToString & "'" & vbCrLf & _
            "       , DataSetarePret" & DenumPretDecont & "=GETDATE() " & vbCrLf & _
            "       , IndexPretReferinta" & DenumPretDecont & " = 0" & vbCrLf & _
            "       , codPretSursa" & DenumPretDecont & " = 0" & vbCrLf & _
            "   WHERE codDeviz IN (" & strValori & ") " & vbCrLf & _
            "       AND Tip = 4"
            Dim cnX As New SqlConnection(utilDB.dataBaseConnectionString)
            utilDB.executeNonQuery(strSQL, cnX)
            Me.fillTransport()
            EnableBtnSalvare()
        End If
        ' Restores the always-on-top state on the Cancel path too; the OK path already restored it
        ' before running the SQL.
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Applies a price from the dialog to each selected grid row, with one UPDATE per row, all in a
    ''' single transaction on one opened connection.
    ''' </summary>
    Private Sub PretulMeu_PeSelectie()
        If Me.dgvListaPreturiTransport.SelectedRows.Count = 0 Then Return
        Dim strValori As String = getCoduriDeviz()
        Dim frmNou As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretulmeutransport, "Pretul meu", "Introduceti pretul pentru Transport!")
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frmNou.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Dim cnX As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            cnX.Open()
            Dim trans As SqlClient.SqlTransaction = cnX.BeginTransaction
            Try
                ' Each row is matched by codResursa, Cod, DenumireAlternativa and UM within the
                ' chosen devize, so matching resource lines in all those devize get the same
                ' price.
                For Each row As DataGridViewRow In Me.dgvListaPreturiTransport.SelectedRows
                    Dim DenumPretDecont As String = ""
                    If Me._tipLista = GarneTo.Utilitare.enum_TipEditor.Decontare Then DenumPretDecont = "Decontare"
                    ' Requires the grid to be bound to a DataView over dsListaPreturi.Transport
                    ' rows; any other binding fails this cast.
                    Dim dr As dsListaPreturi.TransportRow = CType(row.DataBoundItem, DataRowView).Row
                    Dim sql As String
                    sql = _
                        "UPDATE " & _denumTabelResursaTMP & " " & _
                        "SET PretUnitar" & DenumPretDecont & "=" & utilDB.VirgulaInPunctDec(frmNou.Suma) & ", " & _
                        "Moneda" & DenumPretDecont & "='" & utilDB.OptimizareStrForSql(frmNou.Moneda, True) & "', " & _
                        "DataSetarePret" & DenumPretDecont & "=" & Optim.DataInString(Date.Today) & ", " & _
                        " SursaPret" & DenumPretDecont & "='" & utilListePreturi.SursaPret.PretulMeu.ToString & "', " & _
                        "ConsultOfertaMat = 0, OfertaNoua = 0, PretManoperaNou = 0, PretUtilajNou = 0, " & _
                        "IndexPretReferinta" & DenumPretDecont & " = 0, codPretSursa" & DenumPretDecont & " = 0 " & _
                        "WHERE codResursa=" & dr.codResursa.ToString & " AND codDeviz IN(" & strValori & ")"
                    sql += " AND Cod='" & utilDB.OptimizareStrForSql(dr.Cod.ToString, False) & "' AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(dr.DenumireAlternativa.ToString, False) & "' AND UM='" & utilDB.OptimizareStrForSql(dr.UM.ToString, False) & "'"
                    utilDB.executeNonQuery(sql, cnX, trans)
                Next
                trans.Commit()
            Finally
                ' If all updates succeed, Commit has already run, so this Rollback throws and the
                ' empty Catch swallows it. If an update failed, the Rollback undoes the earlier
                ' rows and the original exception carries on.
                Try
                    trans.Rollback()
                Catch
                End Try
                cnX.Close()
            End Try
        End If
        ' The save button and the grid reload run even when the dialog was cancelled.
        Reactivare_AlwaysOnTop_Caracteristici()
        Me.EnableBtnSalvare()
        Me.fillTransport()
    End Sub

    Private Sub tsmiPretulMeu_PeToataTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeToataTransport.Click
        Me.PretulMeu_PeToataTransport()
    End Sub
    Private Sub tsmiPretulMeu_PeSelectie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeSelectieTransport.Click
        Me.PretulMeu_PeSelectie()
    End Sub
    Private Sub tsmiPretCalculatTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretCalculatTransport.Click
        Me.populeazaCaracteristici(True, tabDeschidereExtern.Pret_Calculat)
    End Sub
    Private Sub tsmiAdaugarePretNouTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.adaugaPretNouTransport()
    End Sub
    ''' <summary>
    ''' Opens WizAdaugModifResurse for the current row's transport source and writes the returned
    ''' price, currency and date back as a manual price.
    ''' </summary>
    Private Sub adaugaPretNouTransport()
        If Me.dgvListaPreturiTransport.CurrentRow Is Nothing Then Return

        ' A codSursa of 0 blocks the wizard and shows an error, because the row's source no longer
        ' exists in the database.
        If CLng(Me.dgvListaPreturiTransport.CurrentRow.Cells(Me.dgvtbcTransport_codSursa.Name).Value.ToString) = 0 Then
            Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Nu puteti adauga un pret nou pentru Transport selectata! A fost stearsa din baza de date!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Reactivare_AlwaysOnTop_Caracteristici()
            Return
        End If
        Dim FormPretNou As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addprettransport, _
                                                    "Adaugare pret Transport", _
                                                     CLng(Me.dgvListaPreturiTransport.CurrentRow.Cells(Me.dgvtbcTransport_codSursa.Name).Value.ToString))
        Dezactivare_AlwaysOnTop_Caracteristici()
        If FormPretNou.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Dim sql As String
            Dim strValori As String = getCoduriDeviz()
            Dim DenumPretDecont As String = ""
            If Me._tipLista = GarneTo.Utilitare.enum_TipEditor.Decontare Then DenumPretDecont = "Decontare"
            sql = ""
            ' SursaPret becomes PretManual, and Data takes the wizard's DataTransport, which the
            ' PretulMeu paths leave unchanged.
            sql = _
            "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
            "   SET " & vbCrLf & _
            "         SursaPret" & DenumPretDecont & "='" & utilListePreturi.SursaPret.PretManual.ToString & "'" & vbCrLf & _
            "       , DataSetarePret" & DenumPretDecont & " = GETDATE()" & vbCrLf & _
            "       , PretUnitar" & DenumPretDecont & "=" & utilDB.VirgulaInPunctDec(FormPretNou.PretTransport) & vbCrLf & _
            "       , Moneda" & DenumPretDecont & "='" & utilDB.OptimizareStrForSql(FormPretNou.MonedaTransport, True) & "'" & vbCrLf & _
            "       , Data" & DenumPretDecont & "=" & Optim.DataInString(FormPretNou.DataTransport) & vbCrLf & _
            "       , IndexPretReferinta" & DenumPretDecont & " = 0" & vbCrLf & _
            "       , codPretSursa" & DenumPretDecont & " = 0 " & vbCrLf & _
            "WHERE codResursa=" & Me.dgvListaPreturiTransport.CurrentRow.Cells(Me.dgvtbcTransport_codResursa.Name).Value.ToString & _
            "   AND codDeviz IN (" & strValori & " )"
            ' There is no Tip filter here; the row is matched by codResursa, Cod,
            ' DenumireAlternativa and UM, all read from the current grid row.
            sql += _
            "       AND Cod='" & utilDB.OptimizareStrForSql(Me.dgvListaPreturiTransport.CurrentRow.Cells(Me.dgvtbcTransport_Cod.Name).Value.ToString, False) & "'" & _
            "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(Me.dgvListaPreturiTransport.CurrentRow.Cells(Me.dgvtbcTransport_DenumireAlternativa.Name).Value.ToString, False) & "'" & _
            "       AND UM='" & utilDB.OptimizareStrForSql(Me.dgvListaPreturiTransport.CurrentRow.Cells(Me.dgvtbcTransport_UM.Name).Value.ToString, False) & "'"
            Dim cnX As New SqlConnection(utilDB.dataBaseConnectionString)
            utilDB.executeNonQuery(sql, cnX)
            Me.fillTransport()
            EnableBtnSalvare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' For each selected row, copies in the PretTransport entry with the highest price after
    ''' converting euro prices to the other currency at the tree node's rate.
    ''' </summary>
    Private Sub pretMaximTransport()
        If Me.dgvListaPreturiTransport.SelectedRows.Count = 0 Then Return
        Me.Cursor = Cursors.WaitCursor
        Dim s As String = getCoduriDeviz()
        ' The rate comes from the devize tree's selected node (codNod), so every selected row uses
        ' the same rate.
        Dim curseuro45 As Decimal = ClasaCursEuro.GetStructuraCursEuro(Me.trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        Dim curs As String = utilDB.VirgulaInPunctDec(curseuro45)
        Dim cnX As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnX.Open()
        Dim trans As SqlClient.SqlTransaction = cnX.BeginTransaction
        Try
            Dim DenumPretDecont As String = ""
            If Me._tipLista = GarneTo.Utilitare.enum_TipEditor.Decontare Then DenumPretDecont = "Decontare"
            For Each row As DataGridViewRow In Me.dgvListaPreturiTransport.SelectedRows
                Dim dr As dsListaPreturi.TransportRow = CType(row.DataBoundItem, DataRowView).Row
                ' Rows whose source is marked as deleted have no PretTransport prices and are
                ' skipped.
                If dr.codSursa = Me._valoareCodSursa_ResursaStearsa Then Continue For
                Dim sql As String
                ' PTMAX holds the highest converted price for one codTransport, and the join keeps
                ' the PT row that reaches it. For example, at a rate of 4.9, 100 euro becomes 490
                ' and beats 450 in the other currency, so PT.Pret = 100 and Moneda = 'euro' are
                ' stored unconverted.
                sql = "" & _
                "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
                "	SET PretUnitar" & DenumPretDecont & " = PT.Pret" & vbCrLf & _
                "	    , Moneda" & DenumPretDecont & " = PT.Moneda" & vbCrLf & _
                "	    , SursaPret" & DenumPretDecont & " = " & vbCrLf & _
                "	            CASE WHEN PT.IndexPretReferinta = 0 " & vbCrLf & _
                "	                THEN '" & utilListePreturi.SursaPret.PretManual.ToString & "' " & vbCrLf & _
                "	                ELSE '" & utilListePreturi.SursaPret.PretReferinta.ToString & "' " & vbCrLf & _
                "	            END" & vbCrLf & _
                "	    , DataSetarePret" & DenumPretDecont & " = GETDATE()" & vbCrLf & _
                "	    , Data" & DenumPretDecont & " = PT.Data" & vbCrLf & _
                "	    , IndexPretReferinta" & DenumPretDecont & " = PT.IndexPretReferinta" & vbCrLf & _
                "	    , codPretSursa" & DenumPretDecont & " = PT.codPretTransport " & vbCrLf & _
                "FROM " & _denumTabelResursaTMP & " res INNER JOIN PretTransport PT ON res.codSursa = PT.codTransport INNER JOIN " & vbCrLf & _
                "	(" & vbCrLf & _
                "		SELECT codTransport, MAX(CASE WHEN Moneda = 'euro' THEN Pret*" & curs & " ELSE Pret END) AS Pret " & vbCrLf & _
                "		FROM PretTransport " & vbCrLf & _
                "       WHERE codTransport = " & dr.codSursa & vbCrLf & _
                "		GROUP BY codTransport" & vbCrLf & _
                "	) PTMAX ON PT.codTransport = PTMAX.codTransport AND (CASE WHEN PT.Moneda = 'euro' THEN PT.Pret*" & curs & " ELSE PT.Pret END) = PTMAX.Pret " & vbCrLf & _
                "WHERE codDeviz IN (" & s & ") AND res.Tip = 4 "
                utilDB.executeNonQuery(sql, cnX, trans)
            Next
            trans.Commit()
        Finally
            Try
                trans.Rollback()
            Catch
            End Try
            cnX.Close()
        End Try
        Me.fillTransport()
        Me.EnableBtnSalvare()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' For each selected row, copies in the PretTransport price whose IndexPretReferinta equals the
    ''' current PrefixPretRef value from Versiune.
    ''' </summary>
    Private Sub pretReferintaTransport()
        If Me.dgvListaPreturiTransport.SelectedRows.Count = 0 Then Return
        Me.Cursor = Cursors.WaitCursor
        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As SqlCommand = cn.CreateCommand

        Try
            Dim codsResurse As String = getCoduriDeviz()
            ' Read once, before the loop, so all rows use the same reference index.
            Dim indexNou As Long = utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune")
            Dim tranx As SqlTransaction
            cn.Open()
            tranx = cn.BeginTransaction
            cmd.Transaction = tranx
            Try
                Dim DenumPretDecont As String = ""
                If Me._tipLista = GarneTo.Utilitare.enum_TipEditor.Decontare Then DenumPretDecont = "Decontare"
                For Each row As DataGridViewRow In Me.dgvListaPreturiTransport.SelectedRows
                    ' Deleted sources are skipped here, and the SQL also excludes them through
                    ' codSursa<>.
                    If CLng(row.Cells(dgvtbcTransport_codSursa.Name).Value) = Me._valoareCodSursa_ResursaStearsa Then Continue For
                    Dim sql As String
                    ' If a transport has no price with this index, the join finds no row and that
                    ' resource keeps its current price without any error.
                    sql = "UPDATE " & _denumTabelResursaTMP & " SET PretUnitar" & DenumPretDecont & " = PT.Pret, Moneda" & DenumPretDecont & " = PT.Moneda, " & _
                    "SursaPret" & DenumPretDecont & " = '" & utilListePreturi.SursaPret.PretReferinta.ToString & "', DataSetarePret" & DenumPretDecont & " = GETDATE()," & vbCrLf & _
                    "	Data" & DenumPretDecont & " = PT.Data, IndexPretReferinta" & DenumPretDecont & " = PT.IndexPretReferinta, codPretSursa" & DenumPretDecont & " = PT.codPretTransport " & vbCrLf & _
                    "FROM " & _denumTabelResursaTMP & " INNER JOIN PretTransport PT ON " & _denumTabelResursaTMP & ".codSursa = PT.codTransport " & vbCrLf & _
                    "WHERE codDeviz IN (" & codsResurse & ") AND " & _denumTabelResursaTMP & ".codSursa<>" & _valoareCodSursa_ResursaStearsa & " AND " & _
                    _denumTabelResursaTMP & ".Tip = 4" & _
                    "    AND Pt.IndexPretReferinta= " & indexNou & " AND PT.codTransport=" & CLng(row.Cells(Me.dgvtbcTransport_codSursa.Name).Value)
                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                Next
                tranx.Commit()
            Catch ex As Exception
                tranx.Rollback()
                Throw ex
            End Try
            Me.fillTransport()
            Me.EnableBtnSalvare()
        Finally
            ' The connection is closed whether the updates succeed or fail.
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
