' Holds database upgrade steps that run on the shared command's connection and transaction. The
' first step creates a new deviz and moves both the deviz and its structure's parent onto
' frmDeviz.codDevizInexistent. The other two steps each add a top-level structure collection, then
' rewrite its name and clear its symbol.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Partial Public Class updateDBClient

    Private Sub sesiunea_000_0054____000_0055_Gaby_AdaugDevizNou()
        ' Passing _cmm's connection and transaction makes the insert part of the same transaction
        ' as the updates below.
        Dim codDevizNou As Long = UtilInv.addDevizNou(frmDeviz.codDevizInexistent, "DevizNou", _cmm.Connection, _cmm.Transaction, True, False, True)

        Dim sql As String = ""
        ' This update has to run before the Deviz update, because the subquery finds the structure
        ' through codDevizNou, which stops matching once the deviz is re-keyed.
        sql = "   UPDATE Structura " & vbCrLf & _
                "   SET " & vbCrLf & _
                "       codParinte=" & frmDeviz.codDevizInexistent.ToString & vbCrLf & _
                "   WHERE codStructura IN " & vbCrLf & _
                "       (" & vbCrLf & _
                "           SELECT codStructura " & vbCrLf & _
                "           FROM Deviz " & vbCrLf & _
                "           WHERE codDeviz=" & codDevizNou & vbCrLf & _
                "       )"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Re-keys the new deviz row to codDevizInexistent.
        sql = "   UPDATE Deviz " & vbCrLf & _
                "   SET codDeviz=" & frmDeviz.codDevizInexistent.ToString & vbCrLf & _
                "   WHERE codDeviz=" & codDevizNou
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    Private Sub sesiunea_000_0055____000_0056_Bgdan_AdaugareColectieAntemasuratoare()
        'adaugam o colectie Antemasuratoare
        Dim codStruct As Long = UtilInv.AddStructuraNoua(0L, 1L, "Antemasuratoare", False, _cmm.Connection, _cmm.Transaction, 8L, False, Today)

        ' Keyed by the code that AddStructuraNoua returned, this sets Denumire again and empties
        ' Simbol explicitly.
        Dim sql As String = "UPDATE Structura SET Denumire='Antemasuratoare', Simbol='' WHERE codStructura=" & codStruct
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_000_0056____000_0057_Bgdan_AdaugareColectieInvestitiiDevizGeneral()
        'Adaugare colectie investitii in Deviz General
        Dim codStruct As Long = UtilInv.AddStructuraNoua(0L, 1L, "Investitii S.F.", False, _cmm.Connection, _cmm.Transaction, 9L, False, Today)

        Dim sql As String = "UPDATE Structura SET Denumire='Investitii S.F.', Simbol='' WHERE codStructura=" & codStruct
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
End Class
