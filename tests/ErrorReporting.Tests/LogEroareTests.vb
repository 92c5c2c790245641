' Checks that LogEroare.Add appends to an existing file rather than replacing it. It also checks
' the five-line layout of each entry: version, operation, a dashed separator, the error text and a
' line of hashes.
Imports System.IO
Imports GarneTo.ErrorReporting

Public Class LogEroareTests

    <Fact>
    Public Sub Add_AdaugaInregistrareaLaSfarsitulFisierului()
        Dim fisier As String = Path.Combine(Path.GetTempPath(), "log_" & Guid.NewGuid().ToString("N") & ".log")
        File.WriteAllText(fisier, "inceput" & vbCrLf)
        Try
            ' Cale and Versiune are shared settings and are set before any Add; both entries carry
            ' the version given here.
            LogEroare.Cale = fisier
            LogEroare.Versiune = "4.85"
            LogEroare.Add("prima operatie", "prima eroare", False, False)
            LogEroare.Add("a doua operatie", "a doua eroare", False, False)

            Dim linii As String() = File.ReadAllLines(fisier)
            Dim inregistrare As String() = {"4.85", "prima operatie", "-------------------------------------------------------", "prima eroare", "##########################################################"}
            Assert.Equal(New String() {"inceput"}.Concat(inregistrare).Concat({"4.85", "a doua operatie", "-------------------------------------------------------", "a doua eroare", "##########################################################"}).ToArray(), linii)
        Finally
            File.Delete(fisier)
        End Try
    End Sub

End Class
