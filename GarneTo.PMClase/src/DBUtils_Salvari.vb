' Keeps named snapshots of the working data. Rows with idSalvare 99 are the current copy, and each
' save duplicates them under a new id that is recorded in Salvari with a selectata flag. The
' methods ending in DS do this in memory on a DataSet holding Activitate, Resursa, Atasata,
' Precedenta and Salvari, while the others run the same steps as SQL against the database named by
' ConnString. Both paths take the new id as the largest idSalvare in Salvari plus one, or 1 when
' Salvari is empty, and copy the four data tables before writing the Salvari row.
Imports System.Data.OleDb

Partial Public Class DBUtils
    ''' <summary>
    ''' Looks only at Activitate, so a snapshot with rows in the other tables but none in Activitate
    ''' reports False.
    ''' </summary>
    Public Shared Function ReferintaIncarcata(ByRef ds As DataSet, ByVal idsal As Integer) As Boolean
        ' returneaza true daca referinta curenta este idsal
        If ds.Tables("Activitate").Select("idSalvare=" & idsal.ToString).Length > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Function ReferintaSelectataDS(ByRef tabela As DataTable) As Integer
        ' returneaza identificatorul referintei selectate 
        ' daca nicio referinta este selectata sau mai mult de una este selectata, returneaza 0
        Dim dr() As DataRow

        dr = tabela.Select("selectata=true")

        If dr.Length <> 1 Then
            Return 0
        Else
            Return CType(dr(0).Item("idSalvare"), Integer)
        End If
    End Function
    Private Shared Sub SalveazaTabelaReferintaDS(ByRef tabela As DataTable, ByVal idsal As Integer)
        ' pe baza datelor salvate in tabela (99 este id referinta curenta)
        ' copiaza datele in randuri noi avand identificatorul referintei idsal
        Dim drsurse() As DataRow
        Dim dr As DataRow
        Dim drnou As DataRow

        ' Select returns a fixed array, so the copies added below are not revisited; three rows
        ' with id 99 and idsal 5 leave six rows, three per id.
        drsurse = tabela.Select("idSalvare=" & 99)
        For Each dr In drsurse
            drnou = tabela.NewRow
            drnou.ItemArray = dr.ItemArray
            drnou("idSalvare") = idsal
            tabela.Rows.Add(drnou)
        Next
    End Sub

    Public Shared Sub SelecteazaReferintaDS(ByRef tabela As DataTable, ByVal den As String)
        ' selecteaza referinta avand denumirea den
        Dim dr As DataRow
        ' Every row is rewritten, so rows with other names lose the flag. If two rows share the
        ' name, both end up selected and ReferintaSelectataDS then returns 0; CStr throws on a
        ' DBNull denumire.
        For Each dr In tabela.Select
            If CStr(dr("denumire")) = den Then
                dr("selectata") = True
            Else
                dr("selectata") = False
            End If
        Next
    End Sub
    Public Shared Sub SalveazaReferintaDS(ByRef ds As DataSet, ByVal den As String)
        ' salveaza referinta curenta sub denumirea den
        Dim drnou As DataRow
        Dim idmax, idsal, id As Integer
        Dim deletedObj As Object

        ' Compute over an empty Salvari gives DBNull, so the first save gets id 1; with a largest
        ' id of 4 the new one is 5.
        deletedObj = ds.Tables("Salvari").Compute("MAX(idSalvare)", "")
        If IsDBNull(deletedObj) Then
            idmax = 1
        Else
            idmax = CType(deletedObj, Integer) + 1
        End If
        deletedObj = ds.Tables("Activitate").Compute("MAX(idActivitate)", "")
        If Not IsDBNull(deletedObj) Then id = CType(deletedObj, Integer)
        idsal = idmax

        ' salvam tabelele de referinta
        SalveazaTabelaReferintaDS(ds.Tables("Activitate"), idsal)
        SalveazaTabelaReferintaDS(ds.Tables("Resursa"), idsal)
        SalveazaTabelaReferintaDS(ds.Tables("Atasata"), idsal)
        SalveazaTabelaReferintaDS(ds.Tables("Precedenta"), idsal)

        ' adaugare referinta in tabelul de salvari
        drnou = ds.Tables("Salvari").NewRow
        drnou("idSalvare") = idsal
        drnou("denumire") = den
        drnou("dataSalvare") = Now
        ' Added unselected, then selected by name in the next call, which also clears the flag on
        ' every other row.
        drnou("selectata") = False
        ds.Tables("Salvari").Rows.Add(drnou)
        SelecteazaReferintaDS(ds.Tables("Salvari"), den)
    End Sub

    ' procedurile care lucreaza cu baza de date
    Private Shared Sub SalveazaTabelaReferinta(ByVal tabela As String, ByVal idsal As Integer)
        ' pe baza datelor salvate in tabela (99 este id referinta curenta)
        ' copiaza datele in randuri noi avand identificatorul referintei idsal
        '     "complete data base with new rows in the desired table

        Dim conn As New OleDbConnection(ConnString)
        Dim dbcmd As OleDbCommand
        Dim reader As OleDbDataReader
        Dim str, template As String
        Dim nrcol As Integer
        Dim dbcmdInsert As OleDbCommand
        Dim i As Integer

        ' Reads one row only to learn the column names, then builds a single INSERT ... SELECT
        ' that copies every id-99 row inside the database with the literal new id in place of
        ' idSalvare. For columns idSalvare and nume with idsal 7, the text is INSERT INTO Resursa
        ' SELECT 7 AS idSalvare, nume FROM Resursa WHERE idSalvare = 99.
        conn.Open()

        template = "SELECT TOP 1 * FROM " & tabela & " WHERE idSalvare = " & 99

        Try
            dbcmd = New OleDbCommand(template, conn)
            reader = dbcmd.ExecuteReader()
            str = ""
            While reader.Read()

                ' construim sirul cu fields si valori
                str = "INSERT INTO " & tabela & " SELECT "
                nrcol = reader.FieldCount
                For i = 0 To nrcol - 1
                    If reader.GetName(i).ToUpper = "IDSALVARE" Then
                        str = str & idsal.ToString & " AS "
                    End If
                    str = str & reader.GetName(i)
                    If i < nrcol - 1 Then
                        str = str & ", "
                    End If
                Next

                str = str & " FROM " & tabela & " WHERE idSalvare = " & 99
            End While
            ' The reader must be closed before another command can run on its connection, hence
            ' the close and reopen; the outer Finally closes again, which does nothing on a closed
            ' connection.
            reader.Close()
            conn.Close()
            ' A table with no id-99 rows leaves str empty, so nothing is inserted.
            If str <> "" Then
                conn.Open()
                Try
                    dbcmdInsert = New OleDbCommand(str, conn)
                    dbcmdInsert.ExecuteNonQuery()
                Finally
                    conn.Close()
                End Try
            End If
        Finally
            conn.Close()
        End Try
    End Sub


    Public Shared Sub SalveazaReferinta1(ByVal den As String)
        Dim dbcmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnString)
        Dim res As Object
        Dim idsal As Integer

        conn.Open()
        Try
            dbcmd = New OleDbCommand("SELECT MAX(idSalvare) FROM Salvari", conn)
            res = dbcmd.ExecuteScalar
        Finally
            conn.Close()
        End Try
        If IsDBNull(res) Then
            idsal = 1
        Else
            idsal = CType(res, Integer) + 1
        End If
        ' Each call opens and closes its own connection, so conn stays closed here and is reopened
        ' afterwards.
        SalveazaTabelaReferinta("Activitate", idsal)
        SalveazaTabelaReferinta("Resursa", idsal)
        SalveazaTabelaReferinta("Atasata", idsal)
        SalveazaTabelaReferinta("Precedenta", idsal)
        conn.Open()
        Try
            Dim str As String
            ' Clearing every flag first and then inserting the new row with True leaves the new
            ' save as the only selected one.
            str = "UPDATE Salvari SET selectata = False WHERE selectata = TRUE"
            dbcmd = New OleDbCommand(str, conn)
            dbcmd.ExecuteNonQuery()

            ' VALUES names no columns, so it relies on Salvari's column order being id, name, date
            ' and selected flag; the date sits between # signs as a Jet date literal.
            str = "INSERT INTO Salvari VALUES(" & _
                idsal.ToString & ", ?, #" & _
                Utils.DateToString(Now) & "#, True)"
            dbcmd = New OleDbCommand(str, conn)
            ' OleDb binds ? placeholders by position, so the parameter name is not used; a Nothing
            ' name is stored as an empty string.
            dbcmd.Parameters.AddWithValue("@denumire", If(den, ""))
            dbcmd.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sets the flag on every row with this name but leaves other rows unchanged, unlike
    ''' SelecteazaReferintaDS, so several rows may be selected afterwards.
    ''' </summary>
    Public Shared Sub SelecteazaReferinta(ByVal den As String)
        Dim dbcmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnString)

        conn.Open()

        Try
            Dim str As String
            str = "UPDATE Salvari SET selectata = True " & _
                "WHERE denumire = ?"
            dbcmd = New OleDbCommand(str, conn)
            dbcmd.Parameters.AddWithValue("@denumire", If(den, ""))
            dbcmd.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
    End Sub
    Public Shared Function ReferintaSelectata() As Integer
        Dim dbcmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnString)
        Dim id As Integer

        conn.Open()

        Dim str As String
        ' ExecuteScalar takes the first row returned, and with several selected rows and no ORDER
        ' BY, which id comes back is not fixed.
        str = "SELECT idSalvare FROM Salvari WHERE selectata = True"
        dbcmd = New OleDbCommand(str, conn)
        id = dbcmd.ExecuteScalar
        conn.Close()

        If IsDBNull(id) Then
            Return 0
        Else
            Return id
        End If
    End Function

End Class
