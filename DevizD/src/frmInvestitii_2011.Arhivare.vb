' Removes, archives and restores investment structures chosen in the tree or the multi-select
' grid, and exports them to a file on a background worker. Removal reparents rows of the Structura
' table under special archive, recycle or hidden roots, or deletes them with their descendants,
' always through one shared command and transaction. After the database work, the in-memory tree
' table, the tree view and the grid are rebuilt. A successful export then recycles the same
' selection. Option Compare Text makes string tests here, such as matching TipRecuperare against
' enum names, ignore case.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.Common
Imports DevizD.frmImportExportNew2
Imports GarneTo.DataSourceComponents
Imports GarneTo.ConstructPM.clsConstructPM
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Functii
Imports GarneTo.DevizGeneral
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.DSDateGrid
Imports GarneTo.FormatareControale
Imports DevizD.clasaCopieStructuri



Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form


#Region "Declaratii"


    ''' <summary>
    ''' Payment-situation configuration rows; StergereStructura reads those with a
    ''' codStructuraDecont after calling ConfigurareSP_Init when it removes a ConfigurareSP_DevizeSP
    ''' structure.
    ''' </summary>
    Private WithEvents _dtConfigurareSP_DevizeSP As dsMeniuInvestitii.DevizeSituatiiPlataDataTable


#End Region

#Region "Stergere/Arhivare"

    ''' <summary>
    ''' Only Antemasuratoare, Estimator and ActeAditionale windows are checked for rights; other
    ''' window types go straight to removal. The requested type is only a default, because
    ''' StergereStructura may still turn it into CodAscuns.
    ''' </summary>
    Private Sub Stergere_Arhivare(ByVal tip As enum_TipStergereStructura)
        'Verificarea drepturilor de acces
        If _tipFereastra = enum_TipFereastraInvestitii.Antemasuratoare _
            AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriAntemasuratoare) Then 'Restrictionat as antemasuratoare
            MessageBox.Show("Drepturile dumneavoastra de acces nu va permit stergerea de structuri", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf _tipFereastra = enum_TipFereastraInvestitii.Estimator AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriEstimator) Then 'Restirctionat la propuneri investitii
            MessageBox.Show("Drepturile dumneavoastra de acces nu va permit stergerea de structuri", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf _tipFereastra = enum_TipFereastraInvestitii.ActeAditionale AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriDecont) Then
            MessageBox.Show("Drepturile dumneavoastra de acces nu va permit stergerea de structuri", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Single selected tree node. Its removal runs in its own connection and transaction, and
        ' nothing after the Finally block runs if it throws.
        If _controlSelectat Is trvInvestitii Then 'Stergere din TreeView
            Dim nodSelectat As DataSourceTreeNode = trvInvestitii.SelectedDataSourceNode
            Dim codNod As Long = nodSelectat.codNod
            Dim cnn As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tr As SqlTransaction = cnn.BeginTransaction

            Try
                Dim cmm As SqlCommand
                cmm = New SqlCommand("", cnn, tr)
                cmm.CommandTimeout = cnn.ConnectionTimeout

                ' Example: node 57 has parent 12, and 12 has parent codParinteTop, so the top code
                ' is 12. If that is the archive or recycle root, the node is already removed once
                ' and is hidden instead.
                Dim codStructuraTop As Long = getCodSturcturaTop(codNod)
                Dim tipStergereAux As enum_TipStergereStructura = tip

                If codStructuraTop = codParinteArhiva OrElse codStructuraTop = codParinteRecycle Then 'sterge definitiv
                    tipStergereAux = enum_TipStergereStructura.CodAscuns
                End If

                StergereStructura(cmm, codNod, nodSelectat.DataSource.Nivel, tipStergereAux)
                tr.Commit()
            Finally
                ' The rollback is tried even after Commit. After a commit it throws and the Catch
                ' swallows it, so Init runs only when the rollback succeeds, that is when the work
                ' failed before committing.
                Try
                    tr.Rollback()
                    Init()
                Catch

                End Try
                cnn.Close()
            End Try

            ' The node's row is marked deleted in _dtTree before AddStructuraNouaTree is called
            ' for the same code with False.
            CType(_dtTree.FindBycodNod(codNod), DSDate.TreeViewSourceRow).Delete()

            AddStructuraNouaTree(codNod, False)

        ElseIf _controlSelectat Is dgvInvestitiiStructura Then 'Stergere Multipla din Grid
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tr As SqlTransaction = cnn.BeginTransaction
            Dim lCodNoduri As New List(Of Long)

            Try
                Dim cmm As New SqlCommand("", cnn, tr)
                cmm.CommandTimeout = cnn.ConnectionTimeout

                ' Every selected grid row is removed inside one transaction, so a failure on any
                ' row rolls back all earlier rows. Codes are collected only for rows that
                ' succeeded, for the tree refresh below.
                For Each drv As DataGridViewRow In getSelectedRowsOf_dgvInvestitiiStructura()
                    Dim codNod As Long = CType(CType(drv.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
                    Dim codStructuraTop1 As Long = getCodSturcturaTop(codNod)
                    Dim tipStergereAux As enum_TipStergereStructura = tip

                    If codStructuraTop1 = codParinteArhiva OrElse codStructuraTop1 = codParinteRecycle Then
                        tipStergereAux = enum_TipStergereStructura.CodAscuns
                    End If

                    StergereStructura(cmm, codNod, CType(CType(drv.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).Nivel, tipStergereAux)
                    lCodNoduri.Add(codNod)
                Next
                tr.Commit()
            Finally
                Try
                    tr.Rollback()
                    Init()
                Catch

                End Try
                cnn.Close()
            End Try

            ' Runs only after the commit; the current tree node is reloaded, then each removed
            ' code goes through AddStructuraNouaTree.
            reincarcareNodCurentTree()
            For Each lcod As Long In lCodNoduri
                AddStructuraNouaTree(lcod, False)
            Next
        End If
        ' Reached by both branches, and also when the focused control is neither the tree nor the
        ' grid, in which case nothing is removed.
        FillGridStructura(True)

    End Sub

    ''' <summary>
    ''' Walks up _dtTree through codParinte until it reaches the node whose parent is the tree's top
    ''' code, and returns that node's code. It needs every ancestor to be in _dtTree.
    ''' </summary>
    Private Function getCodSturcturaTop(ByVal codNod As Long) As Long
        getCodSturcturaTop = codNod

        If _dtTree.FindBycodNod(codNod).codParinte <> trvInvestitii.codParinteTop Then 'nu e structura top, continuam citirea datelor
            Return getCodSturcturaTop(_dtTree.FindBycodNod(codNod).codParinte)
        Else
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' The last export folder comes from the registry, with the Desktop as fallback. The chosen
    ''' file's folder is stored back. Two progress bars are built, top-level controls are disabled,
    ''' and the selected codes go to the background worker.
    ''' </summary>
    Private Sub Handler_tsmiArhivare_Click()
        'lansare fereastra export
        Dim CaleExport As String = clsFormatareCheckBox.regKey_DevizD_Value("\CaleImportExport\", "ArhivareInvestitie").ToString
        If Not IO.Directory.Exists(CaleExport) Then CaleExport = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        sfdWxportStructura.InitialDirectory = CaleExport
        If sfdWxportStructura.ShowDialog = Windows.Forms.DialogResult.OK Then
            clsFormatareCheckBox.regKey_DevizD_Value("\CaleImportExport\", "ArhivareInvestitie") = IO.Directory.GetParent(sfdWxportStructura.FileName)

            _dtProgress = New DSDate.ProgressBarSourceDataTable

            ' Row codes 1 and 2 are the values that ProgressChanged receives as ProgressPercentage
            ' to choose which bar to update.
            _dtProgress.AddProgressBarSourceRow(1, 20, "", 170, 0, 0, 200, "Green", "Silver")
            _dtProgress.AddProgressBarSourceRow(2, 20, "", 170, 0, 0, 200, "Red", "Silver")
            mpbInvestitii.dataSource = _dtProgress
            mpbInvestitii.Visible = True

            For Each ctr As Control In Me.Controls
                ctr.Enabled = False
            Next

            Dim param As E00_ParametriExportDevizISDP = New E00_ParametriExportDevizISDP
            param.Calefisier = sfdWxportStructura.FileName

            If _controlSelectat Is trvInvestitii Then 'Arhivare din TreeView
                ' The tree passes a single code. The grid builds a comma-separated list: rows 12
                ' and 57 give ", 12, 57", and Substring(2) drops the leading separator to leave
                ' "12, 57".
                param.coduriStructuri = CType(trvInvestitii.SelectedDataSourceNode, DataSourceTreeNode).codNod.ToString
            ElseIf _controlSelectat Is dgvInvestitiiStructura Then 'Arhivare Multipla din Grid
                param.coduriStructuri = ""

                For Each drv As DataGridViewRow In getSelectedRowsOf_dgvInvestitiiStructura()
                    Dim nRId As Long = CType(CType(drv.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
                    param.coduriStructuri += ", " & nRId
                Next

                If param.coduriStructuri.Length > 0 Then param.coduriStructuri = param.coduriStructuri.Substring(2)
            End If

            ' If the focused control is neither the tree nor the grid, coduriStructuri is never
            ' set and the export gets the object's default.
            bgwArhivare.RunWorkerAsync(param)
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and only passes the file path and code list to
    ''' ExportStructuraISAM, which reports through the same worker.
    ''' </summary>
    Private Sub Handler_bgwArhivare_DoWork(ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim param As E00_ParametriExportDevizISDP = CType(e.Argument, E00_ParametriExportDevizISDP)
        frmImportExportNew2.ExportStructuraISAM(bgwArhivare, _tipFereastra, param.Calefisier, param.coduriStructuri, False)
    End Sub

    ''' <summary>
    ''' ProgressPercentage is used as a bar identifier, not a percentage. Values 1 and 2 select a
    ''' row of _dtProgress; larger values are ignored. UserState carries the label, the maximum and
    ''' the current step.
    ''' </summary>
    Private Sub Handler_bgwArhivare_ProgressChanged(ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        Dim progressPercentage As Integer = e.ProgressPercentage
        Dim userState As Class_Param_Progress = CType(e.UserState, Class_Param_Progress)
        Dim pText As String = userState.mesaj
        Dim pMax As Integer = userState.valMax
        Dim pValue As Integer = userState.valPas

        If progressPercentage <= 2 Then
            With CType(_dtProgress.Select("codProgress=" & progressPercentage)(0), DSDate.ProgressBarSourceRow)
                .ValoareMaxima = pMax
                .ValoareMinima = 0
                .ValoareActuala = pValue
                .Label = pText
            End With
        End If
    End Sub

    ''' <summary>
    ''' On error the message and stack trace are shown and nothing is removed. On success the
    ''' current selection is recycled through Stergere_Arhivare, so it acts on whatever
    ''' _controlSelectat and the selection are when the worker finishes. Controls are re-enabled in
    ''' both cases.
    ''' </summary>
    Private Sub Handler_bgwArhivare_RunWorkerCompleted(ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If Not IsNothing(e.Error) Then
            Dim f As New msgErr(e.Error.Message & vbCrLf & e.Error.StackTrace, "Eroare")
            f.ShowDialog()
        Else
            'atentie tip sters trebuie sa se comporte ca si recycle, nu act aditionale
            Stergere_Arhivare(enum_TipStergereStructura.Recycle)

            MessageBox.Show("Fisierul a fost arhivat cu succes")
        End If
        mpbInvestitii.Visible = False

        For Each ctr As Control In Me.Controls
            ctr.Enabled = True
        Next
    End Sub

#End Region

#Region "Restaurare din Arhiva/Recycle"

    ''' <summary>
    ''' From the tree, a node with Nivel below 100 goes directly under the top. Other nodes, and the
    ''' grid's current row, which is a single row even when several are selected, get a destination
    ''' from getCodParinteRestaurare, where -1 means none.
    ''' </summary>
    Private Sub Handler_tsmiRestaurare_Click()
        If _controlSelectat Is trvInvestitii Then 'Restaurare din TreeView
            If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < 100 Then 'restaurare in top
                RestaurareNod(trvInvestitii.SelectedDataSourceNode, trvInvestitii.codParinteTop)
            Else 'restaurare pe baza de nivel
                Dim codParinteRestaurare As Long = getCodParinteRestaurare(trvInvestitii.SelectedDataSourceNode)
                If codParinteRestaurare <> -1 Then
                    RestaurareNod(trvInvestitii.SelectedDataSourceNode, codParinteRestaurare)
                End If
            End If

        Else 'Restaurare din Grid
            Dim codNodSelectat As Long = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
            ' Grid rows are mapped back to tree nodes by code, because restoring works on
            ' DataSourceTreeNode.
            Dim nodSelectat As DataSourceTreeNode = trvInvestitii.getNod(codNodSelectat)

            Dim codParinteRestaurare As Long = getCodParinteRestaurare(nodSelectat)

            If codParinteRestaurare <> -1 Then
                RestaurareNod(nodSelectat, codParinteRestaurare)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on its own connection, outside any transaction. Only when exactly one row is updated is
    ''' the in-memory row reparented and the tree refreshed; otherwise everything is reloaded
    ''' through Init.
    ''' </summary>
    Private Sub RestaurareNod(ByVal nod As DataSourceTreeNode, ByVal codParinteDestinatie As Long)
        Dim dRow As DSDate.TreeViewSourceRow = nod.DataSource

        Dim s As String = "UPDATE Structura SET codParinte=" & codParinteDestinatie & " WHERE codStructura=" & dRow.codNod
        If Optim.getLongValue(utilDB.executeNonQuery(s)) = 1 Then
            'mutare nod in dataset si treeview
            dRow.codParinte = codParinteDestinatie
            AddStructuraNouaTree(dRow.codNod, True)

        Else
            Init()
        End If
    End Sub

    ''' <summary>
    ''' The node's level picks the first _dtNiveluri row whose NivelMinim to NivelMaxim range
    ''' contains it. For example, level 150 matches a 100 to 199 range. Its TipRecuperare then
    ''' decides the new parent.
    ''' </summary>
    Private Function getCodParinteRestaurare(ByVal nod As DataSourceTreeNode) As Long
        Dim codParinteDestinatie As Long = -1

        '1 - citire tip restaurare
        Dim nivel As dsMeniuInvestitii.NiveluriRow = Nothing

        If (_dtNiveluri.Select("NivelMinim<=" & nod.DataSource.Nivel & " AND NivelMaxim>=" & nod.DataSource.Nivel).Length > 0) Then
            nivel = CType(_dtNiveluri.Select("NivelMinim<=" & nod.DataSource.Nivel & " AND NivelMaxim>=" & nod.DataSource.Nivel)(0), dsMeniuInvestitii.NiveluriRow)
        End If

        ' No matching level range: the user is told and -1 is returned.
        If nivel Is Nothing Then
            MessageBox.Show("tip restaurare necunoscuta. nivel:" & nod.DataSource.Nivel)

        Else
            Select Case nivel.TipRecuperare

                Case enum_tipRecuperare.TopNode.ToString
                    codParinteDestinatie = trvInvestitii.codParinteTop
                Case enum_tipRecuperare.ColectieBP.ToString
                    ' Uses the first tree row at the ColectieBP level, which must exist in _dtTree
                    ' or indexing fails.
                    codParinteDestinatie = CType(_dtTree.Select("Nivel=" & enum_nivelStructuraInvestitii.ColectieBP)(0), DSDate.TreeViewSourceRow).codNod

                Case enum_tipRecuperare.Selectare.ToString
                    ' Whatever code the selection dialog returns is passed on, so the dialog
                    ' decides what cancelling yields.
                    codParinteDestinatie = frmSelectieNod_2011.AfiseazaDialog(nivel, _tipFereastra)

                ' Nu and unknown values leave -1, so the caller does nothing.
                Case enum_tipRecuperare.Nu.ToString
                    MessageBox.Show("Aceasta structura nu se poate recupera.")

                Case Else
                    MessageBox.Show("destinatie restaurare necunoscuta:" & nivel.TipRecuperare)
            End Select
        End If

        Return codParinteDestinatie

    End Function

#End Region

#Region "Arborescent"

    ''' <summary>
    ''' All statements go through the caller's command and transaction. Some levels first remove
    ''' dependent data, then the final type is chosen, then the row is reparented or deleted.
    ''' </summary>
    Private Sub StergereStructura(ByRef cmm As SqlCommand, ByVal codStructura As Long, ByVal nivel As Long, ByVal tipStergere As enum_TipStergereStructura)

        Dim resExec As Object
        Dim s As String

        Dim tipStergereAux As enum_TipStergereStructura = tipStergere

        Select Case nivel
            Case enum_nivelStructuraInvestitii.ConfigurareSP_DevizeSP

                ' The payment-situation code is set before ConfigurareSP_Init, which reloads the
                ' configuration table read below.
                _ConfigurareSP_codSituatiePlata = codStructura
                ConfigurareSP_Init(cmm)

                Dim k As Integer

                Dim drArr() As DataRow = _dtConfigurareSP_DevizeSP.Select("NOT codStructuraDecont IS NULL")
                For k = 0 To drArr.Length - 1
                    Dim dr As DataRow = drArr(k)

                    ' Each linked settlement structure is hidden twice, with the ConfigurariDecont
                    ' level and then the PrevederiBugetare level. Both calls reparent the same
                    ' code under the hidden root.
                    StergereStructura(cmm, Optim.getLongValue(dr("codStructuraDecont")), enum_nivelStructuraInvestitii.ConfigurariDecont, enum_TipStergereStructura.CodAscuns) 'stergerea definitiva a configurarilor de decont
                    StergereStructura(cmm, Optim.getLongValue(dr("codStructuraDecont")), enum_nivelStructuraInvestitii.PrevederiBugetare, enum_TipStergereStructura.CodAscuns) 'stergerea definitiva a prevederilor bugetare
                Next

            Case enum_nivelStructuraInvestitii.Situatii_De_Plata
                ' Other structures that refer to this payment situation as their BP lose that link
                ' before the row itself moves.
                resExec = utilDB.executeNonQuery("UPDATE Structura SET codStructuraBP=NULL, DenumireBP=NULL WHERE codStructuraBP=" & codStructura, cmm) 'stergerea asocierii BP-SP
        End Select

        Dim nivelStructura As dsMeniuInvestitii.NiveluriRow = Nothing
        '2 - citire tip restaurare
        If _dtNiveluri.Select("NivelMinim<=" & nivel & " AND NivelMaxim>=" & nivel).Length > 0 Then
            nivelStructura = CType(_dtNiveluri.Select("NivelMinim<=" & nivel & " AND NivelMaxim>=" & nivel)(0), dsMeniuInvestitii.NiveluriRow)
        End If

        ' Except for permanent deletion, a level without a _dtNiveluri range, or one marked Nu,
        ' cannot be restored, so it is hidden rather than put in the recycle bin or archive.
        If tipStergere <> enum_TipStergereStructura.Definitiv Then
            If nivelStructura Is Nothing OrElse nivelStructura.TipRecuperare = enum_tipRecuperare.Nu.ToString Then
                tipStergereAux = enum_TipStergereStructura.CodAscuns
            End If
        End If

        ' The first three cases only change codParinte, so descendants stay attached and move with
        ' the node.
        Select Case tipStergereAux
            Case enum_TipStergereStructura.CodAscuns
                s = "   UPDATE Structura" & vbCrLf & _
                    "   SET codParinte=" & codParinteStructuraStearsa & vbCrLf & _
                    "   WHERE codStructura=" & codStructura
                resExec = utilDB.executeNonQuery(s, cmm)

            Case enum_TipStergereStructura.Recycle
                s = "   UPDATE Structura" & vbCrLf & _
                    "   SET codParinte=" & codParinteRecycle & vbCrLf & _
                    "   WHERE codStructura=" & codStructura
                resExec = utilDB.executeNonQuery(s, cmm)

            Case enum_TipStergereStructura.Arhiva
                s = "   UPDATE Structura" & vbCrLf & _
                    "   SET codParinte=" & codParinteArhiva & vbCrLf & _
                    "   WHERE codStructura=" & codStructura
                resExec = utilDB.executeNonQuery(s, cmm)

            Case enum_TipStergereStructura.Definitiv
                'stergere definitiva
                s = "   DELETE FROM Structura WHERE codStructura=" & codStructura
                resExec = utilDB.executeNonQuery(s, cmm)

                ' The adapter reuses cmm, so the query stays in the transaction. Children are read
                ' after their parent's row is deleted, because they still refer to its code, and
                ' each is deleted recursively, depth first.
                Dim da As New SqlDataAdapter(cmm)
                da.SelectCommand.CommandText = "SELECT codStructura, Nivel FROM Structura WHERE codParinte=" & codStructura
                Dim dt As New DataTable
                da.Fill(dt)

                Dim dr As DataRow
                For Each dr In dt.Select()
                    StergereStructura(cmm, Optim.getLongValue(dr("codStructura")), Optim.getLongValue(dr("Nivel")), tipStergere)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Marks the node's row deleted in _dtTree, then does the same for every row whose codParinte
    ''' is this code, recursively. Rows already marked deleted are not returned by Select.
    ''' </summary>
    Private Sub stergereNodSiCopiiDataSet(ByVal codNod As Long)
        CType(_dtTree.FindBycodNod(codNod), DSDate.TreeViewSourceRow).Delete()

        Dim dr As DSDate.TreeViewSourceRow
        For Each dr In _dtTree.Select("codParinte=" & codNod)
            stergereNodSiCopiiDataSet(dr.codNod)
        Next
    End Sub

#End Region

#Region "Drag N Drop in GRID"

    ''' <summary>
    ''' Keeps the cell's value from before the edit in a form-level field.
    ''' </summary>
    Private Sub Handler_dgvInvestitiiStructura_CellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        _ValoareInitialaEditare = dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value

    End Sub

#End Region

End Class
