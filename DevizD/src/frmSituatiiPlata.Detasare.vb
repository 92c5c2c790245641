' Detaches settlement structures from the cost-estimate and equipment trees, collects structure
' codes by walking the in-memory tree tables, filters the settlement grids when a tree node is
' selected, and carries quantity edits from the estimate grid into child rows and the database.
' Each detach handler asks for confirmation, then finds the settlement-level nodes under the
' selected node and re-parents them in one transaction before reloading the tree with FillTree.
' Grid edits go through dtGrid_ColumnChanging, which uses the shared flags
' _modificareDinColumnChanged, _modificareAlteLiniiCorpDeviz and _linieModificataDinColumnChanging
' to tell direct user edits from changes it makes itself. SeteazaCalculatSP clears the calculated
' state of the payment statement after direct edits and after an estimate detach.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports System.Drawing
Imports GarneTo.CommonControlsSharp
Imports System.Data.SqlClient

Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form


#Region " Stergere "

#Region " detasari "


    Private Sub tsmiDetasareDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDetasareDeviz.Click
        Dim command As SqlCommand
        Dim connection As SqlConnection
        Dim transaction As SqlTransaction

        ' The warning can be switched off through the EdSPDetasareDevize setting, and nothing is
        ' changed unless the answer is Yes; the equipment detach reads the same setting, so
        ' turning the warning off here turns it off there too.
        If MessageBoxCheckReference.Show(SetAplVolatile.EdSPDetasareDevize.bifat, _
        SetAplVolatile.EdSPDetasareDevize.rezultat, "NU ma mai avertiza in aceasta privinta", _
        "Detasarea devizelor are ca efect pierderea cantitatilor" & _
        " si a preturilor setate." & vbCrLf & "Doriti sa continuati?", _
        "", MessageBoxButtons.YesNo) = DialogResult.Yes Then

            connection = New SqlConnection(utilDB.dataBaseConnectionString)
            connection.Open()

            ' All statements below share this transaction, so the detach is applied in full or not
            ' at all.
            transaction = connection.BeginTransaction()

            command = New SqlCommand("", connection, transaction)
            command.CommandTimeout = connection.ConnectionTimeout

            Try


                ' The walk starts at the node selected in the estimate tree and yields that node
                ' itself if it is a settlement, otherwise every settlement node beneath it.
                For Each codStructuraDecont As Long In getCoduriStructuriDecontDeviz(CType(trvInvestitiiDeviz, dataSourceTreeView).SelectedDataSourceNode.codNod)

                    ' The links between this settlement and payment statements are deleted before
                    ' the settlement is moved out of its parent.
                    utilDB.executeNonQuery("DELETE FROM Link_SituatiiPlata_Decont WHERE codStructuraDecont=" & codStructuraDecont, connection, transaction)

                    ' The settlement is re-parented under code -666 rather than deleted, so its
                    ' Structura row is kept but is no longer a child of the estimate.
                    utilDB.executeNonQuery("UPDATE Structura SET codParinte=" & -666 & " WHERE codStructura=" & codStructuraDecont, connection, transaction)

                Next

                transaction.Commit()
                ' The statement's flag goes through another connection and needs no part in the detach's
                ' transaction: set after its Commit.
                SeteazaCalculatSP(False)
            Finally
                Try
                    ' After a successful Commit this Rollback throws and the empty Catch swallows
                    ' it; if an exception left the work uncommitted, it undoes the partial changes
                    ' before the exception goes on.
                    transaction.Rollback()
                Catch exp As Exception
                End Try
                connection.Close()
                ' The tree is reloaded in both cases, so it shows the database state whether or
                ' not the detach went through.
                FillTree()
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Works like the estimate detach but for equipment lists; no payment-statement links are
    ''' deleted and the calculated flag is left unchanged.
    ''' </summary>
    Private Sub tsmiDetasareListaEchipamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDetasareListaEchipamente.Click
        Dim command As SqlCommand
        Dim connection As SqlConnection
        Dim transaction As SqlTransaction

        If MessageBoxCheckReference.Show(SetAplVolatile.EdSPDetasareDevize.bifat, _
        SetAplVolatile.EdSPDetasareDevize.rezultat, "NU ma mai avertiza in aceasta privinta", _
        "Detasarea listelor de echipamente are ca efect pierderea cantitatilor decontate." & _
        vbCrLf & "Doriti sa continuati?", "", MessageBoxButtons.YesNo) = DialogResult.Yes Then


            connection = New SqlConnection(utilDB.dataBaseConnectionString)
            connection.Open()

            transaction = connection.BeginTransaction()

            command = New SqlCommand("", connection, transaction)
            command.CommandTimeout = connection.ConnectionTimeout

            Try


                ' The walk starts at the node selected in the equipment tree.
                For Each codStructuraDecont As Long In getCoduriStructuriDecontEchipament(CType(trvInvestitiiEchip, dataSourceTreeView).SelectedDataSourceNode.codNod)

                    utilDB.executeNonQuery("UPDATE Structura SET codParinte=" & -666 & " WHERE codStructura=" & codStructuraDecont, connection, transaction)

                Next

                transaction.Commit()
            Finally
                Try
                    transaction.Rollback()
                Catch exp As Exception
                End Try
                connection.Close()
                FillTree()
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Walks _dtTreeDeviz from codNod and returns the estimate nodes that have no child rows.
    ''' Branches stop at settlement-level nodes, and every other level is searched through its
    ''' children. The node must exist in the table, because FindBycodNod's row is read without a
    ''' check. Each child code passes through an Integer loop variable, so it must fit in 32 bits.
    ''' </summary>
    Private Function getCoduriStructuraDevizFaraDecont(ByVal codNod As Int64) As List(Of Int64)

        Dim rez As New List(Of Int64)

        Dim rowParinte As TreeViewSourceRow

        rowParinte = _dtTreeDeviz.FindBycodNod(codNod)

        Select Case rowParinte.Nivel
            Case enum_NivelStructuri.Deviz
                If _dtTreeDeviz.Select("codParinte=" & codNod).Length = 0 Then
                    rez.Add(codNod)
                End If
            ' A settlement node ends this branch and adds nothing.
            Case enum_NivelStructuri.DecontDeviz
            Case Else
                For Each rowCopil As TreeViewSourceRow In _dtTreeDeviz.Select("codParinte=" & codNod)

                    For Each codStructura As Integer In getCoduriStructuraDevizFaraDecont(rowCopil.codNod)
                        rez.Add(codStructura)
                    Next

                Next
        End Select

        Return rez

    End Function

    ''' <summary>
    ''' Same walk as getCoduriStructuraDevizFaraDecont over _dtTreeEchip, returning equipment lists
    ''' that have no child rows and stopping at equipment settlements.
    ''' </summary>
    Private Function getCoduriStructuraListaEchipamenteFaraDecont(ByVal codNod As Int64) As List(Of Int64)

        Dim rez As New List(Of Int64)

        Dim rowParinte As TreeViewSourceRow

        rowParinte = _dtTreeEchip.FindBycodNod(codNod)


        Select Case rowParinte.Nivel
            Case enum_NivelStructuri.ListaEchipamente
                If _dtTreeEchip.Select("codParinte=" & codNod).Length = 0 Then
                    rez.Add(codNod)
                End If
            Case enum_NivelStructuri.DecontEchipament
            Case Else
                For Each rowCopil As TreeViewSourceRow In _dtTreeEchip.Select("codParinte=" & codNod)
                    For Each codStructura As Integer In getCoduriStructuraListaEchipamenteFaraDecont(rowCopil.codNod)
                        rez.Add(codStructura)
                    Next
                Next

        End Select

        Return rez

    End Function

    ''' <summary>
    ''' Returns codNod itself if it is a settlement, otherwise the settlements found by recursing
    ''' through all of its children; the walk never goes below a settlement. For example, a group
    ''' that holds two estimates, each with one settlement, gives a list of two codes.
    ''' </summary>
    Private Function getCoduriStructuriDecontDeviz(ByVal codNod As Int64) As List(Of Int64)

        Dim rez As New List(Of Int64)

        Dim rowParinte As TreeViewSourceRow


        rowParinte = _dtTreeDeviz.FindBycodNod(codNod)

        If rowParinte.Nivel = enum_NivelStructuri.DecontDeviz Then
            rez.Add(codNod)
        Else

            For Each rowCopil As TreeViewSourceRow In _dtTreeDeviz.Select("codParinte=" & codNod)
                For Each codStructura As Integer In getCoduriStructuriDecontDeviz(rowCopil.codNod)
                    rez.Add(codStructura)
                Next

            Next

        End If

        Return rez

    End Function

    ''' <summary>
    ''' Equipment counterpart of getCoduriStructuriDecontDeviz over _dtTreeEchip, stopping at
    ''' equipment-settlement nodes.
    ''' </summary>
    Private Function getCoduriStructuriDecontEchipament(ByVal codNod As Int64) As List(Of Int64)

        Dim rez As New List(Of Int64)

        Dim rowParinte As TreeViewSourceRow


        rowParinte = _dtTreeEchip.FindBycodNod(codNod)

        If rowParinte.Nivel = enum_NivelStructuri.DecontEchipament Then
            rez.Add(codNod)
        Else

            For Each rowCopil As TreeViewSourceRow In _dtTreeEchip.Select("codParinte=" & codNod)
                For Each codStructura As Integer In getCoduriStructuriDecontEchipament(rowCopil.codNod)
                    rez.Add(codStructura)
                Next

            Next

        End If

        Return rez

    End Function

    Private Sub tsbtnIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnIesire.Click
        Close()
    End Sub

#End Region

#End Region

#Region " Grup deviz "

    Private Sub trvInvestitiiDeviz_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvInvestitiiDeviz.AfterSelect

        setRowFilterDeviz()
        ' Totals are refreshed only while their panel is shown.
        If panTotaluriDeviz.Visible = True Then
            setTotaluriEditor()
        End If
    End Sub

    Private Sub setRowFilterDeviz()
        ' Before the grid view is bound to a table there is nothing to filter.
        If dvwCorpDecont.Table IsNot Nothing Then
            Dim coduriDecont As String = ""
            Dim coduriDeviz As String = ""
            SeteazaCoduriDecontDeviz(CType(trvInvestitiiDeviz, dataSourceTreeView).SelectedDataSourceNode.codNod, coduriDecont, coduriDeviz)
            ' Rows are kept when both their settlement and estimate codes are in the comma lists
            ' built for the selected node and Expandat is true, so collapsed group members stay
            ' hidden.
            dvwCorpDecont.RowFilter = "codDecont IN(" + coduriDecont + ") AND codDeviz IN(" + coduriDeviz + ") AND Expandat"
        End If

    End Sub

#End Region

#Region " Grup echipamente "

    Private Sub trvInvestitiiEchip_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvInvestitiiEchip.AfterSelect
        setRowFilterEchip()
    End Sub

    Private Sub setRowFilterEchip()
        Dim coduriDecont As String
        Dim coduriStructura As String
        If dvwEchipamenteDecont.Table IsNot Nothing Then
            coduriDecont = ""
            coduriStructura = ""
            SeteazaCoduriDecontEchipament(CType(trvInvestitiiEchip, dataSourceTreeView).SelectedDataSourceNode.codNod, coduriDecont, coduriStructura)
            ' Same filter for the equipment grid, matching on settlement and structure codes with
            ' no expansion condition.
            dvwEchipamenteDecont.RowFilter = "codDecont IN(" + coduriDecont + ") AND codStructura IN(" + coduriStructura + ")"
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Stores the state, enables the calculate button only while the statement is not calculated,
    ''' and passes the same state to the open investments window for _codStructura when that window
    ''' exists.
    ''' </summary>
    Private Sub SeteazaCalculatSP(ByVal calculat As Boolean)
        _calculatSituatiePlata = calculat
        tsbtnCalcul.Enabled = Not calculat
        If frmInvestitii_2011.isInstanced(enum_TipFereastraInvestitii.DevizeGeneraleObiectiveCorespondentaSF2011) Then
            frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.DevizeGeneraleObiectiveCorespondentaSF2011).SeteazaSituatiePlataCalculata(_codStructura, calculat)
        End If
    End Sub


#Region " Cantitati "

    ''' <summary>
    ''' Handles edits to the estimate grid before the value is stored. It can change
    ''' e.ProposedValue, push the change to related rows and save it through utilDB-backed helpers.
    ''' While _modificareDinColumnChanged is set, all of this is skipped.
    ''' </summary>
    Private Sub dtGrid_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtGridDeviz.ColumnChanging
        If _modificareDinColumnChanged Then
            Exit Sub
        End If
        Dim row As dsDeviz.corpDevizRow = e.Row


        Dim filter As String

        ' Finds the group's rows that hold this row's resource at the level above, CR_(Nivel-1),
        ' in the same estimate, settlement and top position, leaving out SCC rows. For example, a
        ' row at Nivel 3 matches on CR_2.
        filter = "CR_" & row.Nivel - 1 & "=" & row.codResursa & " AND codDeviz=" & row.codDeviz & " AND codDecont=" & row.codDecont & " AND Poz_0=" & row.Poz_0.ToString & " AND Sursa<>'SCC'"

        ' A separate connection is opened for every handled change. Because Exit Sub inside Try
        ' still runs Finally, the connection is closed on every path.
        Dim command As New SqlCommand("", New SqlConnection(utilDB.dataBaseConnectionString))
        command.CommandTimeout = command.Connection.ConnectionTimeout
        command.Connection.Open()

        Dim modifRealizatCompletParinte As Boolean = False
        Try

            Select Case e.Column.ColumnName
                Case _dtGridDeviz.XpnDBColumn.ColumnName
                    Select Case row.Sursa

                        ' Rows from these sources cannot be expanded, so any attempt to expand
                        ' them is changed back to False.
                        Case "D", "R", "L", "", "G", "SCC", "SF"

                            e.ProposedValue = False

                            Exit Sub

                        Case Else

                            Dim rowRez As dsDeviz.corpDevizRow

                            For Each rowRez In CType(_dtGridDeviz, dsDeviz.corpDevizDataTable).Select(filter)
                                ' The flag marks these Xpn_ writes as made by this handler, not by
                                ' the user.
                                _modificareAlteLiniiCorpDeviz = True
                                Try
                                    rowRez.Item("Xpn_" & row.Nivel - 1) = Optim.getBoolValue(e.ProposedValue)
                                Finally
                                    _modificareAlteLiniiCorpDeviz = False
                                End Try

                            Next

                            ' The expanded state is saved for the whole resource group, not only
                            ' for this row.
                            utilEdDev.ModificareExpandareGrupResursa(command, row.codDecont, row.codDeviz, row.codResursa, row.Poz_0, Optim.getBoolValue(e.ProposedValue))

                    End Select

                Case _dtGridDeviz.RtDBColumn.ColumnName, _dtGridDeviz.RzDBColumn.ColumnName, _dtGridDeviz.AdDBColumn.ColumnName, _dtGridDeviz.OfeDBColumn.ColumnName, _dtGridDeviz.RtAntDBColumn.ColumnName, _dtGridDeviz.RzAntDBColumn.ColumnName
                    ' A null value becomes 0, and SCC and SF rows are always forced to 0, whatever
                    ' is typed.
                    If IsDBNull(e.ProposedValue) Or (row.Sursa = "SCC" Or row.Sursa = "SF") Then
                        e.ProposedValue = 0
                    End If

                    ' The grid column name without its DB suffix, such as RzDB to Rz, picks the
                    ' quantity name passed to the save helpers and the per-level column written
                    ' for recipe rows.
                    Dim column As String = e.Column.ColumnName.Replace("DB", "")

                    Dim denSimplu As String


                    Select Case column
                        Case "Ofe"
                            denSimplu = "TotalOfertat"
                        Case "RtAnt"
                            denSimplu = "RenuntatAnterior"
                        Case "Rt"
                            denSimplu = "Renuntat"
                        Case "RzAnt"
                            denSimplu = "RealizatAnterior"
                        Case "Rz"
                            denSimplu = "Realizat"
                        Case "Ad"
                            denSimplu = "Adaugat"
                        Case Else
                            denSimplu = "?????????????????????"
                    End Select


                    If e.Column.ColumnName = _dtGridDeviz.RtDBColumn.ColumnName Then
                        ' Quantities given up may not go above the current amount plus Rest;
                        ' exceeding it only shows a warning and the value is still accepted. For
                        ' example, RtDB 2 and Rest 3 with 6 proposed warns, because 5 is less than
                        ' 6.
                        If Optim.getDecimalValue(CType(row, DataRow).Item("RtDB")) + Optim.getDecimalValue(CType(row, DataRow).Item("Rest")) < Optim.getDecimalValue(e.ProposedValue) Then
                            MessageBoxCheckReference.Show(SetAplVolatile.EdDevRenuntatDepasit.bifat, _
                        SetAplVolatile.EdDevRenuntatDepasit.rezultat, "NU ma mai avertiza in aceasta privinta", _
                        "Cantitatea ofertata a fost depasita!!! Este recomandat sa nu se depaseasca cantitatea ofertata.")

                        End If
                    End If


                    modifRealizatCompletParinte = False
                    If e.Column.ColumnName = _dtGridDeviz.RzDBColumn.ColumnName Then
                        ' For the realized quantity, the dialog decides what happens to the amount
                        ' over the offer. Ingor and Cancel keep the stored value and stop, Complet
                        ' caps the value at RzDB plus Rest, Depasire keeps the value as entered,
                        ' and Adaugare splits it.
                        Select Case msgTipDepasire.Show(msgTipDepasire.enum_tipApelant.EditorSituatiePlata, CType(row, DataRow).Item("Simbol").ToString, CType(row, DataRow).Item("Denumire").ToString, Optim.getDecimalValue(CType(row, DataRow).Item("TotalOfertat")), Optim.getDecimalValue(CType(row, DataRow).Item("Rest")), Optim.getDecimalValue(CType(row, DataRow).Item("RzDB")), Optim.getDecimalValue(e.ProposedValue), _realizatCompletParinte)
                            Case msgTipDepasire.RezultatDepasire.Ingor
                                e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                                Exit Sub
                            Case msgTipDepasire.RezultatDepasire.Complet
                                e.ProposedValue = Optim.getDecimalValue(CType(row, DataRow).Item("RzDB")) + Optim.getDecimalValue(CType(row, DataRow).Item("Rest"))
                                ' _realizatCompletParinte stays set while the change spreads to
                                ' child rows, and modifRealizatCompletParinte records that this
                                ' call set it, so only this call clears it in Finally.
                                If Not _realizatCompletParinte Then
                                    modifRealizatCompletParinte = True
                                    _realizatCompletParinte = True
                                End If
                            Case msgTipDepasire.RezultatDepasire.Cancel
                                e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                                Exit Sub
                            Case msgTipDepasire.RezultatDepasire.Depasire
                                'continuam cu ce va fi mai jos
                            Case msgTipDepasire.RezultatDepasire.Adaugare
                                ' With RzDB 4, Rest 1 and 7 proposed, the row is set to 5 and the
                                ' extra 2 goes into a new added-quantity note, after which the
                                ' grid is partly reloaded around that note's code.
                                Dim cantAdaugata As Decimal = Optim.getDecimalValue(e.ProposedValue) - Optim.getDecimalValue(CType(row, DataRow).Item("RzDB")) - Optim.getDecimalValue(CType(row, DataRow).Item("Rest"))


                                'se sparge cantitatea in cota din rest si depasire

                                e.ProposedValue = Optim.getDecimalValue(CType(row, DataRow).Item("RzDB")) + Optim.getDecimalValue(CType(row, DataRow).Item("Rest"))
                                If Not _realizatCompletParinte Then
                                    modifRealizatCompletParinte = True
                                    _realizatCompletParinte = True

                                End If
                                Dim codSintetic As Int64
                                codSintetic = frmDeviz.AdaugareNotaAdaugareDinRealizat(utilDB.dataBaseConnectionString, row, cantAdaugata)
                                FillPartialGridDevize(row.codDecont, row.codDeviz, codSintetic)
                        End Select

                    End If
                    ' Tip 0 rows are resource groups, whose change is spread to their component
                    ' rows; any other Tip is a component inside a recipe.
                    Select Case row.Tip
                        Case 0
                            Dim rowRez As dsDeviz.corpDevizRow
                            If e.Column.ColumnName = _dtGridDeviz.AdDBColumn.ColumnName Then
                                _modificareAlteLiniiCorpDeviz = True
                                Try
                                    CType(row, DataRow).Item("Ad_" & row.Nivel - 1) = CType(e.ProposedValue, Decimal)
                                Finally
                                    _modificareAlteLiniiCorpDeviz = False
                                End Try

                            End If

                            ' Matches the rows one level below this group (CR_Nivel not 0) in the
                            ' same estimate, settlement and top position.
                            filter = "     CR_" & row.Nivel - 1 & " = " & row.codResursa & " AND CR_" & row.Nivel & "<>0" & " AND Poz_0 = " & row.Poz_0.ToString & " AND codDeviz = " & row.codDeviz & " AND codDecont = " & row.codDecont

                            For Each rowRez In CType(_dtGridDeviz, dsDeviz.corpDevizDataTable).Select(filter)
                                If Not IsDBNull(CType(rowRez, DataRow).Item("TotalOfertat")) Then
                                    If Optim.getDecimalValue(CType(row, DataRow).Item("TotalOfertat")) <> 0 Then
                                        _linieModificataDinColumnChanging = True
                                        Try
                                            ' Each component gets a share of the new value in
                                            ' proportion to offered totals. With a group total of
                                            ' 10, a component total of 4 and 5 proposed, the
                                            ' component gets 2. Writing the component's column
                                            ' runs this handler again for that row, and the flag
                                            ' keeps that nested call from clearing the calculated
                                            ' state.
                                            CType(rowRez, DataRow).Item(e.Column.ColumnName) = IIf(CType(e.ProposedValue, System.Decimal) = 0, 0.0, (CType(e.ProposedValue, System.Decimal) * Optim.getDecimalValue(CType(rowRez, DataRow).Item("TotalOfertat"))) / Optim.getDecimalValue(CType(row, DataRow).Item("TotalOfertat")))
                                            ' Continue For still runs the Finally that resets the
                                            ' flag, and it skips the Ad_ copy below for components
                                            ' that got a share.
                                            Continue For
                                        Finally
                                            _linieModificataDinColumnChanging = False
                                        End Try

                                    End If
                                End If

                                ' A component is reached here only if it has no offered total or
                                ' the group's offered total is 0, and for the added column it gets
                                ' the group's value directly.
                                If e.Column.ColumnName = _dtGridDeviz.AdDBColumn.ColumnName Then
                                    CType(rowRez, DataRow).Item("Ad_" & row.Nivel - 1) = CType(e.ProposedValue, Decimal)
                                End If

                            Next

                            ' The group quantity is saved under the quantity name chosen above.
                            utilEdDev.ModificareCantitateGrupResursa(command, row.codDecont, row.codDeviz, row.codResursa, row.Poz_0, CType(e.ProposedValue, Decimal), denSimplu)
                        Case Else
                            ' A recipe component is saved through its grandparent resource,
                            ' CR_(Nivel-2), and its parent position, Poz_(Nivel-1), and the value
                            ' is copied into the matching per-level column, such as Rz_2 for a row
                            ' at Nivel 3.
                            utilEdDev.ModificareCantitateResursaReteta(command, row.codDecont, row.codDeviz, CLng(row.Item("CR_" & row.Nivel - 2)), row.Poz_0, row.codResursa, CLng(row.Item("Poz_" & row.Nivel - 1)), CType(e.ProposedValue, Decimal), denSimplu)

                            CType(row, DataRow).Item(column & "_" & row.Nivel - 1) = CType(e.ProposedValue, Decimal)
                    End Select

                    ' Only a direct user edit clears the calculated state. Changes made by this
                    ' handler or while _setareExternaCalculatSP is set leave it as it is.
                    If Not _setareExternaCalculatSP And Not (_modificareAlteLiniiCorpDeviz Or _linieModificataDinColumnChanging) Then SeteazaCalculatSP(False)
            End Select

        Finally
            ' The flag is cleared only by the call that set it, so nested calls for child rows do
            ' not reset it early.
            If modifRealizatCompletParinte Then
                _realizatCompletParinte = False
            End If
            command.Connection.Close()
        End Try


    End Sub

#End Region

End Class
