' Keeps several lookup and setup tabs of one form: euro rates added per date, CAEN indices
' overwritten from a table pasted from the clipboard, CPV and work-category lists loaded from SQL
' and filtered by text, and coefficient sets read from a grid. The public read-only properties
' expose the current grid row, returning an empty string or zero when no row is current.
' Double-clicks return Retry only when DialogResultOnDoubleClick is Retry, and the export menu
' items store a date and a month flag before closing with OK, so callers read the properties after
' ShowDialog returns. Option Compare Text makes the string = and <> tests below case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports DevizD.Ferestre
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents

Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

#Region "Cod indexare CAEN"
    Partial Public Class IndexareCAEN
        Public Sub New()
        End Sub
    End Class
#End Region

#Region "Curs Euro"

    ''' <summary>
    ''' The dialog opens on the date DataDisponibila derives from the tree's selected date. After
    ''' OK, the typed date goes through DataDisponibila again against the same table, so the stored
    ''' date is whatever that call returns, not necessarily what was typed.
    ''' </summary>
    Private Sub adaugaCurs()
        Dim userForm As New frmSelectDataValoare("Curs", "Adaugare curs", "System.Decimal")
        userForm.DataSelectata = DataDisponibila(_dtCursEuro, Optim.getDateValue(DataSelectataTree(trvCursEuro)))
        If userForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim dataCursSelectat As Date = DataDisponibila(_dtCursEuro, userForm.DataSelectata)
            adaugaCursLaData(dataCursSelectat, userForm.ValoareDecimal)
        End If
    End Sub

    ''' <summary>
    ''' Adds one rate row and keeps the tree, the grid selection and the tab's modified flag in step
    ''' with it.
    ''' </summary>
    Private Sub adaugaCursLaData(ByVal data As Date, ByVal Valoare As Decimal)
        Dim drNou As DataRow = Me._dtCursEuro.NewRow()
        ' The date is rebuilt from year, month and day, so any time of day is dropped and the row
        ' holds midnight of that day.
        drNou("Data") = New Date(data.Year, data.Month, data.Day)
        drNou("CursEuro") = Valoare
        ' Called on the row while it is still detached, so whatever it sets is already in place
        ' when Rows.Add raises the table's events.
        Me.propagareSchimbData(drNou)
        _dtCursEuro.Rows.Add(drNou)

        addNodInTree(trvCursEuro, data)

        ' The new row is taken to be the grid's last line, and editing starts in the rate column
        ' so the user can adjust the value straight away.
        utilControale.selectLastLineInGrid(dgvCursEuro, dgcolCursEuro)

        dgvCursEuro.BeginEdit(True)
        Me.tpCursEuro.Modificat = True
    End Sub
#End Region

#Region "Indici/Sporuri/Procentaje"
  
    ''' <summary>
    ''' True when the form was closed through the Luna menu item, False through the Data item; it is
    ''' meaningful only after the dialog returned OK.
    ''' </summary>
    Public ReadOnly Property lunaExportDC() As Boolean
        Get
            Return _lunaExportDC
        End Get
    End Property
    Public ReadOnly Property DataConstructDataIndice() As Date
        Get
            Return _dataConstructDataIndice
        End Get
    End Property

    Private Sub tsmiUpdateCoduriIndici_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiUpdateCoduriIndici.Click
        ' The date selected in the CAEN tree is the only input handed to clsUpdateCoduriIndici's
        ' constructor.
        Dim DataSelectata As Date = DataSelectataTree(trvICAEN)
        Dim userForm As New clsUpdateCoduriIndici(DataSelectata)
    End Sub

    Private Sub LunaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LunaToolStripMenuItem.Click
        ' Both export items record the tree date first, then set DialogResult and close, so the
        ' caller sees the date together with OK.
        _dataConstructDataIndice = DataSelectataTree(trvICAEN)
        _lunaExportDC = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataToolStripMenuItem.Click
        _dataConstructDataIndice = DataSelectataTree(trvICAEN)
        _lunaExportDC = False
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads an RTF table from the clipboard and overwrites the value of each grid index, for the
    ''' date selected in the tree, whose CAEN code appears in the pasted table.
    ''' </summary>
    Private Sub tsmiDCPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDCPaste.Click
        If dgvIndiciCAEN.Rows.Count = 0 Then
            MessageBox.Show("Nu aveti indici adaugati in grid")
            Return
        End If

        Dim rtfText As String = ""
        ' RTF is requested only when the clipboard reports text; with no RTF the string stays
        ' empty and nothing is changed.
        If My.Computer.Clipboard.ContainsText Then
            rtfText = My.Computer.Clipboard.GetText(TextDataFormat.Rtf)
        End If

        ' Temporary table holding code and value pairs, with the value column named by _denValoare
        ' so it matches the grid table.
        Dim dt As New DataTable("Tab")

        Dim strRows() As String = Nothing
        If rtfText <> "" Then
            dt.Columns.Add("codCAEN", Type.GetType("System.Int64"))
            dt.Columns.Add(_denValoare, Type.GetType("System.Decimal"))
            ' Splitting on closing braces isolates the RTF row groups; only pieces whose trimmed
            ' text starts with \trowd are treated as table rows.
            strRows = rtfText.Split("}"c)
            For Each row As String In strRows
                If row.ToString.Trim.StartsWith("\trowd") Then
                    Dim strCell() As String = Split(row.ToString.Trim, "\trowd", -1, CompareMethod.Text)
                    For Each cell As String In strCell
                        If cell <> "" Then
                            Dim Cod As String = ""
                            Dim Val As String = ""
                            ' The code is the last space-separated token before the first \cell,
                            ' and the value is the last token before the last \cell. For a piece
                            ' ending in "\intbl 4120\cell 1.05\cell ", the code cut gives " 4120",
                            ' hence 4120, and the value cut gives "...4120\cell 1.05", hence "
                            ' 1.05", hence 1.05.
                            Cod = cell.Substring(0, cell.IndexOf("\cell "))
                            Cod = Cod.Substring(Cod.LastIndexOf(" "))
                            Val = cell.Substring(0, cell.LastIndexOf("\cell "))
                            Val = Val.Substring(Val.LastIndexOf(" "))
                            dt.Rows.Add(Optim.getLongValue(Cod.Trim), Optim.getDecimalValue(Val.Trim))
                        End If
                    Next
                End If
            Next

            ' Do the UPDATING for the work we already did:
            For Each dr As DataRow In _dtGridCAEN.Select("Data='" & DataSelectataTree(trvICAEN) & "'")
                ' Grid rows whose code is missing from the paste keep their value, and pasted
                ' codes missing from the grid are ignored. If a code was pasted twice, the first
                ' pasted row wins.
                If dt.Select("codCAEN=" & dr("codCAEN").ToString).Length <> 0 Then
                    dr(_denValoare) = Optim.getDoubleValue(dt.Select("codCAEN='" & dr("codCAEN").ToString & "'")(0)(_denValoare))
                End If
            Next
        End If
    End Sub
#End Region

#Region "CPV"

    ''' <summary>
    ''' Loads every CPV row; sorting the DefaultView also orders the grid, because a grid bound to a
    ''' DataTable shows that table's default view.
    ''' </summary>
    Private Sub fillCPV()
        Dim daCASe As New SqlClient.SqlDataAdapter("SELECT * FROM CPV_Structura", utilDB.dataBaseConnectionString)
        daCASe.Fill(_dtCPV)
        _dtCPV.DefaultView.Sort = "codCpv"
        ' With column generation off, only the columns defined on the grid are shown, whatever
        ' SELECT * returns.
        dgvCpv.AutoGenerateColumns = False
        dgvCpv.DataSource = _dtCPV
        utilControale.SetColumnWidth(dgvCpv, String.Empty)
    End Sub

    Public ReadOnly Property codCpvu() As String
        Get
            If Not IsNothing(dgvCpv.CurrentRow) Then
                ' The value is read through DataBoundItem from the underlying row, so it stays
                ' correct while the view is sorted or filtered.
                Return Optim.getStringValue(DirectCast(dgvCpv.CurrentRow.DataBoundItem, DataRowView).Row("codCpv"))
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property CPVu() As String
        Get
            If Not IsNothing(dgvCpv.CurrentRow) Then
                Return Optim.getStringValue(DirectCast(dgvCpv.CurrentRow.DataBoundItem, DataRowView).Row(_denDenumire))
            Else
                Return String.Empty
            End If
        End Get
    End Property


    ''' <summary>
    ''' Setting DialogResult on a modal form closes it, so the caller then reads codCpvu and CPVu
    ''' from the row that was current.
    ''' </summary>
    Private Sub dgvCpv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCpv.DoubleClick
        If Not IsNothing(dgvCpv.CurrentRow) Then
            If DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry Then
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If
        End If
    End Sub

    Private Sub tsbCPVCauta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCPVCauta.Click
        ' Single quotes are doubled so input containing an apostrophe stays a valid filter
        ' expression. The % on both sides matches the text anywhere in either the code or the
        ' name.
        Me._dtCPV.DefaultView.RowFilter = "codCpv LIKE '%" & Optim.getStringValue(txtCPVCauta.Text.Trim).Replace("'", "''") & "%' OR Denumire LIKE '%" & Optim.getStringValue(txtCPVCauta.Text.Trim).Replace("'", "''") & "%'"
    End Sub

    Private Sub btnAnuleazaFiltruCPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuleazaFiltruCPV.Click
        ' Clearing the search box and the filter together brings back the full sorted list.
        Me.txtCPVCauta.Text = ""
        Me._dtCPV.DefaultView.RowFilter = ""
    End Sub
#End Region

#Region "Categorii Lucrari"

    Public ReadOnly Property codCategoriiLucrari() As String
        Get
            ' Like the CPV properties, this reads the underlying row, so it ignores the grid's
            ' sort and filter order.
            If Not IsNothing(dgvCategoriiLucrari.CurrentRow) Then
                Return Optim.getStringValue(DirectCast(dgvCategoriiLucrari.CurrentRow.DataBoundItem, DataRowView).Row("codCategorie"))
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property CategorieLucrari() As String
        Get
            If Not IsNothing(dgvCategoriiLucrari.CurrentRow) Then
                Return Optim.getStringValue(DirectCast(dgvCategoriiLucrari.CurrentRow.DataBoundItem, DataRowView).Row(_denDenumire))
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only the code and name columns are loaded; the view is sorted by code before binding.
    ''' </summary>
    Private Sub fillCategoriiLucrari()
        Dim daCASe As New SqlClient.SqlDataAdapter("SELECT codCategorie, Denumire FROM Categorii_Lucrari_Structura", utilDB.dataBaseConnectionString)
        daCASe.Fill(_dtCategoriiLucrari)
        Me._dtCategoriiLucrari.DefaultView.Sort = "codCategorie"
        Me.dgvCategoriiLucrari.AutoGenerateColumns = False
        Me.dgvCategoriiLucrari.DataSource = _dtCategoriiLucrari
        utilControale.SetColumnWidth(dgvCategoriiLucrari, String.Empty)
    End Sub

    Private Sub dgvCATL_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCategoriiLucrari.DoubleClick
        If Not IsNothing(dgvCategoriiLucrari.CurrentRow) Then
            ' Returns Retry only in selection mode; otherwise a double-click does nothing here.
            If DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry Then
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If
        End If
    End Sub

    Private Sub btnCATLCauta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCATLCauta.Click
        ' Same filter pattern as the CPV search, applied to the category code and name.
        Me._dtCategoriiLucrari.DefaultView.RowFilter = "codCategorie LIKE '%" & Optim.getStringValue(txtCATLCauta.Text.Trim).Replace("'", "''") & "%' OR Denumire LIKE '%" & Optim.getStringValue(txtCATLCauta.Text.Trim).Replace("'", "''") & "%'"
    End Sub

    Private Sub tsbAnuleazaCautareCATL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAnuleazaCautareCATL.Click
        Me.txtCATLCauta.Text = ""
        Me._dtCategoriiLucrari.DefaultView.RowFilter = ""
    End Sub
#End Region

#Region "Set Coeficienti"

    Public ReadOnly Property DenumireSetCoef() As String
        Get
            ' These properties read the displayed cells by column name, not the bound row, and
            ' each Spor value falls back to 0 when no row is current.
            If Not IsNothing(dgvSetCoeficienti.CurrentRow) Then
                Return dgvSetCoeficienti.CurrentRow.Cells(dgcolDenumireSetCoef.Name).Value.ToString
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property ValoareSporMaterial() As Decimal
        Get
            If Not IsNothing(dgvSetCoeficienti.CurrentRow) Then
                Return Optim.getDecimalValue(dgvSetCoeficienti.CurrentRow.Cells(dgcolSporMaterial.Name).Value)
            Else
                Return 0D
            End If
        End Get
    End Property

    Public ReadOnly Property ValoareSporManopera() As Decimal
        Get
            If Not IsNothing(dgvSetCoeficienti.CurrentRow) Then
                Return Optim.getDecimalValue(dgvSetCoeficienti.CurrentRow.Cells(dgcolSporManopera.Name).Value)
            Else
                Return 0D
            End If
        End Get
    End Property

    Public ReadOnly Property ValoareSporUtilaj() As Decimal
        Get
            If Not IsNothing(dgvSetCoeficienti.CurrentRow) Then
                Return Optim.getDecimalValue(dgvSetCoeficienti.CurrentRow.Cells(dgcolSporUtilaj.Name).Value)
            Else
                Return 0D
            End If
        End Get
    End Property

    Public ReadOnly Property ValoareSporTRA() As Decimal
        Get
            If Not IsNothing(dgvSetCoeficienti.CurrentRow) Then
                Return Optim.getDecimalValue(dgvSetCoeficienti.CurrentRow.Cells(dgcolSporTRA.Name).Value)
            Else
                Return 0D
            End If
        End Get
    End Property

    Public ReadOnly Property ValoareSporFraht() As Decimal
        Get
            If Not IsNothing(dgvSetCoeficienti.CurrentRow) Then
                Return Optim.getDecimalValue(dgvSetCoeficienti.CurrentRow.Cells(dgcolSporFraht.Name).Value)
            Else
                Return 0D
            End If
        End Get
    End Property

    Public ReadOnly Property ValoareSporSantier() As Decimal
        Get
            If Not IsNothing(dgvSetCoeficienti.CurrentRow) Then
                Return Optim.getDecimalValue(dgvSetCoeficienti.CurrentRow.Cells(dgcolSporSantier.Name).Value)
            Else
                Return 0D
            End If
        End Get
    End Property

    ''' <summary>
    ''' Builds the tree source in three passes into one table: a root node with code 0 and parent
    ''' -1, one node per year parented to 0, and one node per month with code year*100+month
    ''' parented to its year. For example, month 3 of year Y gets code Y*100+3 and parent Y.
    ''' </summary>
    Private Sub fillTreeSetCoeficienti(ByRef trv As dataSourceTreeView, ByVal numeTabelSursa As String, ByRef dt As DSDate.TreeViewSourceDataTable)
        ' Clearing first lets repeated calls rebuild the tree instead of appending duplicate
        ' nodes.
        dt.Rows.Clear()
        Dim da As SqlClient.SqlDataAdapter
        Dim SelectCommand As String = String.Empty
        ' The adapter starts with an empty command; its text is replaced before each Fill.
        da = New SqlClient.SqlDataAdapter(SelectCommand, utilDB.dataBaseConnectionString)
        SelectCommand = "SELECT     '0' AS codNod, '-1' AS codParinte, 'Seturi' AS Denumire, 'Seturi' AS ToolTip,  " & vbCrLf & _
                        "                      'Black' AS CuloareFont, 0 AS ImageIndex, 0 AS SelectedImageIndex, 'True' AS Expanded"
        da.SelectCommand.CommandText = SelectCommand
        da.Fill(dt)

        SelectCommand = "SELECT     YEAR(Data) AS codNod, CAST(0 AS Varchar) AS codParinte, CAST(YEAR(Data) AS Varchar) AS Denumire, CAST(YEAR(Data) AS Varchar) AS ToolTip, " & vbCrLf & _
                        "                      'Black' AS CuloareFont, 0 AS ImageIndex, 0 AS SelectedImageIndex, 'True' AS Expanded" & vbCrLf & _
                        "FROM         " & numeTabelSursa & vbCrLf & _
                        "GROUP BY YEAR(Data)" & vbCrLf & _
                        "ORDER BY codNod DESC"
        da.SelectCommand.CommandText = SelectCommand
        da.Fill(dt)

        SelectCommand = "SELECT     (YEAR(Data)) * 100 + MONTH(Data) AS codNod, YEAR(Data) AS codParinte, MONTH(Data) AS Denumire, MONTH(Data) AS ToolTip, 'Black' AS CuloareFont, 0 AS ImageIndex, 0 AS SelectedImageIndex, 'False' AS Expanded" & vbCrLf
        ' Only the IndiceCAEN table adds a TipColectie column, taken as MAX(PrefixData) per month.
        If numeTabelSursa = "IndiceCAEN" Then
            SelectCommand = SelectCommand & ", MAX(PrefixData) AS TipColectie" & vbCrLf
        End If
        SelectCommand = SelectCommand & "FROM         " & numeTabelSursa & vbCrLf & _
                        "GROUP BY (YEAR(Data)) * 100 + MONTH(Data), MONTH(Data), YEAR(Data)" & vbCrLf
        SelectCommand = SelectCommand & "ORDER BY codNod DESC"
        da.SelectCommand.CommandText = SelectCommand
        da.Fill(dt)
        da.Dispose()

        Dim tRow As DSDate.TreeViewSourceRow
        For Each tRow In dt
            ' Month rows are recognised by a parent above 2000 (their parent is a year), while the
            ' root and year nodes have parents -1 and 0. Their ToolTip still holds the month
            ' number, which is turned into a month name for the label.
            If CInt(tRow.codParinte) > 2000 Then
                tRow.Denumire = DataRomaneasca.numeLuna(CInt(tRow.ToolTip))
            End If
        Next

        ' A top parent of -1 matches the root row's parent, so the root becomes the single top
        ' node, which is then expanded.
        trv.codParinteTop = -1
        trv.DataSource = dt
        trv.Nodes(0).Expand()

    End Sub

    Private Sub fillSetCoeficienti()
        Dim da As New SqlClient.SqlDataAdapter("SELECT  codSetCoeficienti, Data, Denumire, SporMaterial, SporManopera, SporUtilaj, SporTRA, SporFraht, SporSantier FROM SetCoeficienti", utilDB.dataBaseConnectionString)
        da.Fill(_dtSetCoeficienti)
        da.Dispose()
        ' The grid is bound to _dvwSetCoeficienti sorted by Data, so row order follows the date,
        ' not the load order.
        _dvwSetCoeficienti.Sort = "Data"
        dgvSetCoeficienti.AutoGenerateColumns = False
        dgvSetCoeficienti.DataSource = _dvwSetCoeficienti
        utilControale.SetColumnWidth(dgvSetCoeficienti, String.Empty)
    End Sub

#End Region

#Region "grid SetCoeficienti"
    ''' <summary>
    ''' Any column change in the coefficient table marks the tab as modified.
    ''' </summary>
    Private Sub _dtSetCoeficienti_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtSetCoeficienti.ColumnChanged
        tpSetCoeficienti.Modificat = True
    End Sub

    Private Sub dgvSetCoeficienti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSetCoeficienti.DoubleClick
        ' When selecting, the tab is passed to Save before Retry closes the form, so the selected
        ' set is saved before the caller reads the Spor properties.
        If DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry AndAlso Not IsNothing(dgvSetCoeficienti.CurrentRow) Then
            Save(tpSetCoeficienti)
            DialogResult = Windows.Forms.DialogResult.Retry
        End If
    End Sub

    Private Sub dgvSetCoeficienti_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvSetCoeficienti.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
        ' Handles the right-click first, then pozitionareDtp with the mouse position on this grid.
        pozitionareDtp(e.X, e.Y, Me.dgvSetCoeficienti)
    End Sub

    Private Sub dgvSetCoeficienti_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvSetCoeficienti.CellValidating
        ' Only the six Spor columns are checked; name and date cells pass unvalidated.
        Select Case dgvSetCoeficienti.Columns(e.ColumnIndex).Name
            Case dgcolSporMaterial.Name, dgcolSporManopera.Name, dgcolSporUtilaj.Name, dgcolSporTRA.Name, dgcolSporFraht.Name, dgcolSporSantier.Name
                Select Case Validare.isDecimal(e.FormattedValue.ToString)
                    Case Validare.RaspunsNumeric.Vid
                        MessageBox.Show("Introduceti un numar in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' CancelEdit restores the cell's previous value; e.Cancel is not set, so
                        ' the focus is still allowed to leave the cell.
                        dgvSetCoeficienti.CancelEdit()
                    Case Validare.RaspunsNumeric.NuEsteVid
                        MessageBox.Show("Introduceti un numar", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        dgvSetCoeficienti.CancelEdit()
                    Case Else

                End Select
        End Select
    End Sub
#End Region

End Class
