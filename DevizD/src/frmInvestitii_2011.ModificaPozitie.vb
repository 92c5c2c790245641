' Handles tree and grid menu actions on an investment structure stored in the Structura table:
' copying propagated parameter values into the first grid row, promoting a node to principal,
' opening folders, renaming a node, moving a node among its siblings, and editing or recalculating
' WBS symbols. Each action opens its own SqlConnection and runs UPDATE statements, most of them
' inside a transaction, then updates the in-memory tree (_dtTree, trvInvestitii) and grid
' (_dtGridStructura) or reloads them. The action is chosen from trvInvestitii's selected node and
' from _controlSelectat. Moving a node runs ModificaPozitie, can then run
' ModificaRecalculeazaSimbol without its dialog, then reloads the form with Init and re-selects
' the moved node.
Option Compare Text

Imports System.Data.SqlClient

Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilXML
Imports System.Math
Imports GarneTo.DataSourceComponents

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Executie model"

#Region "Propagare parametri"

    ''' <summary>
    ''' Reads, from the Structura row codNodPropagare, every column mapped to group numeGrup in
    ''' _dtGrupuriColoane (rows marked 'E' for the current window type or whose TipPropagare
    ''' contains _Recapitulatie_). Each value is copied into row 0 of dgvInvestitiiStructura, in the
    ''' grid column named by that mapping row's Denumire.
    ''' </summary>
    Private Sub ExecutaPropagareParametri(ByVal numeGrup As String, ByVal codStructura As Long, ByVal codNodPropagare As Long)

        Dim _codStructura As Long = codStructura
        Dim _codNodPropagare As Long = codNodPropagare

        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Try
            Dim str As String = ""
            ' Builds the select list by appending ", column" per mapping row, for example
            ' ColoanaStructuraDeviz values A and B give ", A, B".
            For Each row As DataRow In _dtGrupuriColoane.Select("NumeGrup='" & numeGrup & "' AND (" & NumeDeBaza(TipFereastra) & "='E' OR TipPropagare LIKE '%_Recapitulatie_%')")
                str &= ", " & row("ColoanaStructuraDeviz").ToString
            Next
            ' Drops the leading ", " so the example becomes "A, B".
            If str.Length > 0 Then
                str = str.Substring(2)
            End If
            Dim sql As String = "SELECT " & str & " FROM Structura" & " WHERE codStructura=" & codNodPropagare.ToString()
            Dim dt As New DataTable("Structura")
            Dim cmd As New SqlClient.SqlCommand(sql, conn)
            cmd.CommandTimeout = conn.ConnectionTimeout
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            ' The adapter opens the closed connection for the fill and closes it again, so conn
            ' needs no explicit Open here.
            da.Fill(dt)

            ' Uses the same filter as the select list, so every ColoanaStructuraDeviz read here
            ' was fetched into dt.
            For Each row As DataRow In _dtGrupuriColoane.Select("NumeGrup='" & numeGrup & "' AND (" & NumeDeBaza(TipFereastra) & "='E' OR TipPropagare LIKE '%_Recapitulatie_%')")
                ' dt.Select()(0) is the single Structura row fetched by codStructura.
                dgvInvestitiiStructura.Rows(0).Cells(dgvInvestitiiStructura.Columns(row("Denumire").ToString).Index).Value = dt.Select()(0)(row("ColoanaStructuraDeviz").ToString)
            Next
        Finally
            conn.Close()
        End Try

    End Sub

#End Region

#End Region

#Region "Handlere evenimente meniu"

    ''' <summary>
    ''' Runs only when the tree has focus and the selected node's level is Principal or Obiect.
    ''' Within one transaction it demotes every Principal sibling under the same codParinte to
    ''' Obiect and promotes the selected node. It then makes the same change in the tree nodes' data
    ''' sources and image indexes.
    ''' </summary>
    Private Sub Handler_tsmiDGprincipal_Click()

        If Me._controlSelectat Is Me.trvInvestitii Then

            Dim _sql As String = ""

            Dim _codParinte As Long = Me.trvInvestitii.SelectedDataSourceNode.DataSource.codParinte
            Dim _codInvest As Long = Me.trvInvestitii.SelectedDataSourceNode.codNod
            Dim _nivel As Long = Me.trvInvestitii.SelectedDataSourceNode.DataSource.Nivel

            If _nivel = Utilitare.UtilInv.enum_prLclInvestitie.Principal Or _nivel = Utilitare.UtilInv.enum_prLclInvestitie.Obiect Then


                Dim _conn As New SqlConnection(utilDB.dataBaseConnectionString)
                _conn.Open()
                Dim tran As SqlClient.SqlTransaction = _conn.BeginTransaction

                Me.Cursor = Cursors.WaitCursor

                Try

                    ' The demotion must run before the promotion: if the selected node is already
                    ' Principal, the first UPDATE also demotes it and the second restores it,
                    ' while the reverse order would leave it as Obiect.
                    _sql = " UPDATE Structura  SET Nivel=" & Utilitare.UtilInv.enum_prLclInvestitie.Obiect & _
                                           " WHERE codParinte = " & _codParinte & _
                                           " AND Nivel=" & Utilitare.UtilInv.enum_prLclInvestitie.Principal
                    utilDB.executeNonQuery(_sql, _conn, tran)

                    _sql = " UPDATE Structura  SET Nivel=" & Utilitare.UtilInv.enum_prLclInvestitie.Principal & _
                                          " WHERE codStructura = " & _codInvest
                    utilDB.executeNonQuery(_sql, _conn, tran)

                    tran.Commit()

                Finally
                    ' After a successful Commit, Rollback throws and the empty Catch discards the
                    ' error; if an update failed, it undoes both updates before the connection
                    ' closes.
                    Try : tran.Rollback() : Catch : End Try
                    _conn.Close()
                End Try


                ' update pe nivelul componentei

                Dim _tvsdn As DataSourceTreeNode = Me.trvInvestitii.SelectedDataSourceNode
                ' The siblings are the Nodes of the selected node's parent, matching the
                ' codParinte filter used in the database update.
                Dim _tvn As TreeNode = _tvsdn.Parent

                ' setare OBIECT principal pana la investitie
                For Each subTreeNode As DataSourceTreeNode In _tvn.Nodes
                    ' The selected node is skipped here and set separately below, so it ends as
                    ' the only Principal among its siblings.
                    If subTreeNode.codNod <> _tvsdn.codNod Then

                        If subTreeNode.DataSource.Nivel = Utilitare.UtilInv.enum_prLclInvestitie.Principal Then subTreeNode.DataSource.Nivel = Utilitare.UtilInv.enum_prLclInvestitie.Obiect
                        If subTreeNode.DataSource.ImageIndex = 21 Then subTreeNode.DataSource.ImageIndex = 20
                        If subTreeNode.DataSource.SelectedImageIndex = 21 Then subTreeNode.DataSource.SelectedImageIndex = 20

                    End If
                Next

                ' The image index changes from 20 to 21 to mirror the promotion.
                _tvsdn.DataSource.Nivel = Utilitare.UtilInv.enum_prLclInvestitie.Principal
                _tvsdn.DataSource.ImageIndex = 21
                _tvsdn.DataSource.SelectedImageIndex = 21

                Me.Cursor = Cursors.Default

            End If

        End If
    End Sub

    ''' <summary>
    ''' With the tree focused, opens the selected node's folder. Otherwise each selected grid row is
    ''' mapped through its bound TreeViewSourceRow's codNod to the matching tree node, and that
    ''' folder is opened.
    ''' </summary>
    Private Sub Handler_tsmiEditare_Click()
        If Me._controlSelectat Is Me.trvInvestitii Then
            openFolder(Me.trvInvestitii.SelectedDataSourceNode)
        Else
            For Each dgvr As DataGridViewRow In utilControale.randuriCuSelectie(Me.dgvInvestitiiStructura)
                Dim _codNod As Long = CType(CType(dgvr.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
                Dim _tvsdn As DataSourceTreeNode = Me.trvInvestitii.getNod(_codNod)
                openFolder(_tvsdn)
            Next
        End If
    End Sub


    ''' <summary>
    ''' Renames the selected node unless its level is one of the fixed levels rejected below. The
    ''' new name is made unique among siblings, written to Denumire in seven tables under one
    ''' transaction, and copied into the tree and grid tables.
    ''' </summary>
    Private Sub Handler_tsmiRedenumire_Click()

        Dim nivel As Long = Me.trvInvestitii.SelectedDataSourceNode.DataSource.Nivel
        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Investitie Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Instalatii_si_montaj Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Montaj_utilaje_tehnologice Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Dotari Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Alte_cheltuieli_investitii Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Cheltuieli_dobanda_creditului Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Refacere_amplasament Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Contingente_imprevazute Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Beneficiar Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.TVA Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Cap_3 Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Fara_Tip Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Lucrari Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Utilaje Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Deviz Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Comparativ Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.R_principal Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.R_Obiect Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Raport Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.SDDeviz Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.SDComparativ Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.SDCentralizator Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Decont_principal Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.Decont_component Then
            Return
        End If

        If nivel = Utilitare.UtilInv.enum_prLclInvestitie.SPV Then
            Return
        End If

        ' Reached only for levels not rejected above; cancelling the dialog leaves the database
        ' untouched.
        Dim _dg As DialogGeneral = New DialogGeneral(enum_tipuriDialog.SchimbaTextNod, Me.trvInvestitii.SelectedDataSourceNode)


        If _dg.ShowDialog(Me) = DialogResult.Cancel Then
            Return
        End If

        Dim _conn As New SqlConnection(utilDB.dataBaseConnectionString)
        _conn.Open()
        Dim cmd As SqlCommand = New SqlCommand("", _conn)
        Dim tran As SqlClient.SqlTransaction = Nothing
        Try
        cmd.CommandTimeout = _conn.ConnectionTimeout

        Dim _denumireNoua As String = _dg.ValoareNoua.ToString
        Dim _denumireNoua_vfn As String = _denumireNoua

        ' The name check runs on cmd before a transaction is attached, so it sees committed data.
        ' A result different from the typed name means a structure with that name already exists.
        _denumireNoua_vfn = Me.getDenumireStructuraNoua(cmd, Me.trvInvestitii.SelectedDataSourceNode.DataSource.codParinte, Me.trvInvestitii.SelectedDataSourceNode.codNod, _denumireNoua)

        If _denumireNoua <> _denumireNoua_vfn Then
            MessageBox.Show("Exista deja o structura cu denumirea '" & _denumireNoua & "'." & vbCrLf & _
                            "Denumirea noua a structurii este: '" & _denumireNoua_vfn & "'")
        End If


        ' The transaction starts only after the user has been told of any substituted name, and
        ' cmd is bound to it so the seven UPDATEs commit or roll back together.
        tran = _conn.BeginTransaction
        cmd.Transaction = tran

        Dim _codStructura As Long = Me.trvInvestitii.SelectedDataSourceNode.codNod

        ' redenumire nod dataSource in toate tabelele
        Dim _tabele As New List(Of String)
        _tabele.Add("Structura")
        _tabele.Add("ComparativInvestitii")
        _tabele.Add("Decont")
        _tabele.Add("Deviz")
        _tabele.Add("DosarRaportare")
        _tabele.Add("RaportPartial")
        _tabele.Add("SablonDevizGeneral")

        ' The name is passed as @Denumire, so quotes in it reach the database as text; only the
        ' numeric codStructura is concatenated.
        Dim pDenumire As New SqlParameter
        pDenumire.DbType = DbType.String
        pDenumire.ParameterName = "@Denumire"
        pDenumire.Value = _denumireNoua_vfn

        cmd.Parameters.Add(pDenumire)

        ' A table with no row for this codStructura is simply updated in zero rows.
        For Each numeTabel As String In _tabele

            Dim sql As String = "UPDATE " & numeTabel & " SET Denumire= @Denumire WHERE codStructura=" & _codStructura
            utilDB.executeNonQuery(sql, cmd)

        Next

        ' Clears @Denumire so cmd holds no leftover parameter after the loop.
        cmd.Parameters.Clear()

        ' redenumire nod tree
        _dtTree.FindBycodNod(_codStructura).Denumire = _denumireNoua_vfn

        Dim _row As DSDateGrid.TreeViewSourceRow

        _row = _dtGridStructura.FindBycodNod(_codStructura)

        ' redenumire nod grid
        If Not _row Is Nothing Then
            ' Grid names carry leading padding. IndexOf(Trim) finds where the text starts and
            ' Substring keeps the prefix, for example "    Obiect 1" gives prefix "    " and
            ' becomes "    " followed by the new name.
            Dim _valoare As String = _row.Denumire.Substring(0, _row.Denumire.IndexOf(_row.Denumire.Trim))
            _dtGridStructura.FindBycodNod(_codStructura).Denumire = _valoare & _denumireNoua_vfn
        End If

        ' Commit comes after the in-memory renames; the Finally block then handles Rollback the
        ' same way as the other handlers.
        tran.Commit()
        Finally
            Try : tran.Rollback() : Catch : End Try
            _conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Moves the selected node to the position of a node picked in showSelectNodTree, where 0 means
    ''' nothing was picked. Archive and recycle-bin collections are refused, and the tree is
    ''' disabled until the reload finishes.
    ''' </summary>
    Private Sub Handler_tsmiModificaPozitie_Click()

        Dim _tvsd As DataSourceTreeNode = Me.trvInvestitii.SelectedDataSourceNode
        If IsNothing(_tvsd) Then
            Return
        End If

        If _tvsd.DataSource.TipColectie = enum_TipuriColectii.arhiva Or _tvsd.DataSource.TipColectie = enum_TipuriColectii.recycle Then
            MessageBox.Show("Pozitia colectiilor 'Arhive' si 'Recycle Bin' nu poate fi modificata")
            Exit Sub
        End If

        Dim _codStructuraCurent As Long = _tvsd.codNod
        Dim _codStructuraNou As Long = showSelectNodTree(Me._tipFereastra, _tvsd.codNod)

        If _codStructuraNou <> 0 Then

            Me.trvInvestitii.Enabled = False

            ' The returned value is the moved node's own code (_codStructuraCurent).
            Dim _codStructuraInserata As Long = ModificaPozitie(_codStructuraNou, _codStructuraCurent, _dtTree, Me._dtGridStructura)

            ' When that code exceeds 100, positions and WBS values are recalculated through
            ' ModificaRecalculeazaSimbol without showing its dialog.
            If _codStructuraInserata > 100 Then
                ModificaRecalculeazaSimbol(False, _codStructuraCurent)
            End If

            If _codStructuraInserata <= 100 Or True Then
                Me.Init()
            Else
                ' re-expand tree node
                Me.trvInvestitii.SelectedDataSourceNode = Me.trvInvestitii.SelectedDataSourceNode.Parent
                reincarcareNodCurentTree()
            End If

            ' re-apel pentru reexpand logic
            Me.trvInvestitii.selectNod(_codStructuraCurent, False)
            Me.trvInvestitii.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' Moves codStructuraVechi to codStructuraNou's Pozitie under codStructuraNou's parent by
    ''' shifting the rows in between by one. For example, old 2 and new 5 decrement rows 3..5 to
    ''' 2..4 and set the moved row to 5, while old 5 and new 2 increment rows 2..4 to 3..5 and set
    ''' the moved row to 2. Positions, parent and level are read before the transaction opens.
    ''' </summary>
    Private Shared Function ModificaPozitie(ByVal codStructuraNou As Long, ByVal codStructuraVechi As Long, ByRef dtTree As DSDate.TreeViewSourceDataTable, ByVal dtGrid As DSDateGrid.TreeViewSourceDataTable) As Long

        Dim _pozitieCurentaCodStructuraVechi As Long = Utilitare.Optim.getLongValue(utilDB.executeScalar("SELECT Pozitie FROM Structura WHERE codStructura=" & codStructuraVechi))
        Dim _pozitieCurentaCodStructuraNou As Long = Utilitare.Optim.getLongValue(utilDB.executeScalar("SELECT Pozitie FROM Structura WHERE codStructura=" & codStructuraNou))

        Dim _pozitieCodStructuraVechiParinte As Long = dtTree.FindBycodNod(codStructuraVechi).Pozitie
        Dim _pozitieCodStructuraNouParinte As Long = dtTree.FindBycodNod(codStructuraNou).Pozitie

        Dim _codParinte As Long = Utilitare.Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructuraNou))
        Dim _nivel As Long = Utilitare.Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructuraNou))

        Dim _codStructuraInserata As Long = codStructuraVechi

        Dim sql As String
        Dim _conn As New SqlConnection(utilDB.dataBaseConnectionString)
        _conn.Open()

        Dim tran As SqlClient.SqlTransaction = _conn.BeginTransaction

        Try
            ' Moving down shifts rows up, and any other case shifts rows down. With equal
            ' positions the range ">= p AND < p" is empty, so only the moved row is written.
            If _pozitieCurentaCodStructuraNou > _pozitieCurentaCodStructuraVechi Then

                ' For target levels strictly between Deviz and Nivel_componenta, the shift covers
                ' every level between Pozitii_fictive and Utilitati. Otherwise it covers only rows
                ' at the target's exact Nivel.
                If _nivel > CType(Utilitare.UtilInv.enum_prLclInvestitie.Deviz, Long) AndAlso _nivel < CType(Utilitare.UtilInv.enum_prLclInvestitie.Nivel_componenta, Long) Then
                    sql = "   UPDATE Structura " & vbCrLf & _
                          "   SET Pozitie = Pozitie - 1 " & vbCrLf & _
                          "   WHERE Pozitie > " & _pozitieCurentaCodStructuraVechi & " AND Pozitie <= " & _pozitieCurentaCodStructuraNou & " " & vbCrLf & _
                          "       AND codParinte = " & _codParinte & " " & vbCrLf & _
                          "       AND Nivel<" & CType(enum_niveluriInvestitii.Utilitati, Long) & " AND Nivel>" & CType(enum_niveluriInvestitii.Pozitii_fictive, Long)
                Else
                    sql = "   UPDATE Structura " & vbCrLf & _
                          "   SET Pozitie = Pozitie - 1 " & vbCrLf & _
                          "   WHERE Pozitie > " & _pozitieCurentaCodStructuraVechi & " AND Pozitie <= " & _pozitieCurentaCodStructuraNou & " " & vbCrLf & _
                          "       AND codParinte = " & _codParinte & " " & vbCrLf & _
                          "       AND Nivel=" & _nivel
                End If

            Else
                ' Same level choice as above, applied to the downward shift.
                If _nivel > CType(Utilitare.UtilInv.enum_prLclInvestitie.Deviz, Long) AndAlso _nivel < CType(Utilitare.UtilInv.enum_prLclInvestitie.Nivel_componenta, Long) Then
                    sql = "   UPDATE Structura " & vbCrLf & _
                        "   SET Pozitie = Pozitie + 1 " & vbCrLf & _
                        "   WHERE Pozitie >= " & _pozitieCurentaCodStructuraNou & " AND Pozitie < " & _pozitieCurentaCodStructuraVechi & " " & vbCrLf & _
                        "       AND codParinte = " & _codParinte & " " & vbCrLf & _
                        "       AND Nivel<" & CType(enum_niveluriInvestitii.Utilitati, Long) & " AND Nivel>" & CType(enum_niveluriInvestitii.Pozitii_fictive, Long)
                Else
                    sql = "   UPDATE Structura " & vbCrLf & _
                      "   SET Pozitie = Pozitie + 1 " & vbCrLf & _
                      "   WHERE Pozitie >= " & _pozitieCurentaCodStructuraNou & " AND Pozitie < " & _pozitieCurentaCodStructuraVechi & " " & vbCrLf & _
                      "       AND codParinte = " & _codParinte & " " & vbCrLf & _
                      "       AND Nivel=" & _nivel
                End If

            End If

            utilDB.executeNonQuery(sql, _conn, tran)

            ' Written after the shift, so the moved row takes the slot its neighbours have just
            ' vacated.
            sql = "   UPDATE Structura " & vbCrLf & _
                  "   SET Pozitie = " & _pozitieCurentaCodStructuraNou & _
                  "   WHERE codStructura = " & codStructuraVechi

            utilDB.executeNonQuery(sql, _conn, tran)

            tran.Commit()

        Catch ex As Exception
            Dim mer As New msgErr(ex.ToString, ex.Message)
            mer.ShowDialog()
        Finally
            Try : tran.Rollback() : Catch : End Try
            _conn.Close()
        End Try

        Return _codStructuraInserata

    End Function

    ''' <summary>
    ''' Edits the investment's WBS symbol through the dialog, then recalculates and saves it.
    ''' </summary>
    Private Sub Handler_tsmiModificaSimbol_Click()
        ModificaRecalculeazaSimbol(True, Me.trvInvestitii.SelectedDataSourceNode.codNod)
    End Sub

    ''' <summary>
    ''' Reloads grid data for the selected node's investment to read its WBS_Obiect and WBS_Deviz.
    ''' It then recalculates positions for the investment and its substructures and sets TIP_WBS to
    ''' WBS_Obiect on the investment's children and to WBS_Deviz on its grandchildren.
    ''' </summary>
    Private Sub Handler_tsmiRecalculareSimbol_Click()
        Dim codInvestitie As Long = Me.getCodInvestitie(Me.trvInvestitii.SelectedDataSourceNode.codNod)

        Dim _dt As New DSDateGrid.TreeViewSourceDataTable
        Dim sqlda As New SqlClient.SqlDataAdapter(Utilitare.UtilInv_2011.getSQLSFillInvestitiiGrid_2011_Investitie(codInvestitie, _tipFereastra), utilDB.dataBaseConnectionString)
        sqlda.Fill(_dt)

        Dim _conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As SqlCommand = New SqlCommand("", _conn)
        cmd.CommandTimeout = _conn.ConnectionTimeout

        _conn.Open()
        Try
            ' The IN list starts with the investment code, followed by whatever
            ' getCoduriSubStructuri appends for its substructures.
            UtilInv_2011.RecalculeazaPozitiiStructura(cmd, "Structura.codStructura IN(" & _
                                            codInvestitie.ToString & UtilInv.getCoduriSubStructuri(codInvestitie.ToString, True, False, "") & ")")
        Finally
            _conn.Close()
        End Try

        Dim _nr As Object

        ' Children are matched by codParinte = investment, and grandchildren by a parent that is
        ' one of those children.
        _nr = utilDB.executeNonQuery("UPDATE Structura SET TIP_WBS = " & _dt.FindBycodNod(codInvestitie).WBS_Obiect & " where codParinte = " & codInvestitie, _conn)
        _nr = utilDB.executeNonQuery("UPDATE Structura SET TIP_WBS = " & _dt.FindBycodNod(codInvestitie).WBS_Deviz & " where codParinte in " & _
                                     " (select codStructura from Structura where codParinte = " & codInvestitie & ")", _conn)

        ' Re-selects the investment and reloads its tree node so the recalculated values show.
        Me.trvInvestitii.selectNod(codInvestitie, True)
        reincarcareNodCurentTree()

    End Sub

    ''' <summary>
    ''' Writes the Pozitie of every row in dt back to Structura by codNod, all inside one
    ''' transaction, so either every position is saved or none is.
    ''' </summary>
    Private Sub SalveazaColoanaStructuraInBazaDate(ByRef dt As DSDateGrid.TreeViewSourceDataTable, ByVal DenumireColoanaDataTable As String, ByVal DenumireColoanaBazaDate As String)

        Dim cmd As String

        Dim _conn As New SqlConnection(utilDB.dataBaseConnectionString)
        _conn.Open()

        Dim _tran As SqlClient.SqlTransaction = _conn.BeginTransaction

        Try

            For Each rand As DSDateGrid.TreeViewSourceRow In dt.Select
                cmd = "UPDATE Structura" & _
                      " SET Pozitie=" & rand.Pozitie & _
                      " WHERE codStructura=" & rand.codNod

                utilDB.executeNonQuery(cmd, _conn, _tran)
            Next
            _tran.Commit()

        Finally
            Try : _tran.Rollback() : Catch : End Try
            _conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Finds the investment above codNodSelectat and builds the symbol dialog from its current
    ''' WBS_Obiect and WBS_Deviz. It recalculates positions, saves WBS, WBS_Obiect and WBS_Deviz on
    ''' the investment, propagates TIP_WBS to two levels below, then re-selects the node and refills
    ''' the grid.
    ''' </summary>
    Private Sub ModificaRecalculeazaSimbol(ByVal afiseazaDialog As Boolean, ByVal codNodSelectat As Long)

        Dim _dg As DialogGeneral
        Dim _doRecalculeazaPozitiile As Boolean

        Dim codInvestitie As Long = Me.getCodInvestitie(codNodSelectat)
        Dim tvsdn As DataSourceTreeNode = Me.trvInvestitii.getNod(codInvestitie)

        _dg = New DialogGeneral(enum_tipuriDialog.TextSimbol, tvsdn, CType(tvsdn.DataSource("WBS_Obiect"), Integer), CType(tvsdn.DataSource("WBS_Deviz"), Integer))

        If afiseazaDialog Then
            ' Only Cancel stops the save; OK copies the dialog values into the tree node, and any
            ' other result saves the values already held.
            Select Case _dg.ShowDialog(Me)
                Case DialogResult.Cancel
                    Exit Sub

                Case DialogResult.OK
                    Dim _denumireNoua As String = _dg.ValoareNoua.ToString
                    tvsdn.DataSource.WBS = _denumireNoua
                    tvsdn.DataSource.WBS_Obiect = _dg.WBS_Obiecte
                    tvsdn.DataSource.WBS_Deviz = _dg.WBS_Devize

            End Select
        End If

        Dim _conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As SqlClient.SqlCommand = New SqlCommand("", _conn)
        cmd.CommandTimeout = _conn.ConnectionTimeout
        _conn.Open()
        ' Positions are recalculated before the WBS values are written.
        UtilInv_2011.RecalculeazaPozitiiStructura(cmd, "Structura.codStructura IN(" & codInvestitie.ToString & UtilInv.getCoduriSubStructuri(codInvestitie.ToString, True, False, "") & ")")
        _conn.Close()

        Dim _nr As Object
        ' The WBS text goes through OptimizareStrForSql before being placed between quotes in the
        ' statement.
        _nr = utilDB.executeNonQuery("UPDATE Structura SET WBS = '" & utilDB.OptimizareStrForSql(CType(tvsdn.DataSource("WBS"), String), True) & _
                        "' where codStructura = " & Optim.getLongValue(CType(tvsdn.DataSource("codNod"), Long)), _conn)
        _nr = utilDB.executeNonQuery("UPDATE Structura SET WBS_Obiect = '" & _dg.WBS_Obiecte & "' where codStructura = " & Optim.getLongValue(CType(tvsdn.DataSource("codNod"), Long)), _conn)
        _nr = utilDB.executeNonQuery("UPDATE Structura SET WBS_Deviz = '" & _dg.WBS_Devize & "' where codStructura = " & Optim.getLongValue(CType(tvsdn.DataSource("codNod"), Long)), _conn)
        ' Children get the object symbol type and grandchildren the estimate symbol type, as in
        ' the recalculation handler.
        _nr = utilDB.executeNonQuery("UPDATE Structura SET TIP_WBS = " & _dg.WBS_Obiecte & " where codParinte = " & Optim.getLongValue(CType(tvsdn.DataSource("codNod"), Long)), _conn)
        _nr = utilDB.executeNonQuery("UPDATE Structura SET TIP_WBS = " & _dg.WBS_Devize & " where codParinte in " & _
                                     " (select codStructura from Structura where codParinte = " & Optim.getLongValue(CType(tvsdn.DataSource("codNod"), Long)) & ")", _conn)

        Me.trvInvestitii.selectNod(codNodSelectat, True)

        ' The grid is refilled last so it shows the recalculated positions and symbols.
        FillGridStructura(True)

    End Sub

#End Region


End Class
