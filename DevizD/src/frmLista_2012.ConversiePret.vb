' Converts resource prices between lei and euro directly in the database, then refills the grid
' from it. The code also handles undo and redo navigation, text replacement in the
' alternative-name column and opening the Excel import dialog. Each conversion handler works the
' same way. For every selected grid row it builds a WHERE condition with the matching
' get_Where_..._Identificare_In_Deviz helper and passes it to Executa_Conversie_PretResursa, or to
' Executa_Conversie_PretAuto for freight. After the loop, even if it throws, the handler refills
' the grid and resets the save button. The form field _coduriDecont decides, in both Executa
' functions, whether estimate or settlement tables and columns are updated.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilListePreturi_2012

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region "Conversie preturi resursa"
    ''' <summary>
    ''' Builds and runs one UPDATE on the resource prices matched by conditieWhereDB, using the
    ''' CursEuro rate of each row's joined D row. The condition is inserted as is after WHERE and is
    ''' followed by " AND ...", so it must be a non-empty condition written against the aliases R
    ''' and D. The result of utilDB.executeNonQuery is returned unchanged.
    ''' </summary>
    Private Function Executa_Conversie_PretResursa(ByVal moneda As String, ByVal conditieWhereDB As String)
        Dim sufixDecont As String = ""
        ' A non-empty _coduriDecont switches to settlement data. Columns gain the prefix
        ' "Decontare" (DecontarePret, DecontareMoneda), R becomes ResursaDecont and D becomes
        ' Link_Decont_Deviz.
        If _coduriDecont.Length > 0 Then
            sufixDecont = "Decontare"
        End If

        ' Example with no settlement codes, to lei: "UPDATE R SET R.Pret=R.Pret * D.CursEuro,
        ' R.Moneda='lei' FROM Resursa R INNER JOIN Deviz D ON R.codDeviz=D.codDeviz WHERE <cond>
        ' AND R.Moneda<>'lei' AND ISNULL(D.CursEuro,0)<>0".
        Dim comanda As String = _
                                "   UPDATE R" & vbNewLine & _
                                "   SET R." & sufixDecont & "Pret=R." & sufixDecont & "Pret " & IIf(moneda = "lei", "*", "/").ToString & " D.CursEuro" & vbNewLine & _
                                "       , R." & sufixDecont & "Moneda='" & moneda & "'" & vbNewLine & _
                                "   FROM " & IIf(_coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R " & vbNewLine & _
                                "       INNER JOIN " & IIf(_coduriDecont.Length > 0, "Link_Decont_Deviz", "Deviz").ToString & " D " & vbNewLine & _
                                "            ON R.codDeviz=D.codDeviz " & IIf(_coduriDecont.Length > 0, vbNewLine & "           AND R.codDecont=D.codDecont", "").ToString & vbNewLine & _
                                "   WHERE " & conditieWhereDB & vbNewLine & _
                                "       AND R." & sufixDecont & "Moneda" & IIf(moneda = "lei", "<>", "=").ToString & "'lei' " & vbNewLine & _
                                "       AND ISNULL(D.CursEuro,0)<>0"

        Return utilDB.executeNonQuery(comanda)
    End Function

    ''' <summary>
    ''' Same UPDATE as Executa_Conversie_PretResursa, but on the PretAuto and MonedaPretAuto
    ''' columns, or DecontarePretAuto and DecontareMonedaPretAuto in settlement mode. The freight
    ''' handlers call it. The same currency filter and zero-rate guard apply.
    ''' </summary>
    Private Function Executa_Conversie_PretAuto(ByVal moneda As String, ByVal conditieWhereDB As String)
        Dim sufixDecont As String = ""
        If _coduriDecont.Length > 0 Then
            sufixDecont = "Decontare"
        End If

        Dim comanda As String = _
                                "   UPDATE R" & vbNewLine & _
                                "   SET R." & sufixDecont & "PretAuto=R." & sufixDecont & "PretAuto " & IIf(moneda = "lei", "*", "/").ToString & " D.CursEuro" & vbNewLine & _
                                "       , R." & sufixDecont & "MonedaPretAuto='" & moneda & "'" & vbNewLine & _
                                "   FROM " & IIf(_coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R " & vbNewLine & _
                                "       INNER JOIN " & IIf(_coduriDecont.Length > 0, "Link_Decont_Deviz", "Deviz").ToString & " D " & vbNewLine & _
                                "            ON R.codDeviz=D.codDeviz " & IIf(_coduriDecont.Length > 0, vbNewLine & "           AND R.codDecont=D.codDecont", "").ToString & vbNewLine & _
                                "   WHERE " & conditieWhereDB & vbNewLine & _
                                "       AND R." & sufixDecont & "MonedaPretAuto" & IIf(moneda = "lei", "<>", "=").ToString & "'lei' " & vbNewLine & _
                                "       AND ISNULL(D.CursEuro,0)<>0"

        Return utilDB.executeNonQuery(comanda)
    End Function

    ''' <summary>
    ''' Clicking the parent item does nothing; conversion runs from its Lei and Euro sub-items.
    ''' </summary>
    Private Sub tsmi_Material_ConversiePret_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Material_ConversiePret.Click

    End Sub
    ''' <summary>
    ''' Converts the selected material prices to lei, one UPDATE per selected row.
    ''' </summary>
    Private Sub tsmi_Material_ConversiePret_Lei_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Material_ConversiePret_Lei.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            ' With no selected rows no UPDATE runs, but the Finally block still refills the grid.
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                ' The current grid must be bound to material rows; otherwise the cast throws, and
                ' Finally still runs.
                Dim rowResursa As dsLista_2012.MaterialRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                ' The condition starts empty. Whatever it holds after
                ' get_Where_Material_Identificare_In_Deviz returns is what the UPDATE filters on.
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Material_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretResursa("lei", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            ' FillGrid reloads the rows so the converted prices and currencies show. FillGrid
            ' restores the save button to its value before the fill, so the assignment after it
            ' decides the final state.
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the lei handler, but only material prices currently in lei are divided into euro.
    ''' </summary>
    Private Sub tsmi_Material_ConversiePret_Euro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Material_ConversiePret_Euro.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.MaterialRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Material_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretResursa("euro", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub

    Private Sub tsmi_Manopera_ConversiePret_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Manopera_ConversiePret.Click

    End Sub
    ''' <summary>
    ''' Labour prices to lei. ManoperaRow rows and the labour WHERE helper are used, but the UPDATE
    ''' goes through the same Pret and Moneda columns as materials.
    ''' </summary>
    Private Sub tsmi_Manopera_ConversiePret_Lei_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Manopera_ConversiePret_Lei.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.ManoperaRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Manopera_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretResursa("lei", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub
    ''' <summary>
    ''' Labour prices from lei to euro, otherwise as the labour lei handler.
    ''' </summary>
    Private Sub tsmi_Manopera_ConversiePret_Euro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Manopera_ConversiePret_Euro.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.ManoperaRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Manopera_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretResursa("euro", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub

    Private Sub tsmi_Utilaj_ConversiePret_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Utilaj_ConversiePret.Click

    End Sub
    ''' <summary>
    ''' Equipment prices to lei, using UtilajRow rows and the equipment WHERE helper.
    ''' </summary>
    Private Sub tsmi_Utilaj_ConversiePret_Lei_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Utilaj_ConversiePret_Lei.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.UtilajRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Utilaj_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretResursa("lei", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub
    ''' <summary>
    ''' Equipment prices from lei to euro.
    ''' </summary>
    Private Sub tsmi_Utilaj_ConversiePret_Euro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Utilaj_ConversiePret_Euro.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.UtilajRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Utilaj_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretResursa("euro", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub

    Private Sub tsmi_Transport_ConversiePret_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Transport_ConversiePret.Click

    End Sub
    ''' <summary>
    ''' Transport prices to lei, using TransportRow rows and the transport WHERE helper.
    ''' </summary>
    Private Sub tsmi_Transport_ConversiePret_Lei_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Transport_ConversiePret_Lei.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.TransportRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Transport_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretResursa("lei", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub
    ''' <summary>
    ''' Transport prices from lei to euro.
    ''' </summary>
    Private Sub tsmi_Transport_ConversiePret_Euro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Transport_ConversiePret_Euro.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.TransportRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Transport_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretResursa("euro", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub

    Private Sub tsmi_Fraht_ConversiePret_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Fraht_ConversiePret.Click

    End Sub
    ''' <summary>
    ''' Freight converts PretAuto rather than Pret, so it calls Executa_Conversie_PretAuto. The
    ''' currency checked is MonedaPretAuto.
    ''' </summary>
    Private Sub tsmi_Fraht_ConversiePret_Lei_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Fraht_ConversiePret_Lei.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.FrahtRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Fraht_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretAuto("lei", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub
    ''' <summary>
    ''' Freight PretAuto from lei to euro, otherwise as the freight lei handler.
    ''' </summary>
    Private Sub tsmi_Fraht_ConversiePret_Euro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Fraht_ConversiePret_Euro.Click

        Dim sqlConnection1 As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection1.Open()
        Dim StoredProcedureCMD As New SqlCommand("", sqlConnection1)
        Try
            For Each rowCurent As DataGridViewRow In gridCurent.SelectedRows
                Dim rowResursa As dsLista_2012.FrahtRow = CType(CType(rowCurent.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)
                Dim conditieWhereDB As String = ""
                utilListePreturi_2012.get_Where_Fraht_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowResursa, conditieWhereDB, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)

                Dim rowResult = Executa_Conversie_PretAuto("euro", conditieWhereDB)
            Next
        Finally
            sqlConnection1.Close()
            FillGrid()
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        End Try
    End Sub

#End Region

    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        ' Steps back one undo point from the current index.
        GoToUndoPoint(_indexInTabelUndo - 1)
    End Sub

    Private Sub tsbUndo_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbUndo.EnabledChanged
        ' Keeps the split button's drop-down part enabled together with the button.
        tssUndo.Enabled = tsbUndo.Enabled
    End Sub

    Private Sub cmsUndo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsUndo.ItemClicked
        ' Jumps straight to the undo point chosen in the drop-down. Each item's Tag must hold an
        ' undo-table index convertible by CInt.
        GoToUndoPoint(CInt(e.ClickedItem.Tag))
    End Sub

    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        ' Steps forward one undo point from the current index.
        GoToUndoPoint(_indexInTabelUndo + 1)
    End Sub

    Private Sub tsbRedo_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRedo.EnabledChanged
        tssRedo.Enabled = tsbRedo.Enabled
    End Sub

    Private Sub cmsRedo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsRedo.ItemClicked
        ' Redo items use the same Tag index as undo items, so both menus go through GoToUndoPoint.
        GoToUndoPoint(CInt(e.ClickedItem.Tag))
    End Sub

    ''' <summary>
    ''' Each resource grid gets the same name replacement through Inlocuieste; only the grid
    ''' differs.
    ''' </summary>
    Private Sub tsmi_Material_InlocuireInDenumire_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Material_InlocuireInDenumire.Click
        Inlocuieste(dgv_Material)
    End Sub
    Private Sub tsmi_Manopera_InlocuireInDenumire_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Manopera_InlocuireInDenumire.Click
        Inlocuieste(dgv_Manopera)
    End Sub
    Private Sub tsmi_Utilaj_InlocuireInDenumire_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Utilaj_InlocuireInDenumire.Click
        Inlocuieste(dgv_Utilaj)
    End Sub
    Private Sub tsmi_Transport_InlocuireInDenumire_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Transport_InlocuireInDenumire.Click
        Inlocuieste(dgv_Transport)
    End Sub

    ''' <summary>
    ''' Replaces text in the alternative-name column of the rows given by
    ''' utilControale.randuriCuSelectie(dgv) after the user confirms the dialog. An empty grid does
    ''' nothing.
    ''' </summary>
    Private Sub Inlocuieste(ByVal dgv As DataGridViewExport)
        If dgv.RowCount > 0 Then
            ' The column name is derived from the grid name. Example: "dgv_Material" gives
            ' "dgcol_Material_DenumireAlternativa", so grid and column names must follow this
            ' pattern.
            Dim numeColDenAltern As String = dgv.Name.Replace("dgv", "dgcol") & "_DenumireAlternativa"
            Dim valOriginala As String
            ' With no current row the dialog is offered "*" as its starting text. Otherwise it
            ' gets the current row's alternative name.
            If IsNothing(dgv.CurrentRow) Then
                valOriginala = "*"
            Else
                valOriginala = Optim.getStringValue(dgv.CurrentRow.Cells(numeColDenAltern).Value)
            End If
            Dim frm As New frmInlocuireString(valOriginala)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Rows are processed only after OK; Cancel leaves every cell unchanged.
                For Each rowCurent As DataGridViewRow In utilControale.randuriCuSelectie(dgv)
                    Dim cell As DataGridViewCell = rowCurent.Cells(numeColDenAltern)
                    Dim valOrig As String = Optim.getStringValue(cell.Value)
                    ' A cell that is empty or contains "*" is overwritten with the new text.
                    ' Otherwise only the searched text is replaced inside it. Example: "Ciment
                    ' gri" with "gri" to "alb" gives "Ciment alb", while "Ciment *" becomes just
                    ' the new text.
                    If valOrig.Contains("*") OrElse String.IsNullOrEmpty(valOrig) Then
                        ' Writing a bound cell sets its data row's column, so the table's
                        ' ColumnChanging handler saves the change as it is made.
                        cell.Value = frm.TextNou
                    Else
                        ' String.Replace matches case exactly and replaces every occurrence in the
                        ' cell.
                        cell.Value = valOrig.Replace(frm.TextDeInlocuit, frm.TextNou)
                    End If

                Next
            End If
        End If
    End Sub
    Private Sub tsmi_Material_PreluareDateExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Material_PreluareDateExcel.Click
        ' Each table type opens the Excel import dialog modally, passing this form and the table
        ' type to import into.
        Dim frm As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Material)
        frm.ShowDialog()
    End Sub
    Private Sub tsmi_Manopera_PreluareDateExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Manopera_PreluareDateExcel.Click
        Dim frm As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Manopera)
        frm.ShowDialog()
    End Sub
    Private Sub tsmi_Utilaj_PreluareDateExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Utilaj_PreluareDateExcel.Click
        Dim frm As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Utilaj)
        frm.ShowDialog()
    End Sub
    Private Sub tsmi_Transport_PreluareDateExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Transport_PreluareDateExcel.Click
        Dim frm As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Transport)
        frm.ShowDialog()
    End Sub
    Private Sub tsmi_Fraht_PreluareDateExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Fraht_PreluareDateExcel.Click
        Dim frm As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Fraht)
        frm.ShowDialog()
    End Sub
    Private Sub tsmi_Beneficiar_PreluareDateExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_Beneficiar_PreluareDateExcel.Click
        Dim frm As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Beneficiar)
        frm.ShowDialog()
    End Sub
End Class
