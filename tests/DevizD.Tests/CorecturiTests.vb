Imports System.Reflection
Imports DevizD
Imports GarneTo.Utilitare

''' <summary>
''' Jobs that read what the upgrade to 493 moved or dropped, on the database the program builds:
''' each reached through the window or class the program opens for it.
''' </summary>
Public Class CorecturiTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    Private Shared Function camp(ByVal obj As Object, ByVal nume As String) As Object
        Return obj.GetType.GetField(nume, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    <Fact>
    Public Sub PreturileUnuiEchipamentAtasat_AuFurnizorulEchipamentului()
        ' 104.0009 moved the supplier from PretEchipament to Echipamente
        _db.Executa("INSERT INTO Parteneri (codPartener, Denumire) VALUES (9201, 'Furnizor Pompe')")
        _db.Executa("INSERT INTO Echipamente (codEchipament, Denumire, UM, codPartener) VALUES (9202, 'Pompa', 'buc', 9201)")
        _db.Executa("INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, Moneda, Pret) VALUES (9203, 9202, '2024-02-01', 'lei', 1500)")

        ' frmAtasareEchipamente's "consult the offers" of an attached row
        Dim tab As DataTable = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmFindAdd(frmFindAdd.enum_SursaFindAdd.consultarePreturiEchipAtasat, 9202, "", "Oferte echipament", "Alegeti un pret")
                    tab = CType(camp(frm, "_tabFind"), DataTable)
                End Using
            End Sub)
        Assert.True(tab IsNot Nothing AndAlso tab.Rows.Count = 1, String.Join(" | ", mesaje))
        Assert.Equal("Furnizor Pompe", tab.Rows(0)("Denumire"))
        Assert.Equal(9203L, CLng(tab.Rows(0)("codPretEchipament")))
    End Sub

End Class
