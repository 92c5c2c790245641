' Part of frmLista that manages the resource price grids and the resource temp table. It turns the
' structure's euro rate into DataColumn expressions for the transport prices. It routes add
' actions through a reusable selection dialog into each deviz of the current set, and delete
' actions into flags in the temp table followed by a grid refill. It gates the save button, and it
' runs price transfers through frmTipTransferPreturi. After a confirmed transfer, reinitializare
' drops the temp table and calls MySetup.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    'lucram cu codTopXXXX ca sa putem sa avem resursele identificate atunci cand lucram cu mai multe tipuri de liste respectiv toate resursele deviz
    Private _codTop As Long
    Private _codParinteTop As Long
    ''' <summary>
    ''' Sets expressions on _dtTransport so converted prices, values and weights are computed per
    ''' row by the DataTable. The rate is read from Structura for the selected tree node. For
    ''' EdBpResursa no query runs and the rate stays 1. Values are made from the form's Moneda and
    ''' the rate at call time, so the method must run again when either of them changes.
    ''' </summary>
    Private Sub setareExpresiiTransport()
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sql As String = ""
        Dim cursEuro As Decimal = 1
        Dim cmd As SqlClient.SqlCommand
        Dim rd As SqlDataReader
        If Not _tipLista = enum_TipEditor.EdBpResursa Then
            sql = "SELECT ISNULL(Moneda,'lei') AS Moneda, ISNULL(CursEuro,1) AS CursEuro FROM Structura WHERE codStructura = " & trvDevize.SelectedDataSourceNode.DataSource.codNod.ToString
            cmd = New SqlClient.SqlCommand(sql, conn)
            conn.Open()
            Try
                rd = cmd.ExecuteReader
                Try
                    If rd.Read Then
                        ' A zero rate is replaced by 1 because the expressions below contain
                        ' 1/rate, which would otherwise divide by zero.
                        cursEuro = Optim.getDecimalValue(rd("CursEuro"))
                        If cursEuro = 0 Then
                            cursEuro = 1
                        End If
                    End If
                Finally
                    rd.Close()
                End Try
            Finally
                conn.Close()
            End Try
        End If
        dgvtbcTransport_PretUnitarIn.HeaderText = "Pret unitar in " & Moneda & " ofertare"
        dgvtbcTransport_ValoareIn.HeaderText = "Valoare in " & Moneda & " ofertare"
        dgvtbcTransport_PretConvertitDecontare.HeaderText = "Pret unitar in " & Moneda & " decontare"
        dgvtbcTransport_ValoareTotalaDecontare.HeaderText = "Valoare in " & Moneda & " decontare"
        sql = "PretUnitar * IIF( Moneda='" & Moneda & "',1,IIF('" & Moneda & "' = 'euro' AND Moneda = 'lei',1/" & utilDB.VirgulaInPunctDec(cursEuro) & "," & utilDB.VirgulaInPunctDec(cursEuro) & ") )"
        With _dtTransport
            sql = "PretUnitar * IIF( Moneda='" & Moneda & "',1,IIF('" & Moneda & "' = 'euro' AND Moneda = 'lei',1/" & utilDB.VirgulaInPunctDec(cursEuro) & "," & utilDB.VirgulaInPunctDec(cursEuro) & ") )"

            ' Conversion factor: 1 when the row currency equals Moneda, 1/rate when Moneda is
            ' 'euro' and the row is in 'lei', otherwise the rate. Example with rate 5: with Moneda
            ' 'euro', a 100 lei price gives 20; with Moneda 'lei', a 100 euro price gives 500. The
            ' outer IIF turns a null result into 0.
            .PretUnitarInColumn.Expression = "IIF(" & sql & " IS NULL,0, " & sql & ")"

            ' Built after PretUnitarIn has its expression, because the value multiplies that
            ' computed column by Cantitate.
            sql = .PretUnitarInColumn.ColumnName & "*" & .CantitateColumn.ColumnName

            .ValoareInColumn.Expression = "IIF(" & sql & " IS NULL,0, " & sql & ")"

            If Me._CalculeazaPonderi Then
                ' The total is taken once, now, and written into the expression as a literal.
                ' Weights therefore stay relative to this total until the method runs again.
                ' Example: total 200 and a row value of 50 give a weight of 25.
                Dim valoareTotala As Decimal = Optim.getDecimalValue(.Compute("SUM(" & .ValoareInColumn.ColumnName & ")", ""))
                sql = "IIF(SUM(" & .ValoareInColumn.ColumnName & ")=0,0," & .ValoareInColumn.ColumnName & "/" & utilDB.VirgulaInPunctDec(valoareTotala) & " * 100)"
                ' The weight expression is only set when the button has CheckOnClick on; otherwise
                ' PondereColumn keeps its previous expression.
                If tsbtnCalculeazaPonderiPreturi.CheckOnClick Then
                    .PondereColumn.Expression = "IIF(" & sql & " IS NULL,0, " & sql & ")"
                End If
            End If
            ' Same currency rule as the offer price, but the row currency comes from
            ' MonedaDecontare instead of Moneda.
            sql = .PretUnitarDecontareColumn.ColumnName & " * IIF( " & .MonedaDecontareColumn.ColumnName & "='" & Moneda & "',1,IIF('" & Moneda & "' = 'euro' AND " & .MonedaDecontareColumn.ColumnName & " = 'lei',1/" & utilDB.VirgulaInPunctDec(cursEuro) & "," & utilDB.VirgulaInPunctDec(cursEuro) & ") )"
            .PretUnitarInDecontareColumn.Expression = "IIF(" & sql & " IS NULL,0, " & sql & ")"

            ' The settlement quantity is realized plus supplementary, with each null counted as 0.
            ' Example: price 10, realized 3, supplementary null gives 30.
            sql = .PretUnitarInDecontareColumn.ColumnName & "*(IIF(" & .CantitateRealizataColumn.ColumnName & " IS NULL, 0," & .CantitateRealizataColumn.ColumnName & ")+IIF(" & .CantitateSuplimentaraColumn.ColumnName & " IS NULL, 0," & .CantitateSuplimentaraColumn.ColumnName & "))"
            .ValoareInDecontareColumn.Expression = "IIF(" & sql & " IS NULL,0, " & sql & ")"

            .TipPretAfisatColumn.Expression = getExpresieTipPretAfisat()
        End With
        ' Repaints the grid so the headers and the new computed values show at once.
        dgvListaPreturiTransport.Refresh()

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is wired up elsewhere; it forwards to
    ''' pretMaximTransport.
    ''' </summary>
    Private Sub tsmiPretMaximTransport_Click(sender As Object, e As EventArgs)
        pretMaximTransport()
    End Sub

    Private Sub dgvListaPreturiManopera_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvListaPreturiManopera.CellValidating

    End Sub

    ''' <summary>
    ''' On right click over a data row, makes the clicked cell current and selected so that context
    ''' actions target that row. On blank space it also calls seteazaMeniuContextual(False); on
    ''' other hits, such as column headers, it calls seteazaMeniuContextual(True).
    ''' </summary>
    Private Sub dgvListaPreturi_MouseDown(sender As Object, e As MouseEventArgs) Handles dgvListaPreturiUtilaj.MouseDown, _
      dgvListaPreturiTransport.MouseDown, dgvListaPreturiFraht.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Dim info As DataGridView.HitTestInfo = DirectCast(sender, DataGridView).HitTest(e.X, e.Y)
            If info.RowIndex > -1 Then
                seteazaMeniuContextual(False)
                Dim col As DataGridViewColumn
                If info.ColumnIndex > -1 Then
                    col = DirectCast(sender, DataGridView).Columns(info.ColumnIndex)
                    DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(info.RowIndex).Cells(col.Name)
                    DirectCast(sender, DataGridView).CurrentCell.Selected = True
                Else
                    ' ColumnIndex is -1 when the row header is clicked, so the first visible
                    ' column is used instead. DataGridView does not accept a cell in a hidden
                    ' column as CurrentCell.
                    For Each c As DataGridViewColumn In DirectCast(sender, DataGridView).Columns
                        If c.Visible Then
                            col = c
                            DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(info.RowIndex).Cells(col.Name)
                            DirectCast(sender, DataGridView).CurrentCell.Selected = True
                            Exit For
                        End If
                    Next
                End If
            ElseIf info.Type = DataGridViewHitTestType.None Then
                seteazaMeniuContextual(False)
            Else
                seteazaMeniuContextual(True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reuses one selection dialog from getInstance, scoped to _codTop. Each time it closes with
    ''' OK, the selected resources are added and the buffer is cleared, then the dialog is shown
    ''' again. The loop ends on any other result. Always-on-top is suspended while the modal dialog
    ''' is open.
    ''' </summary>
    Private Sub tsbtnAdaugare_Click(sender As System.Object, e As System.EventArgs) Handles tsbtnAdaugare.Click, _
        tsmiMaterialAdaugare.Click, tsmiManoperaAdaugare.Click, _
         tsmiUtilajAdaugare.Click, tsmiTransportAdaugare.Click
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.Deviz, Me._codTop, True, True)
        Dezactivare_AlwaysOnTop_Caracteristici()
        Do While frm.ShowDialog() = Windows.Forms.DialogResult.OK
            Reactivare_AlwaysOnTop_Caracteristici()
            For Each rs As frmAddArtNew.ResurseSelectate In frm.getResurseSelectate
                adaugareResursa(rs.codResursa, rs.tipResursa)
            Next
            frm.ClearBuffer()
        Loop
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub
    ''' <summary>
    ''' Adds one resource to every deviz in getCoduriDeviz that lacks it. It then copies just that
    ''' resource into the temp table and refills the grid for its type.
    ''' </summary>
    Private Sub adaugareResursa(codResursa As Long, tipresursa As enum_TipResursaSelectat)
        Dim strSql As String

        Dim CoduriDeviz As String = Me.getCoduriDeviz()

        ' The RIGHT JOIN with R.codDeviz IS NULL returns only the devize that have no row with
        ' this codSursa and Tip, so a resource is never added twice. Example: codes 5,7 where 5
        ' already has the resource return only 7.
        strSql = "    SELECT D.codDeviz" & vbCrLf & _
                "    FROM" & vbCrLf & _
                "    	(" & vbCrLf & _
                "    		SELECT * " & vbCrLf & _
                "    		FROM Resursa " & vbCrLf & _
                "    		WHERE codDeviz IN(" & CoduriDeviz & ") AND codSursa=" & codResursa.ToString & " AND Tip=" & CLng(tipresursa).ToString & vbCrLf & _
                "    	) AS R RIGHT JOIN Deviz AS D ON R.codDeviz = D.codDeviz" & vbCrLf & _
                "    WHERE (R.codDeviz IS NULL) AND D.codDeviz IN(" & CoduriDeviz & ")"
        Dim cmd As SqlDataAdapter
        Dim cnWork As New SqlClient.SqlConnection(_frmListaConnectionString)
        cmd = New SqlDataAdapter(strSql, cnWork)
        Dim dtResurseDeviz As New DataTable

        cmd.Fill(dtResurseDeviz)

        ' The connection is opened and closed around each insert. The temp table refresh then gets
        ' the same, now closed, connection plus a filter limited to this resource.
        For Each rw As DataRow In dtResurseDeviz.Select
            cnWork.Open()
            Dim cmdOut As New SqlClient.SqlCommand("", cnWork)
            cmdOut.CommandTimeout = cnWork.ConnectionTimeout
            GarneTo.Utilitare.utilEdDev.AdaugareResursaInDeviz(cmdOut, 0, CLng(rw(0)), codResursa, CLng(tipresursa), 0, False)

            cnWork.Close()
            Me.FillREsursaTMPCuResurse(CLng(rw(0)).ToString, cnWork, "codSursa=" & codResursa & " AND Tip=" & tipresursa)
        Next

        ' The grid is refilled even when no deviz needed the resource. Types with no Case here
        ' refresh nothing and leave the save button unchanged.
        Select Case tipresursa
            Case GarneTo.Utilitare.enum_TipResursaSelectat.Material

                fillMateriale()
                Me.EnableBtnSalvare()

            Case GarneTo.Utilitare.enum_TipResursaSelectat.manopera

                fillManopera()
                Me.EnableBtnSalvare()

            Case GarneTo.Utilitare.enum_TipResursaSelectat.Utilaj

                fillUtilaje()
                Me.EnableBtnSalvare()

            Case GarneTo.Utilitare.enum_TipResursaSelectat.Transport

                fillTransport()
                Me.EnableBtnSalvare()

        End Select

    End Sub

    ''' <summary>
    ''' Works only on the four resource tabs; any other tab, such as freight, exits at once. Column
    ''' 0 of each grid is taken as the resource code.
    ''' </summary>
    Private Sub tsbtnStergere_Click(sender As System.Object, e As System.EventArgs) Handles tsbtnStergere.Click, _
         tsmiMaterialStergere.Click, tsmiManoperaStergere.Click, tsmiUtilajStergere.Click, tsmiTransportStergere.Click
        Dim sql As String
        Dim cmd As SqlClient.SqlCommand
        Dim CoduriDeviz As String
        Dim idResurse As String
        Dim cnTMP As SqlClient.SqlConnection
        Dim activDataGrid As DataGridView = Nothing
        Select Case Me.tcListaResurse.SelectedIndex
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabMateriale)
                activDataGrid = dgvListaPreturiMateriale
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabManopera)
                activDataGrid = Me.dgvListaPreturiManopera
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabUtilaj)
                activDataGrid = Me.dgvListaPreturiUtilaj
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabTransport)
                activDataGrid = Me.dgvListaPreturiTransport
            Case Else
                Exit Sub
        End Select

        If activDataGrid.CurrentRow Is Nothing Then Exit Sub
        Dim msg As String = "resursa selectata"
        ' The message becomes plural whenever any full row is selected, even if only one row is.
        If activDataGrid.SelectedRows.Count > 0 Then msg = "resursele selectate"
        Dezactivare_AlwaysOnTop_Caracteristici()
        If MessageBox.Show("Stergeti " & msg & "?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Exit Sub
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
        ' Starting the list with 0 keeps the IN clause valid when nothing is appended. Selected
        ' ids 12 and 15 give "0, 12, 15".
        idResurse = "0"
        If activDataGrid.SelectedRows.Count > 0 Then
            For Each dgvrSel As DataGridViewRow In activDataGrid.SelectedRows
                idResurse += ", " & dgvrSel.Cells(0).Value.ToString
            Next
        ElseIf activDataGrid.CurrentRow IsNot Nothing Then
            idResurse += ", " & activDataGrid.CurrentRow.Cells(0).Value.ToString
        End If

        CoduriDeviz = getCoduriDeviz()
        ' In price-base mode rows are not flagged for deletion. Instead, rows with a null
        ' Cantitate get their provenance set to the PretPropriu name. In the other modes
        ' StergereResursa is set to 1 in the temp table and no row is removed.
        If _tipLista = enum_TipEditor.EdBpResursa Then
            sql = "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
            "   SET ProvenientaResursa='" & enumLista_TipuriPret.PretPropriu.ToString & "'" & vbCrLf & _
                            "   WHERE Cantitate IS NULL AND codResursa IN(" & idResurse & ")" _
                                  & " AND codDeviz IN(" _
                                  & CoduriDeviz & ")"

            cnTMP = New SqlClient.SqlConnection(_frmListaConnectionString)
            utilDB.executeNonQuery(sql, cnTMP)
        Else
            sql = "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
            "   SET StergereResursa=1" & vbCrLf & _
                            "   WHERE codResursa IN(" & idResurse & ")" _
                                  & " AND codDeviz IN(" _
                                  & CoduriDeviz & ")"
            cnTMP = New SqlClient.SqlConnection(_frmListaConnectionString)
            utilDB.executeNonQuery(sql, cnTMP)
        End If
        ' The row to reselect is chosen before the refill, while the old rows still exist. Rows at
        ' or below the current row are picked this way: the row above it if that row is not
        ' selected, otherwise the row below if it exists and is not selected. When the current row
        ' is the first one, nothing is reselected.
        Dim idToSelect As Long = 0
        Dim dgvr As DataGridViewRow = activDataGrid.CurrentRow
        If dgvr.Index > 0 Then
            If Not activDataGrid.Rows(dgvr.Index - 1).Selected Then
                idToSelect = CLng(activDataGrid.Rows(dgvr.Index - 1).Cells(0).Value)
            ElseIf activDataGrid.Rows.Count - 1 >= dgvr.Index + 1 Then
                If Not activDataGrid.Rows(dgvr.Index + 1).Selected Then
                    idToSelect = CLng(activDataGrid.Rows(dgvr.Index + 1).Cells(0).Value)
                End If
            End If
        End If
        Select Case Me.tcListaResurse.SelectedIndex
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabMateriale)

                fillMateriale()
                Me.EnableBtnSalvare()

            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabManopera)

                fillManopera()
                Me.EnableBtnSalvare()

            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabUtilaj)

                fillUtilaje()
                Me.EnableBtnSalvare()

            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabTransport)

                fillTransport()
                Me.EnableBtnSalvare()

        End Select

        ' After the refill the row is found again by its code, not by index, and the focus goes to
        ' its first visible column for the same hidden-column reason as in the mouse handler.
        If idToSelect <> 0 Then
            For Each item As DataGridViewRow In activDataGrid.Rows
                If CLng(item.Cells(0).Value) = idToSelect Then
                    For Each col As DataGridViewColumn In activDataGrid.Columns
                        If col.Visible Then
                            activDataGrid.CurrentCell = item.Cells(col.Index)
                            activDataGrid.CurrentCell.Selected = True
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
        End If
    End Sub


    Private Sub tsbtnResursaBeneficiar_Click(sender As System.Object, e As System.EventArgs) Handles tsbtnResursaBeneficiar.Click

    End Sub

    Private Sub tsbtnPretulMeu_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the details form modelessly, with the Material type, the temp table name, the node
    ''' code and that structure's euro rate. Show returns at once, so always-on-top is restored
    ''' while the form is still open.
    ''' </summary>
    Private Sub tsbtnStatistici_Click(sender As System.Object, e As System.EventArgs)
        Dezactivare_AlwaysOnTop_Caracteristici()
        Dim frm As New frmDetaliiPreturi(GarneTo.Utilitare.enum_TipResursaSelectat.Material, _denumTabelResursaTMP, Me.trvDevize.GetCodNod, ClasaCursEuro.GetStructuraCursEuro(Me.trvDevize.SelectedDataSourceNode.DataSource.codNod).curs)
        frm.Show()
        Reactivare_AlwaysOnTop_Caracteristici()

    End Sub



    ''' <summary>
    ''' Makes every column visible in all five grids, including ones the setup hid. It has no
    ''' Handles clause.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs)
        For Each col As DataGridViewColumn In dgvListaPreturiMateriale.Columns
            col.Visible = True
        Next
        For Each col As DataGridViewColumn In dgvListaPreturiManopera.Columns
            col.Visible = True
        Next
        For Each col As DataGridViewColumn In dgvListaPreturiUtilaj.Columns
            col.Visible = True
        Next
        For Each col As DataGridViewColumn In dgvListaPreturiTransport.Columns
            col.Visible = True
        Next
        For Each col As DataGridViewColumn In dgvListaPreturiFraht.Columns
            col.Visible = True
        Next
    End Sub


    ' me.tsbtnSalvare ToolStripButton
    Public Sub EnableBtnSalvare()


        ' Select Case True takes the first case that holds. Read-only mode always disables saving,
        ' even for users with edit rights. Without edit rights a message is shown but the button's
        ' state is not changed.
        Select Case True
            Case Me._doarInCitire = True
                MessageBox.Show("Baza de pret a fost deschisa in modul ReadOnly. Pentru a o modifica asigurati-va ca in investitie nu exista devize blocate de altcineva.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.tsbtnSalvare.Enabled = False
                Exit Sub
            Case frmDeviz.PermitEditarePreturi(_tipLista) = True
                tsbtnSalvare.Enabled = True
                Exit Sub
            Case Else
                MessageBox.Show("Drepturile dumneavoastra de acces nu permit editarea preturilor la resurse!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select


    End Sub


    ''' <summary>
    ''' Only for offer devize. verificarePreturiSalvatePentruTransfer must pass first, and after a
    ''' confirmed transfer the form is rebuilt so that it shows the transferred prices.
    ''' </summary>
    Private Sub tsbtnPreluarePretDinInvestitii_Click(sender As Object, e As EventArgs) Handles tsbtnPreluarePretDinInvestitii.Click

        If Me._tipLista <> enum_TipEditor.EdDevizOf Then

            MessageBox.Show("Aceasta operatie este permisa doar pt resursele devizelor din oferta !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        If verificarePreturiSalvatePentruTransfer() = False Then Exit Sub

        Dim frm As New frmTipTransferPreturi(_tipLista, _frmListaConnectionString, getCoduriDeviz(), frmTipTransferPreturi.enum_tipPropagarePreturi.Preluare, getInnerJoinDeviz())
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            reinitializare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub
    ''' <summary>
    ''' Drops the temp table, discarding any unsaved edits in it, and then runs MySetup. The drop
    ''' uses the general connection string, not _frmListaConnectionString.
    ''' </summary>
    Private Sub reinitializare()
        Dim strSQl As String
        Dim cn As SqlConnection

        strSQl = "DROP TABLE [dbo].[" & _denumTabelResursaTMP & "]"
        cn = New SqlConnection(utilDB.dataBaseConnectionString)
        utilDB.executeNonQuery(strSQl, cn)

        MySetup()

    End Sub
    ''' <summary>
    ''' Allowed for offer devize and for the price base, although the message names only offers. It
    ''' opens the same dialog, in Preluare mode, as the transfer from investments.
    ''' </summary>
    Private Sub tsbtnPreluarePretDinBazaPret_Click(sender As Object, e As EventArgs) Handles tsbtnPreluarePretDinBazaPret.Click

        If (Me._tipLista <> enum_TipEditor.EdDevizOf) And (Me._tipLista <> enum_TipEditor.EdBpResursa) Then

            MessageBox.Show("Aceasta operatie este permisa doar pt resursele devizelor din oferta !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        If verificarePreturiSalvatePentruTransfer() = False Then Exit Sub

        Dim frm As New frmTipTransferPreturi(_tipLista, _frmListaConnectionString, getCoduriDeviz(), frmTipTransferPreturi.enum_tipPropagarePreturi.Preluare, getInnerJoinDeviz())
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            reinitializare()
            ' Links the selected estimate structure to the price-base structure it took prices
            ' from. This happens only for offers and when exactly one code was chosen: "12" splits
            ' into one item, "12,15" into two and exits. Always-on-top was already restored in the
            ' OK branch, so the early exit leaves nothing undone.
            If Me._tipLista = enum_TipEditor.EdDevizOf Then
                Dim coduriSelectate As String = frm.getCoduriSelectateTreeList
                If coduriSelectate.Split(","c).Length <> 1 Then Exit Sub 'Sunt selectate mai multe structuri din baza de pret

                Dim codTop As Long = Optim.getLongValue(frm.getCoduriSelectateTreeList.Split(","c)(0))
                Dim codStructBP As Long = Optim.getLongValue(frm.getCoduriStructuriSelectateTreeList)
                Dim denumireStructBP As String = Optim.getStringValue(utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & codStructBP.ToString))
                ' The link is written only when the chosen item is a Deviz collection and the
                ' selected tree node is at Nivel 100. It covers the node plus its sub-structures
                ' in the Nivel range passed to getCoduriSubStructuri.
                If frm.getTipFisier(codTop) = enum_tipuriColectii.Deviz AndAlso Me.trvDevize.SelectedDataSourceNode.DataSource.Nivel = 100 Then

                    Dim codStruct As Long = Me.trvDevize.SelectedDataSourceNode.codNod
                    Dim cods As String = codStruct.ToString
                    Dim coduriCapitole As String = codStruct.ToString
                    Dim lIncludeCap As Boolean = True
                    Dim lIncludeSub As Boolean = True
                    Dim sqllvlCodeCol As String = " Nivel>" & 100 & " AND Nivel<=" & 1001
                    Dim coduri As String = cods & UtilInv.getCoduriSubStructuri(coduriCapitole, lIncludeCap, lIncludeSub, sqllvlCodeCol)

                    ' Apostrophes in the price-base name are doubled so the literal stays valid in
                    ' SQL. Structura is updated first and Deviz second, both over the same code
                    ' list.
                    Dim sql As String = "UPDATE Structura SET codStructuraBP=" & codStructBP & ", DenumireBP='" & Replace(denumireStructBP, "'", "''") & "' WHERE codStructura IN (" & coduri & ")"
                    utilDB.executeNonQuery(sql)
                    sql = "UPDATE Deviz SET codStructuraBP=" & codStructBP & ", DenumireBP='" & Replace(denumireStructBP, "'", "''") & "' WHERE codStructura IN (" & coduri & ")"
                    utilDB.executeNonQuery(sql)
                End If
            End If
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Reverse of the two Preluare handlers: the dialog runs in SalvarePreturi mode and only offer
    ''' devize are allowed. The temp table is still rebuilt afterwards, so the form reloads after
    ''' the save.
    ''' </summary>
    Private Sub tsbtnSalvarePreturiInBP_Click(sender As Object, e As EventArgs) Handles tsbtnSalvarePreturiInBP.Click
        If Me._tipLista <> enum_TipEditor.EdDevizOf Then

            MessageBox.Show("Aceasta operatie este permisa doar pt resursele devizelor din oferta !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        If verificarePreturiSalvatePentruTransfer() = False Then Exit Sub

        Dim frm As New frmTipTransferPreturi(_tipLista, _frmListaConnectionString, getCoduriDeviz(), frmTipTransferPreturi.enum_tipPropagarePreturi.SalvarePreturi, getInnerJoinDeviz())
        Dezactivare_AlwaysOnTop_Caracteristici()

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            reinitializare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

    End Sub


End Class
