' Builds and removes row filters for the terms grid, and handles its painting, alias editing and
' predefined-column clicks. A context menu's item text picks the filter pattern, which
' compuneFiltru builds from the current cell. The removal handlers rebuild
' _dtTermeni.DefaultView.RowFilter from the entries left in filtre, joined with
' creeazaFiltruDupaSelectieTree(). Cell painting reads the same filtre keys to highlight filtered
' columns. Option Compare Text makes the menu-text Select Case and the header comparisons
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare.dsDictionareTableAdapters
Imports GarneTo.Utilitare.dsDictionare

Imports System.Data.SqlClient
Imports System.Text
Partial Public Class frmDictionare
    Inherits System.Windows.Forms.Form

    Public Enum enum_TipuriFiltreDictionar
        IncepeCu
        IncepeCuSiContine
        Contine
    End Enum
    ''' <summary>
    ''' Returns "" when the cell is not a String or the menu text matches no case. Example: for
    ''' column Denumire, value "ab cd" and the "si contine" item, the result is "Denumire LIKE 'ab%'
    ''' AND Denumire LIKE '%cd%'".
    ''' </summary>
    Private Function compuneFiltru(ByVal dgv As DataGridView, ByVal tsmi As ToolStripMenuItem) As String
        Dim filtru, numeColoana, strFiltrat As String
        Dim lstTermeniFiltru As String()

        strFiltrat = tsmi.Text
        ' DataPropertyName is used because RowFilter names DataTable columns, not grid column
        ' names.
        numeColoana = dgv.Columns(dgv.CurrentCell.ColumnIndex).DataPropertyName
        filtru = dgv.CurrentCell.Value.ToString()

        compuneFiltru = ""
        Select Case strFiltrat
            Case "Incepe cu ... Valoare"
                If dgv.CurrentCell.ValueType IsNot System.Type.GetType("System.String") Then Return ""
                compuneFiltru = numeColoana & " LIKE '" & escapeazaValoareLike(filtru) & "%'"
            Case "Incepe cu ... si contine ... Valoare"
                If dgv.CurrentCell.ValueType IsNot System.Type.GetType("System.String") Then Return ""
                ' Splitting on single spaces means two spaces in a row give an empty term, which
                ' becomes LIKE '%%'.
                lstTermeniFiltru = filtru.Split(New [Char]() {" "c})
                compuneFiltru = numeColoana & " LIKE '" & escapeazaValoareLike(lstTermeniFiltru(0)) & "%'"
                For i As Integer = 1 To lstTermeniFiltru.Length - 1
                    compuneFiltru = compuneFiltru & " AND " & numeColoana & " LIKE '%" & escapeazaValoareLike(lstTermeniFiltru(i)) & "%'"
                Next
            Case "Contine ... Valoare"
                If dgv.CurrentCell.ValueType IsNot System.Type.GetType("System.String") Then Return ""
                compuneFiltru = numeColoana & " LIKE '%" & escapeazaValoareLike(filtru) & "%'"
        End Select

        Return compuneFiltru
    End Function

    ''' <summary>
    ''' Bracket-wraps the characters that DataView LIKE treats as wildcards or brackets, so they
    ''' match literally, and doubles apostrophes so the value cannot close the quoted literal.
    ''' Example: "50%" becomes "50[%]" and "O'Neil" becomes "O''Neil".
    ''' </summary>
    Private Function escapeazaValoareLike(ByVal valoare As String) As String
        Dim sb As New StringBuilder()
        For Each ch As Char In valoare
            Select Case ch
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(ch).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Sub tsmiEliminareFiltru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminareFiltru.Click
        ' Drops every column filter and keeps only the tree-selection filter, then restores the
        ' headers and clears filtre to match.
        _dtTermeni.DefaultView.RowFilter = creeazaFiltruDupaSelectieTree()
        For Each col As DataGridViewColumn In Me.dgvAliasuri.Columns
            col.ToolTipText = ""
        Next
        For Each col As DataGridViewColumn In _lstColoane
            col.HeaderText = _dictHeaderColoane(col)
        Next
        filtre.Clear()
    End Sub

    Private Sub tsmiEliminareFiltruCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim filtruToateColoanele, coloanaID As String

        ' The clicked item's text is the filtre key and is compared against the stored original
        ' headers.
        filtre.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each col As DataGridViewColumn In _lstColoane
            If _dictHeaderColoane(col) = CType(sender, ToolStripMenuItem).Text Then
                col.ToolTipText = ""
                col.HeaderText = _dictHeaderColoane(col)
            End If
        Next

        filtruToateColoanele = ""
        ' Each remaining filter gets a leading " AND ". Example: filters A and B give " AND A AND
        ' B", and Substring(4) turns that into " A AND B".
        For Each coloanaID In filtre.Keys
            filtruToateColoanele = filtruToateColoanele & " AND " & filtre(coloanaID)

        Next
        ' With no column filters left, the tree filter is applied on its own, so no dangling AND
        ' is produced.
        If filtruToateColoanele = "" Then
            _dtTermeni.DefaultView.RowFilter = creeazaFiltruDupaSelectieTree()
            Exit Sub
        End If
        filtruToateColoanele = filtruToateColoanele.Substring(4)
        _dtTermeni.DefaultView.RowFilter = filtruToateColoanele & " AND " & creeazaFiltruDupaSelectieTree()
    End Sub

    Private _fontResursaLipsa As Font

    Private Sub dgvAliasuri_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvAliasuri.CellPainting
        ' Header cells have index -1 and have no column to look up in _dictHeaderColoane, so they
        ' are skipped.
        If e.ColumnIndex = -1 Then Exit Sub
        If e.RowIndex = -1 Then Exit Sub
        If filtre.ContainsKey(_dictHeaderColoane(dgvAliasuri.Columns(e.ColumnIndex))) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If

        ' Resource cells whose trimmed text equals strResursaNull are drawn in gray italic.
        If dgvAliasuri.Columns(e.ColumnIndex).Name = dgvtbc_Resursa.Name AndAlso _
                e.Value.ToString().Trim = strResursaNull Then
            ' The italic font is created once and cached, not rebuilt on every paint.
            If _fontResursaLipsa Is Nothing Then _fontResursaLipsa = New Font(e.CellStyle.Font, FontStyle.Italic)
            e.CellStyle.Font = _fontResursaLipsa
            e.CellStyle.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Pairs a dictionary code with a flag for including resources.
    ''' </summary>
    Private Class clsAducereTermeni
        Public codDictionar As Long
        Public cuResurse As Boolean
        Public Sub New(ByVal codDict As Long, ByVal cuRes As Boolean)
            codDictionar = codDict
            cuResurse = cuRes
        End Sub
    End Class


    Private Sub _dtTermeni_ColumnChanging(sender As Object, e As System.Data.DataColumnChangeEventArgs) Handles _dtTermeni.ColumnChanging
        ' Replaces any proposed value with the row's current one, so edits to the Resursa column
        ' never take effect.
        If e.Column.ColumnName = _dtTermeni.ResursaColumn.ColumnName Then
            e.ProposedValue = e.Row(e.Column.ColumnName)
        End If
    End Sub

    Private Sub dgvAliasuri_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAliasuri.CurrentCellChanged

        ' The text boxes are cleared when no cell is current.
        If dgvAliasuri.CurrentCell Is Nothing OrElse dgvAliasuri.CurrentRow.Index = -1 Then
            Me.txtAlias.Text = ""
            Me.txtDenumireOriginala.Text = ""
        Else
            ' Mirrors the current row's alias and resource into the text boxes for editing.
            Me.txtAlias.Text = dgvAliasuri.CurrentRow.Cells(dgvtbc_Denumire.Name).Value.ToString
            Me.txtDenumireOriginala.Text = dgvAliasuri.CurrentRow.Cells(dgvtbc_Resursa.Name).Value.ToString
        End If
    End Sub
    Private Sub txtAlias_Validated(sender As Object, e As System.EventArgs) Handles txtAlias.Validated
        If dgvAliasuri.CurrentCell Is Nothing Then Exit Sub
        ' Runs only after Validating allows it, so an empty alias is never written back to the
        ' grid.
        dgvAliasuri.CurrentRow.Cells(dgvtbc_Denumire.Name).Value = txtAlias.Text
    End Sub

    Private Sub txtAlias_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtAlias.Validating
        If dgvAliasuri.CurrentCell Is Nothing Then Exit Sub
        If txtAlias.Text = "" Then
            MessageBox.Show("Trebuie sa introduceti un alias!")
            ' Cancelling keeps focus in the box until an alias is entered.
            e.Cancel = True
        End If
    End Sub

    Private Sub dgvAliasuri_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAliasuri.CellContentClick
        Dim resursa As TermeniRow
        ' Reacts only to data-row clicks in the predefined column, passing the bound TermeniRow
        ' on.
        If e.RowIndex >= 0 AndAlso dgvAliasuri.Columns(e.ColumnIndex).Name = dgvtbc_Predefinit.Name Then
            resursa = CType(CType(dgvAliasuri.CurrentRow.DataBoundItem, DataRowView).Row, TermeniRow)
            completareDatePredefinit(resursa)
        End If
    End Sub
End Class
