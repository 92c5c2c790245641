' Generates a new numeric codEx for a resource about to be added to a given table, looking for a
' free code near the codes of rows whose Denumire starts with the same first word. The public
' function runs a chain of SQL queries on one connection and transaction, keeps candidate codes in
' a scratch table tmpCoduri, and rolls everything back at the end. A private overload instead
' looks for a gap in a sorted DataTable of codes and checks each candidate for uniqueness.
Imports System.Data.SqlClient
Public Class clsCodEx

    Public Shared Function getCodEx(ByVal DenumireResursa As String, ByVal Tabela As String) As Long
        Dim codEx As Long = 0, Condition(4) As String
        Dim SQLstr As String
        Dim nrCoduri As Long, codMax As Long
        ' An empty name gives no first word to group by, so the user is told and 0 is returned.
        If DenumireResursa.Length = 0 Then
            MessageBox.Show("Nu se poate genera codEx daca lipseste denumirea resursei de adaugat", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 0
        End If
        Dim mConnection As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        mConnection.Open()
        ' The transaction covers the scratch table work and is never committed; see the Finally
        ' block.
        Dim smTran As SqlTransaction = mConnection.BeginTransaction
        Try
            Dim primulCuvant As String
            primulCuvant = GarneTo.Utilitare.utilDB.OptimizareStrForSql(DenumireResursa.Split(" "c)(0), True)
            Condition(0) = "(" & Tabela & ".Denumire LIKE '" & primulCuvant & " %')"
            ' ISNUMERIC also accepts strings such as '1e5', '1d2', '1.5', '1,000' or '$5', so
            ' these characters are excluded to keep only plain digit strings that CAST to BIGINT
            ' cleanly.
            Condition(1) = "(ISNUMERIC(" & Tabela & ".codEx) = 1)  AND " & Tabela & ".codEx NOT LIKE '%e%'  AND " & Tabela & ".codEx NOT LIKE '%d%'  AND " & Tabela & ".codEx NOT LIKE '%.%'  AND " & Tabela & ".codEx NOT LIKE '%,%' AND " & Tabela & ".codEx NOT LIKE '%$%'"
            Condition(2) = "LEN(" & Tabela & ".codEx) < 11"
            Condition(3) = Condition(0) & " AND " & Condition(1) & " AND " & Condition(2)
            SQLstr = "SELECT     COUNT(" & Tabela & ".codEx)" & vbCrLf & _
                     "FROM         " & Tabela & vbCrLf & _
                     "WHERE     " & Condition(3)
            ' Generating one candidate more than there are group codes leaves room for at least
            ' one code not taken inside the group.
            nrCoduri = GarneTo.Utilitare.Optim.getLongValue(GarneTo.Utilitare.utilDB.executeScalar(SQLstr, mConnection, smTran)) + 1
            SQLstr = "SELECT CAST(codEx AS BIGINT) AS codEx FROM " & Tabela & " WHERE " & Condition(3) & " AND " & Tabela & ".codEx <> '0' GROUP BY " & Tabela & ".codEx"
            ' The inner query lists distinct group codes other than '0' in ascending order, and
            ' executeScalar reads the first row, so codMax is the smallest group code: codes 1000
            ' and 1005 give 1000.
            SQLstr = "SELECT * FROM (" & SQLstr & ") AS q" & Tabela & " ORDER BY q" & Tabela & ".codEx"
            codMax = GarneTo.Utilitare.Optim.getLongValue(GarneTo.Utilitare.utilDB.executeScalar(SQLstr, mConnection, smTran))
            ' With no group codes, the search starts after the highest numeric code in the whole
            ' table.
            If codMax = 0 Then
                SQLstr = "SELECT MAX(CAST(codEx AS BIGINT)) FROM " & Tabela & " WHERE " & Condition(1) & " AND " & Condition(2)
                codMax = GarneTo.Utilitare.Optim.getLongValue(GarneTo.Utilitare.utilDB.executeScalar(SQLstr, mConnection, smTran))
            End If
            Dim SQLst As String
            Try
                ' Removes a leftover scratch table; the error when it does not exist is ignored.
                GarneTo.Utilitare.utilDB.executeNonQuery("DROP TABLE tmpCoduri", mConnection, smTran)
            Catch ex As Exception

            End Try

            ' Candidates are codMax+1 up to codMax+nrCoduri, numbered over rows of the table
            ' itself, so their count is also capped by its row count; codes already used in the
            ' group are dropped. With codMax 1000 and two group rows this gives 1001, 1002 and
            ' 1003.
            SQLst = "SELECT     CAST(qCoduri.cod AS BIGINT) AS cod INTO tmpCoduri" & vbCrLf & _
                    "FROM         (SELECT     codEx" & vbCrLf & _
                    "FROM         " & Tabela & vbCrLf & _
                    "WHERE     " & Condition(3) & ") AS q" & Tabela & " RIGHT OUTER JOIN" & vbCrLf & _
                    "                          (SELECT     TOP (" & nrCoduri & ") CAST(ROW_NUMBER() OVER (ORDER BY codEx) + " & codMax & " AS VARCHAR) AS cod" & vbCrLf & _
                    "                            FROM          " & Tabela & " AS " & Tabela & "_1) AS qCoduri ON q" & Tabela & ".codEx = qCoduri.cod" & vbCrLf & _
                    "WHERE     (q" & Tabela & ".codEx IS NULL)"
            GarneTo.Utilitare.utilDB.executeNonQuery(SQLst, mConnection, smTran)
            Dim SQLCoduri As String
            SQLCoduri = "SELECT codEx FROM " & Tabela & " WHERE " & Condition(1) & " AND " & Condition(2)
            ' The smallest remaining candidate not used by any numeric code in the table wins; if
            ' 1001 is taken elsewhere, 1002 is chosen.
            SQLst = "SELECT tmpCoduri.cod FROM tmpCoduri LEFT OUTER JOIN (" & SQLCoduri & ") AS T ON tmpCoduri.cod = T.codEx" & vbCrLf & _
                    "WHERE T.codEx IS NULL"
            SQLstr = "SELECT Top 1 cod FROM (" & SQLst & ") AS T ORDER BY T.cod"
            codEx = GarneTo.Utilitare.Optim.getLongValue(GarneTo.Utilitare.utilDB.executeScalar(SQLstr, mConnection, smTran))
            GarneTo.Utilitare.utilDB.executeNonQuery("DROP TABLE tmpCoduri", mConnection, smTran)
            ' A result of 0 or 1 falls back to one more than the table's highest numeric code.
            Select Case codEx
                Case 0, 1
                    SQLstr = "SELECT MAX(CAST(codEx AS BIGINT)) FROM " & Tabela & " WHERE " & Condition(1) & " AND " & Condition(2)
                    codEx = 1 + GarneTo.Utilitare.Optim.getLongValue(GarneTo.Utilitare.utilDB.executeScalar(SQLstr, mConnection, smTran), 50000000)
            End Select
        Catch ex As Exception
            ' After an error the function returns whatever codEx held at that point.
            MessageBox.Show("Probleme la generarea codEx: " + vbCrLf + ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Rolling back discards tmpCoduri, so the code is only computed, not reserved.
            If smTran.Connection IsNot Nothing Then smTran.Rollback()
            mConnection.Close()
        End Try
        Return codEx
    End Function

    ''' <summary>
    ''' Expects dt sorted ascending on its first column. Returns the first value inside a gap
    ''' between consecutive rows that isUnic reports as unique, otherwise the last row if unique,
    ''' otherwise 0 by default.
    ''' </summary>
    Private Shared Function getCodEx(ByVal dt As DataTable, ByVal Tabela As String) As Long
        Dim i As Integer, J As Long
        For i = 0 To dt.Rows.Count - 1
            ' The last row is handled before the gap check, which would read row i + 1 past the
            ' end.
            If i = dt.Rows.Count - 1 Then
                If GarneTo.Utilitare.Validare.isUnic(dt.Rows(i)(0).ToString, "" & Tabela & "", "codEx = '" & dt.Rows(i)(0).ToString & "'") = GarneTo.Utilitare.Validare.RaspunsUnicitate.Unic Then
                    Return dt.Rows(i)(0)
                Else
                    Continue For
                End If
            End If
            If dt.Rows(i)(0) + 1 < dt.Rows(i + 1)(0) Then
                For J = dt.Rows(i)(0) + 1 To dt.Rows(i + 1)(0) - 1
                    If GarneTo.Utilitare.Validare.isUnic(J, "" & Tabela & "", "codEx = '" & J & "'") = GarneTo.Utilitare.Validare.RaspunsUnicitate.Unic Then
                        Return (J)
                    End If
                Next
            End If
        Next
    End Function
End Class
