Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.Utilitare

''' <summary>
''' The equipment list of an object as the investments tree opens it
''' (frmAtasareEchipamente.getInstance for the list's structure): its Load starts the timer that
''' loads the tree and the list.
''' </summary>
Public Class EchipamenteTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    <Fact>
    Public Sub ListaDeEchipamente_SeUmpleLaDeschidere()
        ' An investment of the offers window, its object and the object's equipment list (level
        ' 1008) with two pieces of equipment.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9010, 0, 100, 1, 'Scoala', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9011, 9010, 101, 1, 'Corp A', 'OB1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9013, 9011, 1008, 2, 'Echipamente', 'E1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Echipament (codEchipament, codStructura, Pozitie, Simbol, Denumire, Cantitate, UM, Pret, Moneda) VALUES (1, 9013, 1, 'P1', 'Pompa', 2, 'buc', 1500, 'lei')")
        _db.Executa("INSERT INTO Echipament (codEchipament, codStructura, Pozitie, Simbol, Denumire, Cantitate, UM, Pret, Moneda) VALUES (2, 9013, 2, 'C1', 'Centrala', 1, 'buc', 9000, 'lei')")

        Dim randuri As Integer = -1
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim frm As frmAtasareEchipamente = frmAtasareEchipamente.getInstance(9013, enum_TipFereastraInvestitii.Oferte, True)
                Dim grila As DataGridView = CType(GetType(frmAtasareEchipamente).GetProperty("dgvEchipamenteAtasate", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(frm, Nothing), DataGridView)
                frm.Show()
                Dim limita As Date = Now.AddSeconds(30)
                Do While grila.Rows.Count = 0 AndAlso Now < limita
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
                randuri = grila.Rows.Count
                frm.Close()
            End Sub)
        Assert.True(randuri = 2, String.Join(" | ", mesaje))
    End Sub

End Class
