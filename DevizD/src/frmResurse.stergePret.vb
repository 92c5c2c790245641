' Deletes individual price records for the resource kind selected in treeResurse, and opens the
' reference-price indexing dialog for that kind; it also handles form load, close, a delayed first
' setup and tree selection. stergePret reads the node type and hands off to a per-kind routine.
' Each routine reads the selected resource in dgvResurse and the selected price in dgvPreturi,
' refuses to remove a reference or sole price, counts links to lists or price bases, and asks for
' confirmation before issuing the DELETE. The grid is then refreshed either by reloading it or by
' removing the matching row from the cached _tblPreturi... DataTable. indexarePreturiReferinta
' follows the same node-type split and, after a successful indexing, clears and reloads those
' cached tables.
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports GarneTo.GestiuneDeviz
Imports GarneTo.Devize.Mecanica
Imports GarneTo.DevizeGenerale
Imports GarneTo.Diagnoza

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Needs a current row in both grids. When dgvPreturi holds a single row, that row is treated
    ''' as the reference price and the method stops before any query runs.
    ''' </summary>
    Private Sub stergePretEchipament()
        If dgvResurse.CurrentRow IsNot Nothing Then
            If dgvPreturi.CurrentRow IsNot Nothing Then
                If dgvPreturi.Rows.Count = 1 Then
                    MessageBox.Show("Nu puteti sterge pretul de referinta!")
                    Exit Sub
                End If
                ' These conversions run before the Try, so a cell value that cannot become Long
                ' raises to the caller instead of reaching the message box.
                Dim codNorma As Long = dgvResurse.CurrentRow.Cells.Item("codEchipament").Value
                Dim codEchipament As Long = dgvPreturi.CurrentRow.Cells.Item("codPretEchipament").Value
                Dim txtExistaCodNorma_Echipament As String
                ' Counts the equipment lists whose link rows point at the selected price; the
                ' price id is read again from the grid and concatenated into the SQL text.
                txtExistaCodNorma_Echipament = "SELECT COUNT(*) FROM PretEchipament PE INNER JOIN " & vbCrLf & _
                       "   Link_ListaEchipamente_Echipamente LLEE ON PE.codPretEchipament=LLEE.codPretEchipament " & vbCrLf & _
                       "WHERE PE.codPretEchipament=" & CType(dgvPreturi.CurrentRow.Cells.Item("codPretEchipament").Value, Long)

                Try
                    ' COUNT(*) comes back as an integer object; CInt unboxes it and the result
                    ' widens into the Long.
                    Dim nrExista As Long = CInt(utilDB.executeScalar(txtExistaCodNorma_Echipament))

                    ' Only the wording of the confirmation depends on the count. For example,
                    ' nrExista = 3 gives "Pretul ales apare in 3 liste de echipamente.", while 1
                    ' gives "intr-o lista".
                    If nrExista > 0 Then
                        'afisez un mesaj ce indica ca pretul ales se afla in liste de echipamente
                        If MessageBox.Show("Pretul ales apare " & _
                                           IIf(nrExista = 1, "intr-o lista", "in " & CStr(nrExista) & " liste") & _
                                           " de echipamente." & vbCrLf & _
                                           "Doriti sa-l stergeti?", _
                                           "Stergere", MessageBoxButtons.YesNo, _
                                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' Same DELETE statement as the unlinked branch below; only the
                            ' question shown before it differs.
                            txtExistaCodNorma_Echipament = "DELETE FROM PretEchipament WHERE codPretEchipament=" & CType(dgvPreturi.CurrentRow.Cells.Item("codPretEchipament").Value, Long)

                            utilDB.executeNonQuery(txtExistaCodNorma_Echipament)
                        End If
                    Else
                        If MessageBox.Show("Stergeti pretul ales?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            txtExistaCodNorma_Echipament = "DELETE FROM PretEchipament WHERE codPretEchipament=" & CType(dgvPreturi.CurrentRow.Cells.Item("codPretEchipament").Value, Long)

                            utilDB.executeNonQuery(txtExistaCodNorma_Echipament)
                        End If
                    End If
                    ' Reloads the equipment price table after either branch, including when the
                    ' user answered No.
                    filltblPreturiEchipament()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try


            End If
        End If
    End Sub


    ''' <summary>
    ''' The node-type check repeats the one in stergePret, so this routine also refuses to act when
    ''' it is called from elsewhere with another node selected.
    ''' </summary>
    Private Sub stergePretManopera_COR()
        If treeResurse.GetTipNod = treeResurse.enTipNod.COR OrElse treeResurse.GetTipNod = treeResurse.enTipNod.Manopera OrElse treeResurse.GetTipNod = treeResurse.enTipNod.CORSpecialitati Then
            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then

                ' A non-zero IndexPretReferinta marks the reference price, which cannot be
                ' deleted. A DBNull cell makes CLng throw here, before the Try.
                If CLng(dgvPreturi.CurrentRow.Cells.Item("IndexPretReferinta").Value) <> 0 Then
                    MessageBox.Show("Nu puteti sterge un pret de referinta!", "Stergere pret referinta")
                    Exit Sub
                End If

                Try
                    Dim txtExistaPret_BazaPret As String
                    'verific daca pretul selectat apare in vreo baza de pret
                    txtExistaPret_BazaPret = "SELECT COUNT(*) FROM Link_BazaPret_Manopera WHERE codPretManopera=" & CType(dgvPreturi.CurrentRow.Cells.Item("codPretManopera").Value, Long)
                    ' The number of price bases is used only to build the warning text.
                    Dim NumarPreturi As Long = CInt(utilDB.executeScalar(txtExistaPret_BazaPret))
                    Dim msgExistaPretInBazaPret As String = ""
                    ' Prepends a warning when the price is linked. For example, NumarPreturi = 2
                    ' produces "Pretul selectat apare in 2 baze de pret. Stergerea pretului ..."
                    ' followed by the question on the next line.
                    If NumarPreturi > 0 Then
                        'inseamna ca pretul selectat apare in baza de pret. Daca se sterge atunci va fi sters si de acolo
                        msgExistaPretInBazaPret = "Pretul selectat apare " & _
                        IIf(NumarPreturi = 1, "intr-o baza de pret ", "in " & CStr(NumarPreturi) & " baze de pret") & _
                        ". Stergerea pretului va determina si stergerea din baza de pret." & vbCrLf
                    End If
                    ' The question is always appended, so a price with no links still gets a plain
                    ' confirmation.
                    msgExistaPretInBazaPret &= "Sunteti sigur ca vreti sa stergeti pretul selectat?"
                    If MessageBox.Show(msgExistaPretInBazaPret, "Stergere pret manopera", System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                        txtExistaPret_BazaPret = "DELETE FROM PretManopera WHERE codPretManopera=" & dgvPreturi.CurrentRow.Cells.Item("codPretManopera").Value.ToString

                        ' Runs the DELETE on its own SqlConnection built from
                        ' utilDB.dataBaseConnectionString. It does not go through
                        ' utilDB.executeNonQuery like the other routines.
                        Dim cmdDeleteExistaCodMaterial_Material As New SqlCommand(txtExistaPret_BazaPret, New SqlConnection(utilDB.dataBaseConnectionString))
                        Try
                            cmdDeleteExistaCodMaterial_Material.Connection.Open()
                            cmdDeleteExistaCodMaterial_Material.ExecuteNonQuery()
                            ' Removes the deleted price from the cached table so the grid updates
                            ' without a reload. Select returns an array; when no row matches,
                            ' index 0 throws after the DELETE has already run.
                            Me._tblPreturiManoperaCOR.Rows.Remove(Me._tblPreturiManoperaCOR.Select("codPretManopera=" & dgvPreturi.CurrentRow.Cells.Item("codPretManopera").Value.ToString)(0))
                        Catch ex As Exception
                            ' The rethrow is caught by the outer Try and shown with MsgBox.
                            Throw ex
                        Finally
                            ' Finally closes the connection whether the DELETE or the row removal
                            ' succeeded or failed.
                            cmdDeleteExistaCodMaterial_Material.Connection.Close()
                        End Try

                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try


            End If
        End If
    End Sub


    ''' <summary>
    ''' Acts only when the MijlocTransport node is selected and both grids have a current row.
    ''' </summary>
    Private Sub stergePretMijlocTransport()
        If treeResurse.GetTipNod = treeResurse.enTipNod.MijlocTransport Then


            If dgvResurse.CurrentRow IsNot Nothing Then
                If dgvPreturi.CurrentRow IsNot Nothing Then

                    ' A vehicle's only price cannot be removed, so at least one PretAuto row stays
                    ' for every vehicle shown.
                    If dgvPreturi.Rows.Count = 1 Then
                        MessageBox.Show("Stergerea pretului mijlocului de transport nu se poate efectua deoarece este unic!")
                        Exit Sub
                    End If


                    If MessageBox.Show("Stergeti pretul ales?", "Stergere", System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                        ' Despite the name, cmdSelect holds the DELETE statement; the price id is
                        ' taken from the cell as text.
                        Dim cmdSelect As String = "DELETE FROM PretAuto WHERE codPretAuto=" & dgvPreturi.CurrentRow.Cells.Item("codPretAuto").Value.ToString

                        Try
                            utilDB.executeNonQuery(cmdSelect)
                            ' Updates the cached vehicle price table in place. If the row is
                            ' missing from it, the error is shown, but the database row is already
                            ' deleted.
                            Me._tblPreturiMijloaceTransport.Rows.Remove(Me._tblPreturiMijloaceTransport.Select("codPretAuto=" & dgvPreturi.CurrentRow.Cells.Item("codPretAuto").Value.ToString)(0))
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try


                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Unlike the other routines, the reference-price check reads IndexPretReferinta from
    ''' PretTransport in the database instead of from the grid cell.
    ''' </summary>
    Private Sub stergePretTransport()

        If treeResurse.GetTipNod = treeResurse.enTipNod.Transporturi AndAlso _
        dgvPreturi.CurrentRow IsNot Nothing Then

            ' This conversion, and all the calls below, sit outside any Try, so a failing query or
            ' conversion raises to the caller of stergePret.
            Dim cod As Long = dgvPreturi.CurrentRow.Cells("codPretTransport").Value
            Dim txtSelect As String
            Dim sqlConn As SqlConnection


            txtSelect = "SELECT IndexPretReferinta FROM PretTransport WHERE codPretTransport = " & cod
            ' The same SqlConnection object is passed to the reference check, the link count and
            ' the DELETE.
            sqlConn = New SqlConnection(utilDB.dataBaseConnectionString)
            Dim CentrulPretului As Long = utilDB.executeScalar(txtSelect, sqlConn)

            ' Any non-zero index marks a reference price; it is refused with a warning and nothing
            ' is deleted.
            If CentrulPretului <> 0 Then
                MessageBox.Show("Pretul ales nu poate fi sters. Este pret de referinta.", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            txtSelect = "SELECT COUNT(*) FROM Link_BazaPret_Transport WHERE codPretTransport = " & cod
            Dim NumarPreturi As Long = CInt(utilDB.executeScalar(txtSelect, sqlConn))

            ' Adds a line when the price is linked. For example, NumarPreturi = 2 yields "Stergeti
            ' pretul selectat?" and then "Pretul apare in 2 baza de pret."
            Dim msg As String = "Stergeti pretul selectat?" & IIf(NumarPreturi > 0, vbCrLf & "Pretul apare in " & NumarPreturi & " baza de pret.", "")

            If MessageBox.Show(msg, _
                               "Stergere pret transport", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) = DialogResult.Yes Then

                txtSelect = "DELETE FROM PretTransport WHERE codPretTransport=" & cod

                utilDB.executeNonQuery(txtSelect, sqlConn)
                ' Removes the row from the cached transport price table and then refills the grid;
                ' Select(...)(0) throws if the cached table has no row with this code.
                Me._tblPreturiTransport.Rows.Remove(_tblPreturiTransport.Select("codPretTransport=" & cod)(0))
                fillGrid()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Chooses the deletion routine from the tree node type. Node types not listed here fall
    ''' through and nothing happens.
    ''' </summary>
    Private Sub stergePret()
        Select Case treeResurse.GetTipNod
            Case treeResurse.enTipNod.ListeEch
                ' Price lists of equipment have their own routine.
                stergePretResursaLista()
            Case treeResurse.enTipNod.Echipamente, treeResurse.enTipNod.EchipamentSpecialitate
                stergePretEchipament()
            Case treeResurse.enTipNod.CAEN, treeResurse.enTipNod.CAEN_Materiale, treeResurse.enTipNod.CAEN_Echipamente
                stergePretMaterial_CAEN_CPSA()
            Case treeResurse.enTipNod.COM, treeResurse.enTipNod.ComOferte, treeResurse.enTipNod.ComOferte_Materiale, treeResurse.enTipNod.ComOferte_Echipamente
                stergePretMatOferta_CAEN_CPSA()
            Case treeResurse.enTipNod.CPSAO, treeResurse.enTipNod.CPSAO_Utilaje, treeResurse.enTipNod.CPSAO_Utilaje_Judet
                stergePretUtilajOferta()
            Case treeResurse.enTipNod.COR, treeResurse.enTipNod.Manopera, treeResurse.enTipNod.CORSpecialitati
                stergePretManopera_COR()
            Case treeResurse.enTipNod.Utilaje
                stergePretUtilaj()
            Case treeResurse.enTipNod.MijlocTransport
                stergePretMijlocTransport()
            Case treeResurse.enTipNod.Transporturi
                stergePretTransport()
        End Select
    End Sub


    ''' <summary>
    ''' Builds a comma-separated list of the numeric codes in column numeNampCod of the rows
    ''' returned by utilControale.randuriCuSelectie for dgvResurse.
    ''' </summary>
    Private Function getCoduriRanduriSelectate(ByVal numeCampCod As String) As String
        ' Seeding with "-1" keeps the result non-empty and valid inside an SQL IN (...). With no
        ' selection it returns "-1"; with codes 5 and 9 it returns "-1, 5, 9".
        Dim coduriSelectate As String = "-1"

        If Me.dgvResurse.Columns.Contains(numeCampCod) = True Then
            For Each randSelectat As DataGridViewRow In utilControale.randuriCuSelectie(dgvResurse)
                coduriSelectate &= ", " & randSelectat.Cells.Item(numeCampCod).Value
            Next


            Return coduriSelectate
        Else
            ' A missing column is reported as an exception rather than as an empty list.
            Throw New Exception("Gridul resurse nu contine coloana '" & numeCampCod & "'")
        End If
    End Function

    ''' <summary>
    ''' Opens frmIndexarePreturi in the mode that matches the node type. tip_indexare
    ''' "pret_selectat" scopes it to the first selected price row, "resursa_selectata" scopes it to
    ''' that row's resource with -1 in the price slot, and any other value opens it for the whole
    ''' current group.
    ''' </summary>
    Private Sub indexarePreturiReferinta(ByVal grid As DataGridView, ByVal tip_indexare As String)
        If treeResurse.GetTipNod = treeResurse.enTipNod.CAEN OrElse treeResurse.GetTipNod = treeResurse.enTipNod.CAEN_Materiale OrElse treeResurse.GetTipNod = treeResurse.enTipNod.CAEN_Echipamente Then
            Dim frmNou As frmIndexarePreturi = Nothing

            ' String.Equals compares ordinally and is case-sensitive, so Option Compare Text does
            ' not apply to these checks.
            If tip_indexare.Equals("pret_selectat") Then
                If grid.SelectedRows.Count > 0 Then
                    ' Material mode passes the CAEN and CPSA codes, then the material code, its
                    ' IndexPretReferinta and the offer price id, all taken from SelectedRows(0)
                    ' only.
                    frmNou = New frmIndexarePreturi("indexarepretreferinta", tip_indexare, Me.codCAENReal, Me.codCPSAReal, grid.SelectedRows(0).Cells("codMaterial").Value, grid.SelectedRows(0).Cells("IndexPretReferinta").Value, grid.SelectedRows(0).Cells("codPretMaterialOferta").Value)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            ElseIf tip_indexare.Equals("resursa_selectata") Then
                If grid.SelectedRows.Count > 0 Then
                    frmNou = New frmIndexarePreturi("indexarepretreferinta", tip_indexare, Me.codCAENReal, Me.codCPSAReal, grid.SelectedRows(0).Cells("codMaterial").Value, -1)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Else
                frmNou = New frmIndexarePreturi("indexarepretreferinta", String.Empty, Me.codCAENReal, Me.codCPSAReal)
            End If


            ' ShowDialog blocks until the indexing form closes, so IndexareFacuta is read only
            ' after the user is done.
            frmNou.ShowDialog()

            ' The grids are refreshed only when the dialog reports that indexing was applied;
            ' cancelling leaves the cached tables as they were.
            If frmNou.IndexareFacuta = True Then
                If Me._tblPreturiMaterialeCAEN IsNot Nothing Then

                    ' Clears the cached material prices and refills the resource grid before the
                    ' prices are reloaded, so no stale rows survive.
                    Me._tblPreturiMaterialeCAEN.Clear()
                    fillGrid()


                End If
                fillPreturiMaterialeCAEN()
            End If
        ElseIf treeResurse.GetTipNod = treeResurse.enTipNod.COM OrElse treeResurse.GetTipNod = treeResurse.enTipNod.ComOferte OrElse treeResurse.GetTipNod = treeResurse.enTipNod.ComOferte_Materiale OrElse treeResurse.GetTipNod = treeResurse.enTipNod.ComOferte_Echipamente Then
            Dim frmNou As frmIndexarePreturi = Nothing

            ' Offer nodes ignore tip_indexare and grid. The partner code comes from
            ' codPartenerOfertaReal for the current offer CPSA code, and the mode string is
            ' "oferta".
            frmNou = New frmIndexarePreturi(Me.codPartenerOfertaReal(Me.codCPSAOfertaReal), "oferta")

            frmNou.ShowDialog()

            If frmNou.IndexareFacuta = True Then
                If Me._tblPreturiMatOfertaCAEN IsNot Nothing Then

                    Me._tblPreturiMatOfertaCAEN.Clear()
                    fillGrid()

                End If
                fillPreturiMatOfertaCAEN()
            End If
        ElseIf treeResurse.GetTipNod = treeResurse.enTipNod.CPSAO OrElse treeResurse.GetTipNod = treeResurse.enTipNod.CPSAO_Utilaje OrElse treeResurse.GetTipNod = treeResurse.enTipNod.CPSAO_Utilaje_Judet Then
            Dim frmNou As frmIndexarePreturi = Nothing


            ' Equipment offers use the same partner lookup with the mode "ofertautilaj";
            ' afterwards the county offer price table is cleared.
            frmNou = New frmIndexarePreturi(Me.codPartenerOfertaReal(Me.codCPSAOfertaReal), "ofertautilaj")

            frmNou.ShowDialog()

            If frmNou.IndexareFacuta = True Then
                If Me._tblPreturiUtOfertaJudet IsNot Nothing Then

                    Me._tblPreturiUtOfertaJudet.Clear()
                    fillGrid()

                End If
                Me.fillPreturiUtOferta()
            End If
        ElseIf treeResurse.GetTipNod = treeResurse.enTipNod.COR OrElse treeResurse.GetTipNod = treeResurse.enTipNod.Manopera OrElse treeResurse.GetTipNod = treeResurse.enTipNod.CORSpecialitati Then

            Dim frmNou As frmIndexarePreturi = Nothing

            If tip_indexare.Equals("pret_selectat") Then


                If grid.SelectedRows.Count > 0 Then
                    ' Labour mode uses the COR codes and the labour resource code; the argument
                    ' order matches the material call above.
                    frmNou = New frmIndexarePreturi("indexarepretreferintamanopera", tip_indexare, Me.codCORReal, Me.codCOR2Real, grid.SelectedRows(0).Cells("codManopera").Value, grid.SelectedRows(0).Cells("IndexPretReferinta").Value, grid.SelectedRows(0).Cells("codPretManopera").Value)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return

                End If

            ElseIf tip_indexare.Equals("resursa_selectata") Then

                If grid.SelectedRows.Count > 0 Then

                    ' Passing -1 as the index argument marks that no single price row was chosen.
                    frmNou = New frmIndexarePreturi("indexarepretreferintamanopera", tip_indexare, Me.codCORReal, Me.codCOR2Real, grid.SelectedRows(0).Cells("codManopera").Value, -1)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            Else
                frmNou = New frmIndexarePreturi("indexarepretreferintamanopera", String.Empty, Me.codCORReal, Me.codCOR2Real)

            End If
            frmNou.ShowDialog()

            If frmNou.IndexareFacuta = True Then
                If Me._tblPreturiManoperaCOR IsNot Nothing Then

                    Me._tblPreturiManoperaCOR.Clear()
                    fillGrid()


                End If
                fillPreturiManoperaCOR()

            End If
        ElseIf treeResurse.GetTipNod = treeResurse.enTipNod.GrupareUtilaje OrElse treeResurse.GetTipNod = treeResurse.enTipNod.Utilaje Then
            Dim frmNou As frmIndexarePreturi = Nothing

            If tip_indexare.Equals("pret_selectat") Then
                If grid.SelectedRows.Count > 0 Then
                    ' Machinery mode puts the price id before the resource id: group code,
                    ' codPretUtilaj, codUtilaj, IndexPretReferinta, codPretUtilajOferta.
                    frmNou = New frmIndexarePreturi("indexarepretreferintautilaj", tip_indexare, Me.codUtilajGrupaReal, grid.SelectedRows(0).Cells("codPretUtilaj").Value, grid.SelectedRows(0).Cells("codUtilaj").Value, grid.SelectedRows(0).Cells("IndexPretReferinta").Value, grid.SelectedRows(0).Cells("codPretUtilajOferta").Value)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            ElseIf tip_indexare.Equals("resursa_selectata") Then
                If grid.SelectedRows.Count > 0 Then
                    ' For a whole-resource indexing, -1 fills both the price-id slot and the index
                    ' slot.
                    frmNou = New frmIndexarePreturi("indexarepretreferintautilaj", tip_indexare, Me.codUtilajGrupaReal, -1, grid.SelectedRows(0).Cells("codUtilaj").Value, -1)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Else
                ' Group-wide indexing passes only the group code and -1.
                frmNou = New frmIndexarePreturi("indexarepretreferintautilaj", String.Empty, Me.codUtilajGrupaReal, -1)
            End If


            frmNou.ShowDialog()

            If frmNou.IndexareFacuta = True Then
                If Me._tblPreturiUtilaje IsNot Nothing Then

                    Me._tblPreturiUtilaje.Clear()
                    fillGrid()


                End If
                fillPreturiUtilaje()
            End If
        ElseIf treeResurse.GetTipNod = treeResurse.enTipNod.GrupareTransport OrElse treeResurse.GetTipNod = treeResurse.enTipNod.Transporturi Then
            Dim frmNou As frmIndexarePreturi = Nothing

            If tip_indexare.Equals("pret_selectat") Then
                If grid.SelectedRows.Count > 0 Then
                    ' Transport indexing has no offer price, so the last argument is -1.
                    frmNou = New frmIndexarePreturi("indexarepretreferintatransport", tip_indexare, Me.codTransportGrupaReal, grid.SelectedRows(0).Cells("codPretTransport").Value, grid.SelectedRows(0).Cells("codTransport").Value, grid.SelectedRows(0).Cells("IndexPretReferinta").Value, -1)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            ElseIf tip_indexare.Equals("resursa_selectata") Then
                If grid.SelectedRows.Count > 0 Then
                    frmNou = New frmIndexarePreturi("indexarepretreferintatransport", tip_indexare, Me.codTransportGrupaReal, -1, grid.SelectedRows(0).Cells("codTransport").Value, -1)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            Else
                frmNou = New frmIndexarePreturi("indexarepretreferintatransport", String.Empty, Me.codTransportGrupaReal, -1)
            End If


            frmNou.ShowDialog()

            If frmNou.IndexareFacuta = True Then
                If Me._tblPreturiTransport IsNot Nothing Then

                    Me._tblPreturiTransport.Clear()
                    fillGrid()


                End If
                fillPreturiTransport()
            End If
        ElseIf treeResurse.GetTipNod = treeResurse.enTipNod.GrupareMijlocTransport OrElse treeResurse.GetTipNod = treeResurse.enTipNod.MijlocTransport Then
            Dim frmNou As frmIndexarePreturi = Nothing

            If tip_indexare.Equals("pret_selectat") Then
                If grid.SelectedRows.Count > 0 Then
                    ' Vehicle prices use codPretAuto and codAuto in the same positions as
                    ' transport.
                    frmNou = New frmIndexarePreturi("indexarepretreferintamijloctransport", tip_indexare, Me.codMijlocTransportGrupaReal, grid.SelectedRows(0).Cells("codPretAuto").Value, grid.SelectedRows(0).Cells("codAuto").Value, grid.SelectedRows(0).Cells("IndexPretReferinta").Value, -1)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            ElseIf tip_indexare.Equals("resursa_selectata") Then
                If grid.SelectedRows.Count > 0 Then
                    frmNou = New frmIndexarePreturi("indexarepretreferintamijloctransport", tip_indexare, Me.codMijlocTransportGrupaReal, -1, grid.SelectedRows(0).Cells("codAuto").Value, -1)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            Else
                frmNou = New frmIndexarePreturi("indexarepretreferintamijloctransport", String.Empty, Me.codMijlocTransportGrupaReal, -1)
            End If


            frmNou.ShowDialog()

            If frmNou.IndexareFacuta = True Then
                If Me._tblPreturiMijloaceTransport IsNot Nothing Then

                    Me._tblPreturiMijloaceTransport.Clear()
                    fillGrid()


                End If
                fillPreturiMijloaceTransport()
            End If

        ElseIf treeResurse.GetTipNod = treeResurse.enTipNod.GandaEchipament OrElse treeResurse.GetTipNod = treeResurse.enTipNod.Echipamente OrElse treeResurse.GetTipNod = treeResurse.enTipNod.EchipamentSpecialitate Then
            Dim frmNou As frmIndexarePreturi = Nothing

            ' The equipment branch checks only "resursa_selectata"; "pret_selectat" and every
            ' other value reach the group-wide call in the Else branch.
            If tip_indexare.Equals("resursa_selectata") Then
                If grid.SelectedRows.Count > 0 Then
                    ' Passes codTransportGrupaReal as the group code together with the selected
                    ' row's price and equipment codes.
                    frmNou = New frmIndexarePreturi("indexarepretreferintaechipamente", tip_indexare, Me.codTransportGrupaReal, grid.SelectedRows(0).Cells("codPretEchipament").Value, grid.SelectedRows(0).Cells("codEchipament").Value, -1)
                Else
                    MessageBox.Show("Selectati o inregistrare din tabel", "", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Else
                frmNou = New frmIndexarePreturi("indexarepretreferintaechipamente", String.Empty, Me.codTransportGrupaReal, -1)
            End If


            frmNou.ShowDialog()

            If frmNou.IndexareFacuta = True Then
                If Me._tblPreturiEchipamente IsNot Nothing Then

                    Me._tblPreturiEchipamente.Clear()
                    fillGrid()


                End If
                ' Equipment prices are reloaded through fillGridPreturiEchipament, unlike the
                ' fill... method names used in the other branches.
                fillGridPreturiEchipament()
            End If


        End If


    End Sub

    ''' <summary>
    ''' Saves the current filter text before tearing down, so the next opening can reuse it.
    ''' </summary>
    Private Sub frmResurse_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stored through clsFormatareCheckBox.regKey_DevizD_Value under "\Cautare Resurse
        ' Adaugare" with the value name "Filtru selectat".
        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Filtru selectat") = cmbFiltre.Text
        ' Closes the companion form only if it exists and is not yet disposed, since closing a
        ' disposed form raises ObjectDisposedException.
        If Not IsNothing(_frmUtilizare) AndAlso Not _frmUtilizare.IsDisposed Then
            _frmUtilizare.Close()
        End If
        Dispose()

        ' Collects the generation that holds this form first, then runs a full collection.
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()


    End Sub

    Private Sub frmResurse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The editing toolbar is shown only to users whose application rights include Editoare.
        ToolStrip3.Visible = clsDrepturiAplicatie.drepturiAplicatie.Editoare
        SetariFormatare.FormateazaToolStrip(Me.ToolStrip3)

    End Sub


    ''' <summary>
    ''' Defers the heavy setup from Load to the first timer tick, so the form can appear before
    ''' FillFiltru and mysetup run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        frmWinDocBase.frmCronometru_startCronometrare()
        ' Disabling the timer on the first tick makes this setup run once; the stopwatch started
        ' above measures both calls, which are labelled "Deschidere resurse".
        Timer1.Enabled = False
        FillFiltru()
        mysetup()
        frmWinDocBase.frmCronometru_stopCronometrare("Deschidere resurse")
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is attached with AddHandler. It fills the
    ''' grid for the new node first and then shows or hides the controls specific to that node.
    ''' </summary>
    Private Sub treeResurse_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

        fillGrid()
        AfisareAscundereComponenteSpecifice()
    End Sub


End Class
