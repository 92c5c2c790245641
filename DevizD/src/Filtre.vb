' Loads the named filter criteria of one category into a combo box, after a few fixed command
' rows, and reselects the filter last stored under "Filtru selectat". The two public wrappers only
' choose the category. FillFiltru builds and binds the table, and sqlsFiltru supplies its query.
Imports GarneTo.FormatareControale

Public Class Filtre

    Public Enum TipDeschidereFiltru
        Nou = 1
        Editare = 2
    End Enum

    Public Shared Sub FillFiltruFurnizori(ByRef tabelFiltru As DataTable, ByRef cmbFiltru As ComboBox)
        FillFiltru("Furnizori", tabelFiltru, cmbFiltru)
    End Sub
    Public Shared Sub FillFiltruIndicatoare(ByRef tabelFiltru As DataTable, ByRef cmbFiltru As ComboBox)
        FillFiltru("Indicatoare", tabelFiltru, cmbFiltru)
    End Sub
    ''' <summary>
    ''' The caller's table variable is passed ByRef and replaced with a new table, so the caller
    ''' ends up holding the table the combo is bound to.
    ''' </summary>
    Private Shared Sub FillFiltru(ByVal denumireFiltru As String, ByRef tabelFiltru As DataTable, ByRef cmbFiltru As ComboBox)
        Dim sqls As String
        Dim da As SqlClient.SqlDataAdapter

        tabelFiltru = New DataTable
        tabelFiltru.Columns.Add("cod", GetType(Long), "")
        tabelFiltru.Columns.Add("Denumire", GetType(String), "")
        tabelFiltru.Columns.Add("Filtru", GetType(String), "")

        ' The fixed rows use codes 1, 2, 3 and 9. Query rows start at 11, so their codes never
        ' collide with these.
        tabelFiltru.Rows.Add(1, "Fara Filtru", "")
        tabelFiltru.Rows.Add(2, "Nou ...", "")
        tabelFiltru.Rows.Add(3, "Modificare", "")
        tabelFiltru.Rows.Add(9, "---------------------------------", "")

        sqls = sqlsFiltru(denumireFiltru)
        da = New SqlClient.SqlDataAdapter(sqls, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        ' Fill matches the query's cod, Denumire and Filtru aliases to these columns and adds its
        ' rows after the fixed ones.
        da.Fill(tabelFiltru)
        cmbFiltru.DataSource = tabelFiltru
        cmbFiltru.DisplayMember = "Denumire"
        cmbFiltru.ValueMember = "cod"

        ' Quotes in the stored name are doubled so the Select expression stays valid. The combo
        ' text is set only when a row with that name exists.
        If tabelFiltru.Select("Denumire='" & Replace(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Filtru selectat").ToString.Trim, "'", "''") & "'").Length > 0 Then
            cmbFiltru.Text = clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Filtru selectat").ToString
        End If

    End Sub

    Private Shared ReadOnly Property sqlsFiltru(ByVal denumireFiltru As String) As String
        Get
            ' With three criteria in the category, the codes come out as 11, 12 and 13, in name
            ' order.
            Return vbTab & "SELECT 10+ROW_NUMBER() OVER(ORDER BY CF.NumeFiltrare) AS cod, " & vbCrLf & _
                    vbTab & vbTab & "CF.NumeFiltrare AS Denumire, CF.Cheie AS Filtru" & vbCrLf & _
                    vbTab & "FROM CategoriiCriteriiFiltrare AS CCF INNER JOIN" & vbCrLf & _
                    vbTab & vbTab & "CriteriiFiltrare AS CF ON CCF.codCategorie = CF.codCategorie" & vbCrLf & _
                    vbTab & "WHERE CCF.Denumire = '" & Replace(denumireFiltru, "'", "''") & "'"
        End Get
    End Property

End Class
