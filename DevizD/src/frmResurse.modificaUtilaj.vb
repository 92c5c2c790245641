' Saves edits made directly in the resources grid back to the database. The CellValueChanged
' handler picks a save routine from the kind of tree node selected and the name of the edited
' column. For equipment rows (Utilaj), that routine updates the row inside a transaction, reloads
' the table and refills the grid when it is left empty. Two handlers on the prices grid tint a
' cell while it is being edited and unhook a key-press handler when focus leaves the cell. Option
' Compare Text makes the Select Case matches on column names case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "salveaza modificarile facute in lista"
    ''' <summary>
    ''' The name and the external code are both written in one UPDATE, so an edit to either column
    ''' saves the current values of both cells. The modifica argument does not change the statement.
    ''' </summary>
    Private Sub modificaUtilaj(ByVal randSelectat As DataGridViewRow, ByVal modifica As ModificariGrid)
        ' The cell values are read before any connection is opened. A DBNull cell turns into an
        ' empty string through ToString.
        Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
        Dim codEx As String = randSelectat.Cells("CodEx").Value.ToString
        Dim codUtilaj As Long = randSelectat.Cells("codUtilaj").Value

        ' The connection is created outside both Try blocks so that the outer Finally can close it
        ' on every path.
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' The transaction is opened on this connection and then attached to cmd. A command on
            ' a connection with an open transaction must carry that transaction, or
            ' ExecuteNonQuery fails.
            Dim tran As SqlTransaction = conn.BeginTransaction("ModificareUtilaj")
            ' confirmat separates a failure before Commit from one after it. If filltblUtilaje or
            ' fillGrid throws after the commit, no Rollback is tried. Calling Rollback on a
            ' transaction that has already been committed would raise a second error and hide the
            ' first.
            Dim confirmat As Boolean = False
            Try
                cmd.Transaction = tran
                Dim sql As String = "UPDATE Utilaj " & _
                                       "SET Denumire = @Denumire, " & _
                                           "codEx = @codEx " & _
                                       "WHERE codUtilaj=@codUtilaj"
                cmd.CommandText = sql
                ' Clearing the parameters guards against duplicate names if cmd is ever reused for
                ' another statement.
                cmd.Parameters.Clear()
                ' Only the name goes through utilDB.OptimizareStrForSql, with True as its second
                ' argument. codEx is bound exactly as it was read from the cell.
                cmd.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = utilDB.OptimizareStrForSql(denumire, True)
                cmd.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx
                ' BigInt matches the Long key read from the codUtilaj cell.
                cmd.Parameters.Add("@codUtilaj", SqlDbType.BigInt).Value = codUtilaj
                cmd.ExecuteNonQuery()
                tran.Commit()
                confirmat = True

                ' The table is reloaded only after the commit, so the grid shows the stored
                ' values.
                filltblUtilaje()

                'daca nu e nici un Utilaj in grid fac load iar dupa ce adaug unul nu il mai adauga. De ex daca am sters ultimul Utilaj apoi il adaug iar
                'Nu il va mai adauga
                If (dgvResurse.Rows.Count = 0) Then
                    fillGrid()
                End If

            Catch ex As Exception
                If Not confirmat Then tran.Rollback()
                ' Rethrowing after any needed rollback hands the error to the outer Catch, which shows the
                ' message. The Finally then closes the connection.
                Throw ex
            End Try
        Catch ex As Exception
            ' Every error ends here as a message box. The method then continues, so the grid stays
            ' as the user left it.
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
        ' This runs after both success and a reported error, because it sits outside the Try
        ' blocks.
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Utilaj")
    End Sub

#End Region

    ''' <summary>
    ''' Every edited cell is routed by two keys: the selected tree node type, then the column name.
    ''' Columns not listed in a branch are not saved here.
    ''' </summary>
    Private Sub dgvResurse_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvResurse.CellValueChanged
        ' A row index below zero means a header cell changed, not a data row, so nothing is saved.
        If e.RowIndex >= 0 Then
            Select Case treeResurse.GetTipNod
                Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                    Select Case dgvResurse.Columns(e.ColumnIndex).Name
                        Case "Denumire"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.Denumire)
                        Case "Greutate"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.Greutate)
                        Case "Fraht"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.Fraht)
                        ' _denumireColoanaMoneda is compared like the string literals. Select Case
                        ' accepts a non-constant expression, so the currency column's name is
                        ' taken from that member at run time.
                        Case _denumireColoanaMoneda
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.MonedaFraht)
                        Case "codEx"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.CodEx)
                        Case "Vagonabil"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.Vagonabil)
                        Case "PretulMeu"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.PretulMeu)
                        Case "MonedaPretulMeu"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.MonedaPretulMeu)
                        Case "Validat"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.Validat)
                        Case "IndexPret_DC"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.IndexPret_DC)
                        Case "WebSite_DC"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.WebSite_DC)
                        Case "Grupa_DC"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.Grupa_DC)
                        Case "Obs_DC"
                            salveazaModificariMateriale(dgvResurse.Rows(e.RowIndex), ModificariGrid.Obs_DC)
                    End Select

                Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaParteneri
                    Select Case dgvResurse.Columns(e.ColumnIndex).Name
                        Case "Denumire"
                            salveazaModificariMatOferta(dgvResurse.Rows(e.RowIndex), ModificariGrid.Denumire)
                        Case "codEx"
                            salveazaModificariMatOferta(dgvResurse.Rows(e.RowIndex), ModificariGrid.CodEx)
                        Case "Pret"
                            salveazaModificariMatOferta(dgvResurse.Rows(e.RowIndex), ModificariGrid.Pret)
                        Case _denumireColoanaMoneda
                            salveazaModificariMatOferta(dgvResurse.Rows(e.RowIndex), ModificariGrid.Moneda)
                    End Select
                Case TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri
                    Select Case dgvResurse.Columns(e.ColumnIndex).Name
                        Case "Denumire"
                            salveazaModificariUtOferta(dgvResurse.Rows(e.RowIndex), ModificariGrid.Denumire)
                        Case "codEx"
                            salveazaModificariUtOferta(dgvResurse.Rows(e.RowIndex), ModificariGrid.CodEx)
                        Case "Pret"
                            salveazaModificariUtOferta(dgvResurse.Rows(e.RowIndex), ModificariGrid.Pret)
                        Case _denumireColoanaMoneda
                            salveazaModificariUtOferta(dgvResurse.Rows(e.RowIndex), ModificariGrid.Moneda)
                    End Select
                ' For labour nodes, only the name and external-code columns are passed on. Other
                ' edited columns in this view are not saved.
                Case TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                    Select Case dgvResurse.Columns(e.ColumnIndex).Name
                        Case "Denumire"
                            modificaManopera(dgvResurse.Rows(e.RowIndex), ModificariGrid.Denumire)
                        Case "codEx"
                            modificaManopera(dgvResurse.Rows(e.RowIndex), ModificariGrid.CodEx)
                    End Select
                Case TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                    Select Case dgvResurse.Columns(e.ColumnIndex).Name
                        ' Editing either the symbol or the name sends ModificariGrid.Denumire, so
                        ' both changes go through the same equipment save.
                        Case "Simbol", "Denumire"
                            modificaEchipamente(dgvResurse.Rows(e.RowIndex), ModificariGrid.Denumire)
                    End Select

                Case TipNodTree.TransportGrupa
                    Select Case dgvResurse.Columns(e.ColumnIndex).Name
                        Case "Denumire"
                            modificaTransport(dgvResurse.Rows(e.RowIndex), ModificariGrid.Denumire)
                        Case "codEx"
                            modificaTransport(dgvResurse.Rows(e.RowIndex), ModificariGrid.CodEx)

                    End Select

                Case TipNodTree.FrahtGrupa
                    ' String.Equals compares ordinally and ignores Option Compare Text. Here the
                    ' column must be named exactly "Denumire", while the Select Case branches also
                    ' match other letter cases.
                    If dgvResurse.Columns(e.ColumnIndex).Name.Equals("Denumire") Then
                        modificaMijlocTransport(dgvResurse.Rows(e.RowIndex), ModificariGrid.Denumire)
                    End If

                Case TipNodTree.UtilajeGrupa
                    Select Case dgvResurse.Columns(e.ColumnIndex).Name
                        Case "Denumire"
                            modificaUtilaj(dgvResurse.Rows(e.RowIndex), ModificariGrid.Denumire)
                        Case "codEx"
                            modificaUtilaj(dgvResurse.Rows(e.RowIndex), ModificariGrid.CodEx)
                    End Select
            End Select
        End If
    End Sub

    Private Sub dgvPreturi_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvPreturi.CellBeginEdit
        ' A new style object replaces the cell's existing style. The edited cell therefore takes
        ' the editable background color and drops any earlier per-cell formatting.
        Dim dgvcs As New DataGridViewCellStyle
        dgvcs.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = dgvcs
    End Sub

    Private Sub dgvPreturi_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPreturi.CellLeave
        ' EditingControl is Nothing when the grid is not in edit mode, so the check prevents a
        ' null access. RemoveHandler does nothing if tbCur_KeyPress was never attached to this
        ' control.
        If dgvPreturi.EditingControl IsNot Nothing Then
            RemoveHandler dgvPreturi.EditingControl.KeyPress, _
                                                        AddressOf tbCur_KeyPress
        End If
    End Sub
End Class
