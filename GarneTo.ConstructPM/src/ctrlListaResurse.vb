' Shows the resources of save 99 in ds.Resursa as a paged, sortable grid, filtered by resource
' type (tip 1 to 5, or -1 for all types) or by a search filter, and lets the user edit, delete,
' convert units and merge resources. RefreshTabel and the Load handler build the DataView dv, and
' fillDataGrid_dtgBrowse then narrows dv to one page. It does this by asking
' DeterminePageBoundaries for the first and last idResursa of the page and filtering on every id
' between them. Paging state (NavClicked, paginaCurenta, RecordID1, RecordID2) is shared between
' those two methods and the navigation buttons. The Shared sort string is shared by every instance
' and drives both the DataView order and the page slicing. Merges read the database directly, so
' rows that were not saved are left out of them.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets

Public Class ctrlListaResurse
    ''' <summary>
    ''' The dataset handed to the constructor; every filter, page computation, edit and delete in
    ''' this control works on its Resursa table.
    ''' </summary>
    Private ds As GarneTo.PMDatasets.pmDataSet

    ''' <summary>
    ''' View over ds.Resursa that the grid binds to; its Sort keeps the chosen order, and its
    ''' RowFilter ends up as an OR list of the ids on the current page.
    ''' </summary>
    Public dv As DataView
    ''' <summary>
    ''' Shared, so every instance of this control uses the same order; header clicks change it and
    ''' the Load handler puts it back to "denumire" after the first fill.
    ''' </summary>
    Public Shared sort As String = "denumire"
    Dim order As String = "Denumire"

    Dim frmAct As frmActivitati
    ''' <summary>
    ''' Search filter last passed to RefreshTabel; the navigation buttons and btnRefresh reuse it so
    ''' paging stays inside the search result.
    ''' </summary>
    Dim filtruCautare As String = String.Empty

    Dim WithEvents tbCur As TextBox
    Dim WithEvents tbDen As TextBox

    ''' <summary>
    ''' Compared as text in DeterminePageBoundaries with the NavButton names; the initial "First"
    ''' and the empty string set by ctmAdaug_Click both fall to Case Else, which keeps
    ''' paginaCurenta.
    ''' </summary>
    Dim NavClicked As String = "First"
    ''' <summary>
    ''' One-based page number; DeterminePageBoundaries keeps it between 1 and the page count when
    ''' moving forward or back.
    ''' </summary>
    Dim paginaCurenta As Integer = 1
    ''' <summary>
    ''' idResursa of the first and last row on the current page, written by DeterminePageBoundaries
    ''' and read by fillDataGrid_dtgBrowse; "0" when nothing matches.
    ''' </summary>
    Dim RecordID1 As String = String.Empty
    Dim RecordID2 As String = String.Empty

    ''' <summary>
    ''' -1 means all types; 1 to 5 match the labels material, manopera, utilaj, transport,
    ''' echipament used in the Explicatie column.
    ''' </summary>
    Dim tipRes As Integer = 1 ' Daca resursa e Material, Manopera etc

    ''' <summary>
    ''' dset is kept as ds and read everywhere, while RefreshTabel reloads through frmAct.PmDataSet;
    ''' a reload only reaches this grid when both name the same dataset.
    ''' </summary>
    Public Sub New(ByVal frmAct As frmActivitati, ByRef dset As GarneTo.PMDatasets.pmDataSet)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' ds and frmAct are set before cbInreg.SelectedIndex, because cbInreg_SelectedIndexChanged
        ' calls RefreshTabel, which reads both.
        ds = dset
        Me.frmAct = frmAct

        ' setez pagina implicita la 25 inregistrari
        cbInreg.SelectedIndex = 0

        ' Built-in column sorting is turned off because order comes from the sort string and the
        ' page slicing; dtgListaResurse_ColumnHeaderMouseClick does the sorting instead.
        For i As Integer = 0 To dtgListaResurse.Columns.Count - 1
            dtgListaResurse.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Builds a one-column table of the distinct values of fieldName, compared trimmed and
    ''' case-insensitively and stored lower-cased; for example "Kg", "kg " and "m" give the rows
    ''' "kg" and "m".
    ''' </summary>
    Private Function SelectDistinct(ByVal returnTableName As String, ByVal SourceTable As DataTable, ByVal fieldName As String) As DataTable
        Dim dt As New DataTable(returnTableName)
        dt.Columns.Add(fieldName, SourceTable.Columns(fieldName).DataType)

        Dim LastValue As Object = Nothing
        ' Rows come sorted by fieldName, so equal values sit next to each other and comparing each
        ' row with the previous one is enough to drop repeats.
        For Each dr As DataRow In SourceTable.[Select]("", fieldName)
            If LastValue Is Nothing OrElse Not (ColumnEqual(LastValue, dr(fieldName))) Then
                LastValue = dr(fieldName)
                dt.Rows.Add(New Object() {LastValue.ToString.ToLower.Trim})
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Two DBNull values count as equal and DBNull never equals a real value; anything else is
    ''' compared as trimmed, lower-cased text.
    ''' </summary>
    Private Function ColumnEqual(ByVal A As Object, ByVal B As Object) As Boolean
        If A Is DBNull.Value AndAlso B Is DBNull.Value Then Return True
        If A Is DBNull.Value OrElse B Is DBNull.Value Then Return False
        Return (A.ToString.ToLower.Trim.Equals(B.ToString.ToLower.Trim))
    End Function

    ''' <summary>
    ''' Rebuilds the view for a type (or -1) with an optional search filter and shows the first
    ''' page; refacTabele also reloads Resursa and Atasata for save 99 from the database first.
    ''' </summary>
    Public Sub RefreshTabel(ByVal tipRes As Integer, ByVal refacTabele As Boolean, ByVal sort As String, Optional ByVal filtruCautare As String = "")
        Me.tipRes = tipRes

        ' Atasata is cleared before Resursa, and both are then filled for save 99 only.
        If refacTabele Then
            frmAct.PmDataSet.Atasata.Clear()
            frmAct.PmDataSet.Resursa.Clear()
            frmAct.ResursaTableAdapter.FillBySalvare(frmAct.PmDataSet.Resursa, 99)
            frmAct.AtasataTableAdapter.FillBySalvare(frmAct.PmDataSet.Atasata, 99)
        End If

        ' Every refresh goes back to the first page, because the old RecordID values may not exist
        ' in the new filter or order.
        NavClicked = "Prima"
        paginaCurenta = 1
        RecordID1 = String.Empty
        RecordID2 = String.Empty

        ' The Explicatie column is dropped and added again, so each refresh recomputes every label
        ' from tip; a tip outside 1 to 5 leaves it DBNull.
        If ds.Resursa.Columns.Contains("Explicatie") Then ds.Resursa.Columns.Remove("Explicatie")
        ds.Resursa.Columns.Add(New DataColumn("Explicatie", GetType(String)))

        For Each row As pmDataSet.ResursaRow In ds.Resursa.Rows
            ' Reading tip on a deleted row throws, so deleted rows are skipped.
            If row.RowState <> DataRowState.Deleted Then
                Select Case row.tip
                    Case 1
                        row.Item("Explicatie") = "material"
                    Case 2
                        row.Item("Explicatie") = "manopera"
                    Case 3
                        row.Item("Explicatie") = "utilaj"
                    Case 4
                        row.Item("Explicatie") = "transport"
                    Case 5
                        row.Item("Explicatie") = "echipament"
                End Select
            End If
        Next

        ' The grid is unbound while dv is rebuilt and is bound again further down, once the page
        ' filter is in place.
        dtgListaResurse.DataSource = Nothing
        dv = New DataView(ds.Resursa)
        dv.Sort = sort

        Me.filtruCautare = filtruCautare

        ' A non-empty search filter replaces the save and type condition entirely rather than
        ' being added to it.
        If tipRes = -1 Then
            If (Not (filtruCautare.Equals(String.Empty))) Then
                dv.RowFilter = filtruCautare
            Else
                dv.RowFilter = "idSalvare = " & 99
            End If
            BindingSource1.DataSource = dv
            ' fillDataGrid_dtgBrowse overwrites dv.RowFilter with the id list of the first page,
            ' so the filter set above only lasts until this call.
            Call fillDataGrid_dtgBrowse(-1, sort, filtruCautare)
        Else
            ' atentie sa nu modificati ordine filtrelor deoarece si filtrul din funcita fillDataGrid care se foloseste la butoanele de
            ' paginare e construit asa !
            If Not filtruCautare.Equals(String.Empty) Then
                dv.RowFilter = filtruCautare
            Else
                dv.RowFilter = "idSalvare = " & 99 & " AND tip =" & tipRes.ToString
            End If
            BindingSource1.DataSource = dv

            Call fillDataGrid_dtgBrowse(tipRes, sort, filtruCautare)
        End If

        ' Columns are declared in the designer, so auto-generation stays off and each column is
        ' mapped to its field by name.
        dtgListaResurse.AutoGenerateColumns = False
        dtgListaResurse.DataSource = dv
        dtcDenumire.DataPropertyName = "denumire"
        dtcTip.DataPropertyName = "Explicatie"


        ' The combo column must list every value that Explicatie can hold, otherwise the grid
        ' raises DataError; clearing first keeps repeated refreshes from adding duplicates.
        dtcTip.Items.Clear()
        dtcTip.Items.AddRange(New Object() {"material", _
                                            "manopera", _
                                            "utilaj", _
                                            "transport", _
                                            "echipament"})

        dtcTip1.DataPropertyName = "tipText"
        dtcPret.DataPropertyName = "pret"
        dtcUM.DataPropertyName = "um"
        dtcCod.DataPropertyName = "codWindoc"
        idResursa.DataPropertyName = "idResursa"

        dv.AllowEdit = True
        dv.AllowNew = True

        ' Pret
        Dim defaultCellStyle As New DataGridViewCellStyle()
        ' The number of decimals comes from the application settings, for example "2" gives the
        ' format "N2", so 1234.5 shows as 1,234.50 in an English culture; NullValue Nothing shows
        ' an empty price as a blank cell.
        defaultCellStyle.Format = "N" + frmPrincipal._setari.GetOptiune("numarZecimale")
        defaultCellStyle.NullValue = Nothing
        dtcPret.DefaultCellStyle = defaultCellStyle

        'Denumire
        Dim defaultCellStyle1 As New DataGridViewCellStyle()
        defaultCellStyle1.BackColor = SystemColors.Info
        dtcDenumire.DefaultCellStyle = defaultCellStyle1

    End Sub

    ''' <summary>
    ''' Hides the context menu when price editing is not allowed, fills missing Explicatie labels,
    ''' and shows the first page of type 1 or of tipRes, depending on the grouping combo of the MDI
    ''' parent.
    ''' </summary>
    Private Sub ctrlListaResurse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If frmPrincipal.ArePermisiuneEditarePreturi = False Then
            dtgListaResurse.ContextMenuStrip = Nothing
        End If

        ' When the column is new every row gets its label; otherwise only blank labels are filled,
        ' so labels set earlier are kept.
        If Not ds.Resursa.Columns.Contains("Explicatie") Then
            ds.Resursa.Columns.Add(New DataColumn("Explicatie", GetType(String)))

            For Each row As pmDataSet.ResursaRow In ds.Resursa.Rows
                Select Case row.tip
                    Case 1
                        row.Item("Explicatie") = "material"
                    Case 2
                        row.Item("Explicatie") = "manopera"
                    Case 3
                        row.Item("Explicatie") = "utilaj"
                    Case 4
                        row.Item("Explicatie") = "transport"
                    Case 5
                        row.Item("Explicatie") = "echipament"
                End Select
            Next
        Else
            For Each row As pmDataSet.ResursaRow In ds.Resursa.Rows
                If row.RowState <> DataRowState.Deleted Then
                    If row("Explicatie").ToString.Trim.Equals(String.Empty) Then
                        Select Case row.tip
                            Case 1
                                row.Item("Explicatie") = "material"
                            Case 2
                                row.Item("Explicatie") = "manopera"
                            Case 3
                                row.Item("Explicatie") = "utilaj"
                            Case 4
                                row.Item("Explicatie") = "transport"
                            Case 5
                                row.Item("Explicatie") = "echipament"
                        End Select
                    End If
                End If

            Next
        End If

        dv = New DataView(ds.Resursa)
        dv.Sort = sort
        ' Starts on type 1 for save 99; fillDataGrid_dtgBrowse then narrows this to the first
        ' page.
        dv.RowFilter = "idSalvare = " & 99 & " AND tip =1"
        BindingSource1.DataSource = dv

        ' frmAct must be an MDI child of a frmWinDocBase; with no grouping selected the list opens
        ' on type 1, otherwise on tipRes.
        If CType(frmAct.MdiParent, GarneTo.Utilitare.frmWinDocBase).cpm_tscbGrupare.SelectedIndex = -1 Then
            ' An empty sort falls back to "denumire" so that the page walk has an order.
            If sort.Equals(String.Empty) Then
                Call fillDataGrid_dtgBrowse(1, "denumire", "")
            Else
                Call fillDataGrid_dtgBrowse(1, sort, "")
            End If
        Else
            If sort.Equals(String.Empty) Then
                Call fillDataGrid_dtgBrowse(tipRes, "denumire", "")
            Else
                Call fillDataGrid_dtgBrowse(tipRes, sort, "")
            End If
        End If
  
        ' Puts the shared order back to "denumire" for later navigation, whatever order was used
        ' for the first fill above.
        sort = "denumire"

        dtgListaResurse.AutoGenerateColumns = False
        dtgListaResurse.DataSource = dv
        dtcDenumire.DataPropertyName = "denumire"
        dtcTip.DataPropertyName = "Explicatie"

        dtcTip.Items.Clear()
        dtcTip.Items.AddRange(New Object() {"material", _
                                            "manopera", _
                                            "utilaj", _
                                            "transport", _
                                            "echipament"})

        dtcTip1.DataPropertyName = "tipText"
        dtcPret.DataPropertyName = "pret"
        dtcUM.DataPropertyName = "um"
        dtcCod.DataPropertyName = "codWindoc"
        idResursa.DataPropertyName = "idResursa"

        dv.AllowEdit = True
        dv.AllowNew = True

        ' Pret
        Dim defaultCellStyle As New DataGridViewCellStyle()
        defaultCellStyle.Format = "N" + frmPrincipal._setari.GetOptiune("numarZecimale")
        defaultCellStyle.NullValue = Nothing
        dtcPret.DefaultCellStyle = defaultCellStyle

        'Denumire
        Dim defaultCellStyle1 As New DataGridViewCellStyle()
        defaultCellStyle1.BackColor = SystemColors.Info
        dtcDenumire.DefaultCellStyle = defaultCellStyle1
    End Sub

#Region "> Events : CRUD "

    ''' <summary>
    ''' Without the price permission, an edit to the price cell is undone and a message is shown;
    ''' other cells pass, and with the permission nothing is checked.
    ''' </summary>
    Private Sub dtgListaResurse_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dtgListaResurse.CellValidating
        If frmPrincipal.ArePermisiuneEditarePreturi = False Then
            ' anulez modificarile
            If e.ColumnIndex = dtgListaResurse.Columns(dtcPret.Name).Index Then
                dtgListaResurse.CancelEdit()
                MessageBox.Show("Drepturile dumneavoastra de acces nu permit editarea preturilor la resursele din Project Manager", "Nu aveti permisiune", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return
        End If
    End Sub

    ''' <summary>
    ''' Needs the price permission; opens the resource dialog on the id of the bound row.
    ''' </summary>
    Private Sub dtgListaResurse_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgListaResurse.DoubleClick
        If frmPrincipal.ArePermisiuneEditarePreturi = False Then Return
        If dtgListaResurse.CurrentRow Is Nothing OrElse dtgListaResurse.CurrentRow.Index < 0 Then Return

        ' To access to current Row binded Item (current selected row)
        Dim drv As DataRowView = CType(dtgListaResurse.CurrentRow.DataBoundItem, DataRowView)
        If drv IsNot Nothing Then
            Dim frm As New frmResursa(ds, CInt(drv.Item("idResursa")), True)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a new resource is saved, the empty NavClicked keeps the current page while the page is
    ''' recomputed; the search filter is not passed, so the walk covers every row of the type in
    ''' save 99.
    ''' </summary>
    Private Sub ctmAdaug_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdaug.Click
        Dim frm As New frmResursa(ds)

        If frm.ShowDialog = DialogResult.OK Then
            NavClicked = String.Empty
            Call fillDataGrid_dtgBrowse(tipRes, sort)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current resource after confirmation and, when it is attached to activities,
    ''' after a second confirmation that also removes it from each of those activities; this handler
    ''' has no permission check of its own.
    ''' </summary>
    Private Sub ctmSterg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSterg.Click
        If dtgListaResurse.CurrentRow Is Nothing OrElse dtgListaResurse.CurrentRow.Index < 0 Then Return

        ' To access to current Row binded Item (current selected row)
        Dim drv As DataRowView = CType(dtgListaResurse.CurrentRow.DataBoundItem, DataRowView)
        Dim idResursa As Long = CType(drv.Item("idResursa"), Integer)
        Dim idSalvare As Integer = 99

        ' Doar pentru a afisa numele resursei, reincarc obiectul Resursa
        Dim resursa As Resursa = Resursa.GetResursa(idResursa, idSalvare, True, ds.Resursa)
        If MessageBox.Show("Stergeti resursa '" + resursa.Denumire + "' ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' Declining the second prompt deletes nothing; confirming removes the resource from
            ' every attached activity and saves each one before deleting the resource itself.
            If resursa.Atasari.Count > 0 Then
                If MessageBox.Show("Resursa este atasata la " + resursa.Atasari.Count.ToString + " activitati." & vbCrLf & "Sunteti sigur ca doriti sa o stergeti?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    Dim act As Activitate
                    ' scot obiectul resursa din Dictionar-ul activitatii
                    For i As Integer = 0 To resursa.Atasari.Count - 1
                        ' Each attachment names an activity that is loaded, has this resource
                        ' removed from its Resurse by IDResursa, and is saved with Salvare.
                        act = Activitate.GetActivitate(resursa.Atasari.Item(i).IDActivitate, True, ds.Activitate, True)
                        act.Resurse.Remove(resursa.IDResursa)
                        act.Salvare()
                    Next
                    Resursa.DeleteResursa(resursa.IDResursa, idSalvare, True, ds.Resursa)
                End If
            Else
                Resursa.DeleteResursa(resursa.IDResursa, idSalvare, True, ds.Resursa)
            End If
        End If
    End Sub

    Private Sub ctmProprietati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmProprietati.Click
        If dtgListaResurse.CurrentRow Is Nothing OrElse dtgListaResurse.CurrentRow.Index < 0 Then Return

        ' To access to current Row binded Item (current selected row)
        Dim drv As DataRowView = CType(dtgListaResurse.CurrentRow.DataBoundItem, DataRowView)

        Dim frm As New frmResursa(ds, CInt(drv.Item("idResursa")), True)
        If frm.ShowDialog = DialogResult.OK Then
        End If
    End Sub

    ''' <summary>
    ''' Same delete flow as ctmSterg_Click, started with the Delete key and only when the price
    ''' permission is granted.
    ''' </summary>
    Private Sub dtgListaResurse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgListaResurse.KeyDown
        If frmPrincipal.ArePermisiuneEditarePreturi = False Then Return
        If e.KeyCode = Keys.Delete AndAlso dtgListaResurse.CurrentRow IsNot Nothing AndAlso dtgListaResurse.CurrentRow.Index >= 0 Then

            ' To access to current Row binded Item (current selected row)
            Dim drv As DataRowView = CType(dtgListaResurse.CurrentRow.DataBoundItem, DataRowView)
            Dim idResursa As Long = CType(drv.Item("idResursa"), Integer)
            Dim idSalvare As Integer = 99

            ' Doar pentru a afisa numele resursei, reincarc obiectul Resursa
            Dim resursa As Resursa = Resursa.GetResursa(idResursa, idSalvare, True, ds.Resursa)
            If MessageBox.Show("Stergeti resursa '" + resursa.Denumire + "' ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If resursa.Atasari.Count > 0 Then
                    If MessageBox.Show("Resursa este atasata la " + resursa.Atasari.Count.ToString + " activitati." & vbCrLf & "Sunteti sigur ca doriti sa o stergeti?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        Dim act As Activitate
                        ' scot obiectul resursa din Dictionar-ul activitatii
                        For i As Integer = 0 To resursa.Atasari.Count - 1
                            act = Activitate.GetActivitate(resursa.Atasari.Item(i).IDActivitate, True, ds.Activitate, True)
                            act.Resurse.Remove(resursa.IDResursa)
                            act.Salvare()
                        Next
                        Resursa.DeleteResursa(resursa.IDResursa, idSalvare, True, ds.Resursa)
                    End If
                Else
                    Resursa.DeleteResursa(resursa.IDResursa, idSalvare, True, ds.Resursa)
                End If
            End If
         
        End If

    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its own error dialog; an Explicatie value
    ''' missing from dtcTip's items, for example, is only written to the console by context.
    ''' </summary>
    Private Sub dtgListaResurse_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dtgListaResurse.DataError
        If e.Context = DataGridViewDataErrorContexts.LeaveControl Then
            Console.WriteLine("LeaveControl")
        ElseIf e.Context = DataGridViewDataErrorContexts.Parsing Then
            Console.WriteLine("Parsing")
        ElseIf e.Context = DataGridViewDataErrorContexts.Formatting Then
            Console.WriteLine("Formatting")
        ElseIf e.Context = DataGridViewDataErrorContexts.Commit Then
            Console.WriteLine("Commit")
        End If
    End Sub

#End Region

#Region "Comasare"

    ' Intoarce lista cu indecsii randurilor selectate
    Private Function NumarRanduri(ByVal celule As DataGridViewSelectedCellCollection) As List(Of Integer)
        ' stochez randurile selectate pentru a afla cu cate obiecte trebuie sa lucrez
        Dim listaIndex As New List(Of Integer)
        ' celule(0) is read unguarded, so the collection must hold at least one cell; both callers
        ' check SelectedCells.Count first.
        listaIndex.Add(celule(0).RowIndex)

        ' Keeps each row index once, in the order first seen; cells in rows 3, 3 and 5 give the
        ' list 3, 5.
        For Each dgvcell As DataGridViewCell In celule
            If Not listaIndex.Contains(dgvcell.RowIndex) Then
                listaIndex.Add(dgvcell.RowIndex)
            End If
        Next

        Return listaIndex
    End Function

    ''' <summary>
    ''' Checks that the selected rows share one type label and one UM, offers to save, and reads the
    ''' first words of their names, their attachments and the highest id from the database; it then
    ''' hands everything to frmOptComasare and shows that dialog.
    ''' </summary>
    Public Sub ComasareAutomata()

        If dtgListaResurse.SelectedCells.Count > 0 Then
            Dim listaIndex As List(Of Integer) = NumarRanduri(dtgListaResurse.SelectedCells)

            If listaIndex.Count > 0 Then

                ' Column 5 holds the type label; all rows must match the first one exactly.
                Dim tip As String = dtgListaResurse.Rows(listaIndex(0)).Cells(5).Value.ToString
                For index As Integer = 0 To listaIndex.Count - 1
                    If Not dtgListaResurse.Rows(listaIndex(index)).Cells(5).Value.ToString.Equals(tip) Then
                        MessageBox.Show("Resursele care se comaseaza trebuie sa fie de acelasi tip!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next

                ' The UM comparison is exact and case-sensitive, so "kg" and "Kg" count as
                ' different units.
                Dim um As String = dtgListaResurse.Rows(listaIndex(0)).Cells("dtcUM").Value.ToString
                For index As Integer = 0 To listaIndex.Count - 1
                    If Not dtgListaResurse.Rows(listaIndex(index)).Cells("dtcUM").Value.ToString.Equals(um) Then
                        MessageBox.Show("Este necesara o uniformizare a unitatilor de masura.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next

                ' The queries below go to the database through DBUtils.ConnString rather than to
                ' ds, so only a save made here puts recent edits into the merge.
                Dim Optiune As DialogResult = MessageBox.Show("Salvati proiectul inainte de a face comasarea ?" + vbNewLine + "(Daca nu salvati vor fi comasate doar resursele existente inainte de ultima salvare)", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Select Case Optiune
                    Case Windows.Forms.DialogResult.Yes
                        frmAct.SalvarePM()
                End Select

                ' La comasarea automata o resursa va fi noua
                ' Astfel in grid-ul cu resurse grupate va fi incarcata doar resursa noua

                Dim resurseCreate As New DataTable
                Dim filtru As String = String.Empty
                Dim listaID As New ArrayList
                ' Column 6 is read as idResursa; ids 12, 40 and 7 give "Resursa.idResursa = 12 OR
                ' Resursa.idResursa = 40 OR Resursa.idResursa = 7".
                For index As Integer = 0 To listaIndex.Count - 1

                    If index = listaIndex.Count - 1 Then
                        filtru += "Resursa.idResursa = " + dtgListaResurse.Rows(listaIndex(index)).Cells(6).Value.ToString

                    Else
                        filtru += "Resursa.idResursa = " + dtgListaResurse.Rows(listaIndex(index)).Cells(6).Value.ToString + " OR "
                    End If

                Next

                Dim frmPrincipal As frmPrincipal = frmPrincipal.getUniqueInstance()
                Dim Comasare As New frmOptComasare(frmPrincipal)
                Comasare.GroupBox1.Enabled = False

                Dim SQL As String = String.Empty

                ' Groups by the first word of denumire, up to and including the first space:
                ' "Ciment Portland" has its space at 7 and gives "Ciment " with the space, while
                ' "Nisip" has no space and gives all 5 letters.
                SQL = "SELECT DISTINCT Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))) AS  DenumireResursa, Resursa.tip FROM(Resursa) WHERE(((Resursa.IDSalvare) = " & 99 & ") AND " & "(" & filtru & ")) order BY Resursa.tip "

                Comasare.lbResurse.Items.Clear()

                Dim connection As OleDbConnection
                Dim DataAdapter As OleDbDataAdapter

                connection = New OleDbConnection(DBUtils.ConnString)
                DataAdapter = New OleDbDataAdapter(SQL, connection)
                Try
                    connection.Open()
                    ' Each group is listed as "Necomasat"; an OleDbException is swallowed and
                    ' leaves the list empty.
                    DataAdapter.Fill(resurseCreate)
                    For Each row As DataRow In resurseCreate.Rows
                        Dim items(1) As String
                        items(0) = row("DenumireResursa").ToString
                        items(1) = "Necomasat"
                        Dim temp1 As New ListViewItem(items)
                        Comasare.lbResurse.Items.Add(temp1)
                    Next
                Catch ex As OleDbException
                Finally
                    connection.Close()
                End Try

                Dim resurseAtasate As New DataTable
                ' Picks the selected ids that have at least one Atasata row in the same save.
                SQL = "SELECT DISTINCT Resursa.IDResursa as IDRes  FROM Resursa INNER JOIN Atasata ON (Resursa.idSalvare = Atasata.idSalvare) AND (Resursa.idResursa = Atasata.idResursa) WHERE ((" & filtru & ") AND ((Resursa.idSalvare)=" & 99 & "))"
                connection = New OleDbConnection(DBUtils.ConnString)
                DataAdapter = New OleDbDataAdapter(SQL, connection)

                Dim maxId As Decimal
                Try
                    ' Fill opens and closes the connection itself, so the explicit Open below is
                    ' only needed for the scalar query.
                    DataAdapter.Fill(resurseAtasate)
                    'Luam noul id de resursa
                    SQL = "SELECT MAX(idResursa) FROM Resursa"
                    Dim cmd As New OleDbCommand(SQL, connection)
                    connection.Open()
                    ' MAX covers Resursa across every save, not just save 99; on any exception
                    ' maxId stays 0.
                    maxId = Convert.ToDecimal(cmd.ExecuteScalar())
                Catch ex As Exception
                Finally
                    connection.Close()
                End Try
                ' dinGrid is Shared on frmOptComasare and is set before ComasareDinGrid receives
                ' the groups, the attached ids and the highest id.
                frmOptComasare.dinGrid = True
                Comasare.ComasareDinGrid(resurseCreate, resurseAtasate, maxId)
                Comasare.ShowDialog()
            Else
                MessageBox.Show("Selectati cel putin o resursa!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Else
            MessageBox.Show("Selectati cel putin o resursa!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    Private Sub ComasareResurseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComasareResurseToolStripMenuItem.Click
        ComasareAutomata()
    End Sub
#End Region

#Region "UM"
    ''' <summary>
    ''' A cell that is left goes back to a grey background, which also covers the column's default
    ''' colour, for example the Info colour of Denumire.
    ''' </summary>
    Private Sub dtgListaResurse_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgListaResurse.CellLeave
        Dim defaultCellStyle As New DataGridViewCellStyle()
        defaultCellStyle.BackColor = Color.FromArgb(224, 224, 224)
        dtgListaResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = defaultCellStyle
        ' Detaches the numeric key filter, because the grid reuses the editing control for other
        ' columns.
        If (dtgListaResurse.EditingControl IsNot Nothing) Then
            RemoveHandler dtgListaResurse.EditingControl.KeyPress, AddressOf tbCur_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Replaces an emptied name with "&lt;resursa&gt;" and, when the new value is one of the five
    ''' type labels, writes the matching tip number into the row with the same idResursa.
    ''' </summary>
    Private Sub dtgListaResurse_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgListaResurse.CellValueChanged
        If e.RowIndex < 0 Then
            Return
        End If

        Dim val As String = dtgListaResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
        ' Setting the value raises this event again; on that second pass the name is not empty, so
        ' nothing is replaced.
        If (val.Trim.Equals(String.Empty) AndAlso dtgListaResurse.Columns(e.ColumnIndex).Name.Equals("dtcDenumire")) Then
            dtgListaResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "<resursa>"
        End If

        Dim dr As DataRow = ds.Resursa.[Select]("idResursa = " + dtgListaResurse.Rows(e.RowIndex).Cells("idResursa").Value.ToString)(0)
        ' The match is on the value only, not on the column, so any cell edited to exactly one of
        ' the five labels sets tip.
        Select Case val
            Case "material"
                dr.Item("tip") = 1
            Case "manopera"
                dr.Item("tip") = 2
            Case "utilaj"
                dr.Item("tip") = 3
            Case "transport"
                dr.Item("tip") = 4
            Case "echipament"
                dr.Item("tip") = 5
        End Select
    End Sub

    ''' <summary>
    ''' The cell being edited turns white, in contrast to the grey set when a cell is left.
    ''' </summary>
    Private Sub dtgListaResurse_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dtgListaResurse.CellBeginEdit
        Dim defaultCellStyle As New DataGridViewCellStyle()
        defaultCellStyle.BackColor = Color.White
        dtgListaResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = defaultCellStyle
    End Sub

    ''' <summary>
    ''' On a right-click with exactly one cell selected, moves the selection to the clicked cell.
    ''' When that column's header is "UM", it rebuilds the unit submenu from every distinct unit in
    ''' ds.Resursa.
    ''' </summary>
    Private Sub dtgListaResurse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtgListaResurse.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right AndAlso dtgListaResurse.SelectedCells.Count = 1 Then
            Dim hti As DataGridView.HitTestInfo = CType(sender, DataGridView).HitTest(e.X, e.Y)
            If hti.Type = DataGridViewHitTestType.Cell Then
                ' Selection changes only when the clicked row is not already selected; otherwise
                ' the submenu keeps its last visibility.
                If Not dtgListaResurse.Rows(hti.RowIndex).Selected Then
                    dtgListaResurse.ClearSelection()
                    dtgListaResurse.CurrentCell = dtgListaResurse.Rows(hti.RowIndex).Cells(hti.ColumnIndex)
                    dtgListaResurse.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected = True

                    ' The header is compared exactly, so a header carrying a sort arrow such as
                    ' "UM ▲" does not match and the submenu is hidden.
                    If dtgListaResurse.Columns(hti.ColumnIndex).HeaderText = "UM" Then
                        ' Units come from the whole Resursa table, lower-cased and deduplicated by
                        ' SelectDistinct.
                        Dim dt As DataTable = SelectDistinct("UM", ds.Resursa, "um")
                        ctmModUM.Visible = True
                        ctmSep.Visible = True


                        ctmModUM.DropDownItems.Clear()

                        For Each row As DataRow In dt.Rows
                            Dim item As New ToolStripMenuItem()
                            item.Text = row(0).ToString
                            AddHandler item.Click, AddressOf ctmUM_Click
                            ctmModUM.DropDownItems.Add(item)
                        Next

                        ' "Alta..." lets the user type a new unit; ctmUM_Click tells it apart from
                        ' the others by its text.
                        Dim sep As New ToolStripSeparator()
                        ctmModUM.DropDownItems.Add(sep)
                        Dim alt As New ToolStripMenuItem()
                        alt.Text = "Alta..."
                        ctmModUM.DropDownItems.Add(alt)
                        AddHandler alt.Click, AddressOf ctmUM_Click
                    Else
                        ctmModUM.Visible = False
                        ctmSep.Visible = False
                    End If
                End If
            End If
        Else
            ctmModUM.Visible = False
            ctmSep.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Changes the current row's unit and rescales its price by a ratio the user enters in
    ''' frmRaport, repeating the dialog until it is accepted with a valid value or cancelled.
    ''' </summary>
    Private Sub ctmUM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdaug.Click
        ' The submenu items built in dtgListaResurse_MouseDown have no Name, so the empty-Name
        ' test lets them through; the chosen unit must also differ from the current one.
        If (CType(sender, ToolStripMenuItem).Name.Equals(String.Empty) AndAlso Not dtgListaResurse.CurrentRow Is Nothing AndAlso Not dtgListaResurse.CurrentRow.Cells("dtcUM").Value.Equals(CType(sender, ToolStripMenuItem).Text)) Then
            Dim dr As DialogResult
            Dim alta As Boolean = IIf(CType(sender, ToolStripMenuItem).Text.Equals("Alta..."), True, False)

            Do
                Dim frm As New frmRaport(alta)
                ' v1 : Asociat ToolStripMenuItem
                ' v2 : Celula UM
                ' un = v1/v2
                ' Pret_cu_un = Pret*un

                Dim r As Rectangle = dtgListaResurse.GetCellDisplayRectangle(dtgListaResurse.CurrentCell.ColumnIndex, dtgListaResurse.CurrentCell.RowIndex, False)
                ' The dialog is placed at the current cell's display rectangle, one cell height
                ' above it.
                frm.Location = New Point(r.X, r.Y - r.Height)
                frm.lblUM1.Text = CType(sender, ToolStripMenuItem).Text.ToString.Trim + " = "
                frm.lblUM2.Text = dtgListaResurse.CurrentRow.Cells("dtcUM").Value.ToString
                frm.lblUM1.Location = New Point(2, frm.lblUM1.Location.Y)

                ' With "Alta..." the ratio box goes after tbDenUM, where the new unit name is
                ' typed; otherwise it goes right after the label with the chosen unit.
                If alta Then
                    frm.tbRaport.Location = New Point(frm.tbDenUM.Location.X + frm.tbDenUM.Width + 20, frm.tbRaport.Location.Y)
                Else
                    frm.tbRaport.Location = New Point(frm.lblUM1.Location.X + frm.lblUM1.Width + 5, frm.tbRaport.Location.Y)
                End If

                frm.Label1.Location = New Point(frm.tbRaport.Location.X + frm.tbRaport.Width + 2, frm.Label1.Location.Y)
                frm.lblUM2.Location = New Point(frm.Label1.Location.X + frm.Label1.Width + 2, frm.lblUM2.Location.Y)

                dr = frm.ShowDialog()
                ' frmRaport.valOK is read as a Shared flag on the form type; OK without it reopens
                ' the dialog, and only Cancel ends the loop without a change.
                If dr = Windows.Forms.DialogResult.OK AndAlso frmRaport.valOK Then
                    If alta Then
                        ds.Resursa.[Select]("idResursa = " + dtgListaResurse.CurrentRow.Cells("idResursa").Value.ToString)(0)("um") = frm.tbDenUM.Text.Trim
                    Else
                        ds.Resursa.[Select]("idResursa = " + dtgListaResurse.CurrentRow.Cells("idResursa").Value.ToString)(0)("um") = CType(sender, ToolStripMenuItem).Text
                    End If
                    ' The new price is the old price times the entered ratio; with a price of 300
                    ' and a ratio of 0.001 the stored price becomes 0.3.
                    Dim pretNou As Decimal = CType(dtgListaResurse.CurrentRow.Cells("dtcPret").Value, Decimal) * CType(frm.tbRaport.Text, Decimal)
                    ds.Resursa.[Select]("idResursa = " + dtgListaResurse.CurrentRow.Cells("idResursa").Value.ToString)(0)("pret") = pretNou
                    Exit Do
                End If
            Loop While dr <> Windows.Forms.DialogResult.Cancel
        End If
    End Sub
#End Region

#Region "Comasare Manuala"
    ''' <summary>
    ''' Validates type and UM like ComasareAutomata, asks for the merged resource's name and passes
    ''' the selected ids with their numeric types, the highest id and the price mode to
    ''' frmOptComasare.ComasareInGridcuGrupare.
    ''' </summary>
    Public Sub ComasareManuala()
        If dtgListaResurse.SelectedCells.Count > 0 Then
            Dim listaIndex As List(Of Integer) = NumarRanduri(dtgListaResurse.SelectedCells)

            If listaIndex.Count > 0 Then

                Dim tip As String = dtgListaResurse.Rows(listaIndex(0)).Cells(5).Value.ToString
                For index As Integer = 0 To listaIndex.Count - 1
                    If Not dtgListaResurse.Rows(listaIndex(index)).Cells(5).Value.ToString.Equals(tip) Then
                        MessageBox.Show("Resursele care se comaseaza trebuie sa fie de acelasi tip.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next

                Dim um As String = dtgListaResurse.Rows(listaIndex(0)).Cells("dtcUM").Value.ToString()
                For index As Integer = 0 To listaIndex.Count - 1
                    If Not dtgListaResurse.Rows(listaIndex(index)).Cells("dtcUM").Value.ToString.Equals(um) Then
                        MessageBox.Show("Este necesara o uniformizare a unitatilor de masura.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next

                Dim Optiune As DialogResult = MessageBox.Show("Salvati proiectul inainte de a face comasarea ?" + vbNewLine + "(Daca nu salvati vor fi comasate doar resursele existente inainte de ultima salvare)", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Select Case Optiune
                    Case Windows.Forms.DialogResult.Yes
                        frmAct.SalvarePM()
                End Select

                ' The merge runs only if the name dialog returns OK.
                Dim Form As New InputBox("Denumire resursa", "Denumire ", Nothing, "text", 190, False)

                If Form.ShowDialog() = DialogResult.OK Then
                    ' Luam id-urile si tipurile resurselor
                    Dim listDenuTip As New ArrayList
                    Dim connection As OleDbConnection
                    ' Builds a flat list of id and type pairs; rows 12 and 40, both "material",
                    ' give 12, 1, 40, 1. The pairs stay aligned only while every label is one of
                    ' the five.
                    For index As Integer = 0 To listaIndex.Count - 1
                        listDenuTip.Add(dtgListaResurse.Rows(listaIndex(index)).Cells(6).Value)
                        If dtgListaResurse.Rows(listaIndex(index)).Cells(5).Value.Equals("material") Then
                            listDenuTip.Add(1)
                        ElseIf dtgListaResurse.Rows(listaIndex(index)).Cells(5).Value.Equals("manopera") Then
                            listDenuTip.Add(2)
                        ElseIf dtgListaResurse.Rows(listaIndex(index)).Cells(5).Value.Equals("utilaj") Then
                            listDenuTip.Add(3)
                        ElseIf dtgListaResurse.Rows(listaIndex(index)).Cells(5).Value.Equals("transport") Then
                            listDenuTip.Add(4)
                        ElseIf dtgListaResurse.Rows(listaIndex(index)).Cells(5).Value.Equals("echipament") Then
                            listDenuTip.Add(5)
                        End If
                    Next

                    connection = New OleDbConnection(DBUtils.ConnString)
                    connection.Open()
                    ' Highest idResursa over the whole Resursa table in the database.
                    Dim maxID As Decimal = GarneTo.Utilitare.Optim.getDecimalValue(GarneTo.Utilitare.utilDBMSAccess.ExecuteScalar("SELECT Max(idResursa) FROM Resursa", connection))
                    connection.Close()
                    Dim frmPrincipal As frmPrincipal = frmPrincipal.getUniqueInstance()
                    Dim Comasare As New frmOptComasare(frmPrincipal)
                    Dim PretGrup As String = String.Empty
                    ' PretComasare comes from the application's config file; "mediu", "max" and
                    ' "min" pass through, and any other value leaves PretGrup empty.
                    Dim opt As New Optiuni(Application.StartupPath + "\ConstructPM.exe.config")

                    If opt.GetOptiune("PretComasare").Equals("mediu") Then
                        PretGrup = "mediu"
                    ElseIf opt.GetOptiune("PretComasare").Equals("max") Then
                        PretGrup = "max"
                    ElseIf opt.GetOptiune("PretComasare").Equals("min") Then
                        PretGrup = "min"
                    End If

                    Comasare.ComasareInGridcuGrupare(listDenuTip, maxID, CStr(Form.Value), PretGrup)
                End If
            Else
                MessageBox.Show("Selectati cel putin o resursa!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("Selectati cel putin o resursa!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ComasareManuala()
    End Sub
#End Region

#Region "Edit preturi"
    ''' <summary>
    ''' Attaches the numeric key filter only when the edited cell is a price cell; removing it first
    ''' keeps a reused editing control from getting the handler twice.
    ''' </summary>
    Private Sub dtgListaResurse_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dtgListaResurse.EditingControlShowing
        If CType(sender, DataGridView).Columns(CType(sender, DataGridView).SelectedCells(0).ColumnIndex).Name.Equals("dtcPret") Then
            RemoveHandler dtgListaResurse.EditingControl.KeyPress, AddressOf tbCur_KeyPress
            AddHandler dtgListaResurse.EditingControl.KeyPress, AddressOf tbCur_KeyPress
        End If
    End Sub
#End Region

#Region "> Control Navigare "

    ''' <summary>
    ''' Lets through control keys, digits and a comma when the text has none yet; any other key is
    ''' blocked with a warning.
    ''' </summary>
    Private Sub tbCur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCur.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If (e.KeyChar.ToString = "," AndAlso Not CType(sender, TextBox).Text.Contains(",") = True) Then
                'Continue
            Else
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' ToString of these names gives the exact strings DeterminePageBoundaries compares NavClicked
    ''' with.
    ''' </summary>
    Private Enum NavButton
        Prima = 1
        Urmatoarea = 2
        Anterioara = 3
        Ultima = 4
    End Enum
    ''' <summary>
    ''' Each navigation button only sets NavClicked and refills with the stored type, order and
    ''' search filter; exceptions are swallowed here.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        Try
            NavClicked = NavButton.Prima.ToString
            If tipRes = -1 Then
                Call fillDataGrid_dtgBrowse(-1, sort, filtruCautare)
            Else
                Call fillDataGrid_dtgBrowse(tipRes, sort, filtruCautare)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Try
            NavClicked = NavButton.Anterioara.ToString
            If tipRes = -1 Then
                Call fillDataGrid_dtgBrowse(-1, sort, filtruCautare)
            Else
                Call fillDataGrid_dtgBrowse(tipRes, sort, filtruCautare)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Try
            NavClicked = NavButton.Urmatoarea.ToString
            If tipRes = -1 Then
                Call fillDataGrid_dtgBrowse(-1, sort, filtruCautare)
            Else
                Call fillDataGrid_dtgBrowse(tipRes, sort, filtruCautare)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Try
            NavClicked = NavButton.Ultima.ToString
            If tipRes = -1 Then
                Call fillDataGrid_dtgBrowse(-1, sort, filtruCautare)
            Else
                Call fillDataGrid_dtgBrowse(tipRes, sort, filtruCautare)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works out the page count and the current page, then stores in RecordID1 and RecordID2 the
    ''' idResursa of the first and last row on that page. It uses the same filter as
    ''' fillDataGrid_dtgBrowse and the shared sort field.
    ''' </summary>
    Private Sub DeterminePageBoundaries(ByVal tipRes As String, Optional ByVal filtruCautare As String = "")


        Dim rowStartIndex As Integer = 0
        Dim rowEndIndex As Integer = 0
        Dim totalRows As Integer
        Dim pages As Integer
        Dim rowsPerPage As Integer


        Dim drResurse As DataRow()
        ' The filter is built exactly as in fillDataGrid_dtgBrowse, so that both methods see the
        ' same rows in the same order.
        If tipRes = "-1" Then

            Dim filtru As String = String.Empty
            If (Not (filtruCautare.Equals(String.Empty))) Then
                filtru = filtruCautare
            Else
                ' altfel afisez din activitatea curenta
                filtru = "idSalvare = " & 99 & ""
            End If

            drResurse = ds.Resursa.[Select](filtru, sort)


        Else

            ' atentie sa nu modificati ordine filtrelor deoarece si filtrul din inserarea random si editare e construit asa !
            Dim filtru As String = String.Empty
            If Not filtruCautare.Equals(String.Empty) Then
                filtru = filtruCautare
            Else
                filtru = "idSalvare = " & 99 & " AND tip =" & tipRes
            End If

            drResurse = ds.Resursa.[Select](filtru, sort)

        End If


        ' Matching rows are copied into an unconstrained clone of Resursa, and rows are then
        ' picked from the clone by position.
        Dim dt As New DataTable()
        Dim enforceAnterior As Boolean = ds.EnforceConstraints
        ds.EnforceConstraints = False
        dt = ds.Resursa.Clone()
        dt.Constraints.Clear()

        For i As Integer = 0 To drResurse.Length - 1
            dt.ImportRow(drResurse(i))
        Next
        ds.EnforceConstraints = enforceAnterior


        totalRows = dt.Rows.Count()
        ' cbInreg items must be numbers, since the page size is read with CInt.
        rowsPerPage = CInt(cbInreg.SelectedItem)

        ' Page count is total divided by page size, rounded up, with at least 1: 60 rows at 25
        ' give 3 pages, 50 give 2, and 10 or 0 give 1.
        If rowsPerPage < totalRows Then
            If totalRows Mod rowsPerPage > 0 Then
                pages = Math.Floor(totalRows / rowsPerPage) + 1
            Else
                pages = totalRows \ rowsPerPage
            End If
        Else
            pages = 1
        End If

        rowEndIndex = 0
        rowStartIndex = 0
        ' rowStartIndex and rowEndIndex are one-based positions in dt, so rows start-1 and end-1
        ' supply the two ids.
        Select Case NavClicked
            ' Page 1 runs from row 1 to the page size, or to the total when fewer rows exist; 60
            ' rows at 25 give rows 1 to 25.
            Case "Prima"
                paginaCurenta = 1
                rowStartIndex = (rowsPerPage * paginaCurenta) - (rowsPerPage - 1)
                If rowsPerPage < totalRows Then
                    rowEndIndex = rowsPerPage * paginaCurenta
                Else
                    rowEndIndex = totalRows
                End If

                If dt.Rows.Count > 0 Then
                    RecordID1 = dt.Rows(rowStartIndex - 1)("idResursa").ToString()
                    RecordID2 = dt.Rows(rowEndIndex - 1)("idResursa").ToString()
                Else
                    RecordID1 = "0"
                    RecordID2 = "0"
                End If


            ' The last page runs from the start of page "pages" to the final row; 60 rows at 25
            ' give rows 51 to 60.
            Case "Ultima"
                paginaCurenta = pages
                rowStartIndex = (rowsPerPage * paginaCurenta) - (rowsPerPage - 1)
                rowEndIndex = totalRows

                If dt.Rows.Count > 0 Then
                    RecordID1 = dt.Rows(rowStartIndex - 1)("idResursa").ToString()
                    RecordID2 = dt.Rows(rowEndIndex - 1)("idResursa").ToString()
                Else
                    RecordID1 = "0"
                    RecordID2 = "0"
                End If

            ' Stays on the last page when already there; on the last page the end is the total, so
            ' a short final page is handled.
            Case "Urmatoarea"
                If paginaCurenta <> pages Then
                    paginaCurenta = paginaCurenta + 1
                End If

                rowStartIndex = (rowsPerPage * paginaCurenta) - (rowsPerPage - 1)

                If paginaCurenta = pages Then ' daca urmatoarea pagina e ultima
                    rowEndIndex = totalRows
                Else
                    rowEndIndex = rowsPerPage * paginaCurenta
                End If

                If dt.Rows.Count > 0 Then
                    RecordID1 = dt.Rows(rowStartIndex - 1)("idResursa").ToString()
                    RecordID2 = dt.Rows(rowEndIndex - 1)("idResursa").ToString()
                Else
                    RecordID1 = "0"
                    RecordID2 = "0"
                End If

            ' Stays on page 1 when already there.
            Case "Anterioara"

                If paginaCurenta <> 1 Then
                    paginaCurenta = paginaCurenta - 1
                End If

                rowStartIndex = (rowsPerPage * paginaCurenta) - (rowsPerPage - 1)

                If rowsPerPage < totalRows Then
                    rowEndIndex = rowsPerPage * paginaCurenta
                Else
                    rowEndIndex = totalRows
                End If


                If dt.Rows.Count > 0 Then
                    RecordID1 = dt.Rows(rowStartIndex - 1)("idResursa").ToString()
                    RecordID2 = dt.Rows(rowEndIndex - 1)("idResursa").ToString()
                Else
                    RecordID1 = "0"
                    RecordID2 = "0"
                End If

            ' Used for the initial "First" and the empty NavClicked; keeps paginaCurenta and
            ' recomputes its bounds.
            Case Else

                rowStartIndex = (rowsPerPage * paginaCurenta) - (rowsPerPage - 1)

                If rowsPerPage < totalRows Then
                    rowEndIndex = rowsPerPage * paginaCurenta
                Else
                    rowEndIndex = totalRows
                End If


                If dt.Rows.Count > 0 Then
                    RecordID1 = dt.Rows(rowStartIndex - 1)("idResursa").ToString()
                    RecordID2 = dt.Rows(rowEndIndex - 1)("idResursa").ToString()
                Else
                    RecordID1 = "0"
                    RecordID2 = "0"
                End If

        End Select

        lblInfo.Text = "(Pagina " & paginaCurenta & " din " & pages & ")"

    End Sub


    ''' <summary>
    ''' Shows one page by setting dv.RowFilter to the ids from RecordID1 through RecordID2, walking
    ''' the rows in the same filter and order that DeterminePageBoundaries used. An empty result
    ''' becomes a filter that matches nothing.
    ''' </summary>
    Private Sub fillDataGrid_dtgBrowse(ByVal tipRes As Integer, ByVal sort As String, Optional ByVal filtruCautare As String = "")

        Try
            If tipRes = -1 Then
                Dim filtru As String = String.Empty
                If (Not (filtruCautare.Equals(String.Empty))) Then
                    filtru = filtruCautare
                Else
                    ' altfel afisez din activitatea curenta
                    filtru = "idSalvare = " & 99 & ""
                End If

                BindingSource1.DataSource = ds.Resursa.[Select](filtru, sort)

                ' Must run before the walk, since it sets RecordID1 and RecordID2; it orders by
                ' the shared sort field, so the sort parameter here must name the same order.
                DeterminePageBoundaries(tipRes.ToString, filtruCautare)
                Dim var As Boolean = False
                Dim recordIDFilter As String = String.Empty
                ' Collecting starts at the row with RecordID1 and stops after RecordID2; page ids
                ' 7, 3 and 9 give "idResursa = 7 OR idResursa = 3 OR idResursa = 9", and dv.Sort
                ' keeps their order.
                For Each dr As DataRow In ds.Resursa.[Select](filtru, sort)
                    If (dr.Item("idResursa").ToString.Equals(RecordID1)) Then
                        var = True
                    End If
                    If (var = True) Then
                        If CType(dr.Item("idResursa"), Integer) <> CType(RecordID2, Integer) Then
                            recordIDFilter += ("idResursa = " + dr.Item("idResursa").ToString() + " OR ")
                        Else
                            recordIDFilter += ("idResursa = " + RecordID2)
                            Exit For
                        End If
                    End If
                Next
                ' No id is -1, so an empty page shows no rows instead of removing the filter.
                If (recordIDFilter.Equals(String.Empty)) Then
                    recordIDFilter = "idResursa = -1"
                End If
                dv.RowFilter = recordIDFilter
            Else
                Dim filtru As String = String.Empty
                If (Not (filtruCautare.Equals(String.Empty))) Then
                    filtru = filtruCautare
                Else
                    ' altfel afisez din activitatea curenta
                    filtru = "idSalvare = " & 99 & " AND tip =" & tipRes.ToString
                End If

                BindingSource1.DataSource = ds.Resursa.[Select](filtru, sort)

                DeterminePageBoundaries(tipRes.ToString, filtruCautare)
                Dim var As Boolean = False
                Dim recordIDFilter As String = String.Empty
                For Each dr As DataRow In ds.Resursa.[Select](filtru, sort)
                    ' Rows of another tip are skipped; this only matters when a search filter
                    ' replaced the tip condition.
                    If dr.Item("tip").ToString.Equals(tipRes.ToString) Then
                        If (dr.Item("idResursa").ToString.Equals(RecordID1)) Then
                            var = True
                        End If

                        If (var = True) Then
                            If CType(dr.Item("idResursa"), Integer) <> CType(RecordID2, Integer) Then
                                recordIDFilter += ("idResursa = " + dr.Item("idResursa").ToString() + " OR ")
                            Else
                                recordIDFilter += ("idResursa = " + RecordID2)
                                Exit For
                            End If
                        End If
                    End If
                Next
                If (recordIDFilter.Equals(String.Empty)) Then
                    recordIDFilter = "idResursa = -1"
                End If
                dv.RowFilter = recordIDFilter
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A new page size returns to the first page; no search filter is passed, so any stored one is
    ''' cleared.
    ''' </summary>
    Private Sub cbInreg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInreg.SelectedIndexChanged
        RefreshTabel(tipRes, False, sort)
    End Sub

    ''' <summary>
    ''' Works out the sort from the header text prefix, so headers carrying arrows still match. It
    ''' resets the other headers to plain text and toggles ascending and descending, then returns to
    ''' the first page through RefreshTabel.
    ''' </summary>
    Private Sub dtgListaResurse_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dtgListaResurse.ColumnHeaderMouseClick
        If (dtgListaResurse.Columns(e.ColumnIndex).HeaderText.Length >= 3) AndAlso dtgListaResurse.Columns(e.ColumnIndex).HeaderText.Substring(0, 3).Equals("Cod") Then
            dtgListaResurse.Columns(1).HeaderText = "Denumire"
            dtgListaResurse.Columns(3).HeaderText = "Pret"
            dtgListaResurse.Columns(4).HeaderText = "UM"
            ' A second click on the same column flips the order: "codWindoc" becomes "codWindoc
            ' desc" with ▼, and cutting before "desc" gives "codWindoc " with ▲.
            If sort.Contains("codWindoc") Then
                If sort.Contains("desc") Then
                    sort = sort.Substring(0, sort.IndexOf("desc"))
                    RefreshTabel(tipRes, False, sort)
                    dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Cod " + "▲".ToString
                Else
                    sort += " desc"
                    RefreshTabel(tipRes, False, sort)
                    dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Cod " + "▼".ToString
                End If
            Else
                sort = "codWindoc"
                RefreshTabel(tipRes, False, sort)
                dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Cod " + "▲".ToString
            End If
        ElseIf (dtgListaResurse.Columns(e.ColumnIndex).HeaderText.Length >= 8) AndAlso dtgListaResurse.Columns(e.ColumnIndex).HeaderText.Substring(0, 8).Equals("Denumire") Then
            dtgListaResurse.Columns(0).HeaderText = "Cod"
            dtgListaResurse.Columns(3).HeaderText = "Pret"
            dtgListaResurse.Columns(4).HeaderText = "UM"
            If sort.Contains("denumire") Then
                If sort.Contains("desc") Then
                    sort = sort.Substring(0, sort.IndexOf("desc"))
                    RefreshTabel(tipRes, False, sort)
                    dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Denumire " + "▲".ToString
                Else
                    sort += " desc"
                    RefreshTabel(tipRes, False, sort)
                    dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Denumire " + "▼".ToString
                End If
            Else
                sort = "denumire"
                RefreshTabel(tipRes, False, sort)
                dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Denumire " + "▲".ToString
            End If
        ElseIf (dtgListaResurse.Columns(e.ColumnIndex).HeaderText.Length >= 4) AndAlso dtgListaResurse.Columns(e.ColumnIndex).HeaderText.Substring(0, 4).Equals("Pret") Then
            dtgListaResurse.Columns(0).HeaderText = "Cod"
            dtgListaResurse.Columns(1).HeaderText = "Denumire"
            dtgListaResurse.Columns(4).HeaderText = "UM"
            If sort.Contains("Pret") Then
                If sort.Contains("desc") Then
                    sort = sort.Substring(0, sort.IndexOf("desc"))
                    RefreshTabel(tipRes, False, sort)
                    dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Pret " + "▲".ToString
                Else
                    sort += " desc"
                    RefreshTabel(tipRes, False, sort)
                    dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Pret " + "▼".ToString
                End If
            Else
                sort = "Pret"
                RefreshTabel(tipRes, False, sort)
                dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "Pret " + "▲".ToString
            End If
        ElseIf (dtgListaResurse.Columns(e.ColumnIndex).HeaderText.Length >= 2) AndAlso dtgListaResurse.Columns(e.ColumnIndex).HeaderText.Substring(0, 2).Equals("UM") Then
            dtgListaResurse.Columns(0).HeaderText = "Cod"
            dtgListaResurse.Columns(1).HeaderText = "Denumire"
            dtgListaResurse.Columns(3).HeaderText = "Pret"
            If sort.Contains("UM") Then
                If sort.Contains("desc") Then
                    sort = sort.Substring(0, sort.IndexOf("desc"))
                    RefreshTabel(tipRes, False, sort)
                    dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "UM " + "▲".ToString
                Else
                    sort += " desc"
                    RefreshTabel(tipRes, False, sort)
                    dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "UM " + "▼".ToString
                End If
            Else
                sort = "UM"
                RefreshTabel(tipRes, False, sort)
                dtgListaResurse.Columns(e.ColumnIndex).HeaderText = "UM " + "▲".ToString
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the view with the current type, order and search filter without reloading from the
    ''' database, starting again on the first page.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshTabel(tipRes, False, sort, filtruCautare)
    End Sub
End Class
