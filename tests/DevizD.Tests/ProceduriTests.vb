Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' The stored procedures that the upgrade writes from clsProceduriStocateStringuri, on a database at
''' 493, called by the program's own callers: the codes a caller reserves through clsGetCod are the
''' new rows' keys.
''' </summary>
Public Class ProceduriTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>
    ''' Saving an estimate's own resources into the catalogue (as frmDeviz does for a composed norm):
    ''' utilEdDev.SalvareResursa through addManopera, addTransport and addListaResurse.
    ''' </summary>
    <Fact>
    Public Sub SalvareResursa_ManoperaTransportLista_SubCodurileRezervateDeProgram()
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, codSursa, Simbol, denumire, UM, pret, Moneda, tip, codGrup1, codGrup2) VALUES (990001, 9001, 0, 'M01', 'Zidar', 'ora', 25, 'lei', 2, 3, 4)")
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, codSursa, Simbol, denumire, UM, pret, Moneda, tip) VALUES (990001, 9002, 0, 'T01', 'Transport beton', 't', 12, 'lei', 4)")
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, codSursa, Simbol, denumire, UM, pret, Moneda, tip) VALUES (990001, 9003, 0, 'L01', 'Cofraje', 'mp', 0, 'lei', 5)")
        Dim codManopera, codTransport, codLista As Long
        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            codManopera = utilEdDev.SalvareResursa(cnn, enum_TipResursaSelectat.Manopera, 0, 990001, 9001, utilEdDev.tipSalvare.salvare)
            codTransport = utilEdDev.SalvareResursa(cnn, enum_TipResursaSelectat.Transport, 0, 990001, 9002, utilEdDev.tipSalvare.salvare)
            codLista = utilEdDev.SalvareResursa(cnn, enum_TipResursaSelectat.ListaResurse, 0, 990001, 9003, utilEdDev.tipSalvare.salvare)
        End Using

        ' Each new row stands under the code the caller reserved, in its range, and the estimate's
        ' resource points at it.
        For Each cod As Long In {codManopera, codTransport, codLista}
            Assert.InRange(cod, 50000001L, 99999999L)
        Next
        Assert.Equal(codManopera, CLng(_db.Valoare("SELECT codSursa FROM Resursa WHERE codDeviz = 990001 AND codResursa = 9001")))
        Assert.Equal("Zidar", CStr(_db.Valoare("SELECT Denumire FROM Manopera WHERE codManopera = " & codManopera)))
        Assert.Equal(25.0, CDbl(_db.Valoare("SELECT Pret FROM PretManopera WHERE IndexPretReferinta = 0 AND codManopera = " & codManopera)))
        Assert.Equal(4, CInt(_db.Valoare("SELECT codCOR2 FROM Link_Manopera_COR WHERE codManopera = " & codManopera)))

        Assert.Equal(codTransport, CLng(_db.Valoare("SELECT codSursa FROM Resursa WHERE codDeviz = 990001 AND codResursa = 9002")))
        Assert.Equal(12.0, CDbl(_db.Valoare("SELECT Pret FROM PretTransport WHERE IndexPretReferinta = 0 AND codTransport = " & codTransport)))
        ' No group given: the caller links the transport to its group itself.
        Assert.Equal(0, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_Transport_GrupTransport WHERE codTransport = " & codTransport)))

        ' A new list is empty (Tip 0) and its external code is its own code.
        Assert.Equal("Lista: Cofraje", CStr(_db.Valoare("SELECT Denumire FROM ListaResurse WHERE codListaResurse = " & codLista)))
        Assert.Equal(codLista.ToString, CStr(_db.Valoare("SELECT codEx FROM ListaResurse WHERE codListaResurse = " & codLista)))
        Assert.Equal(0, CInt(_db.Valoare("SELECT Tip FROM ListaResurse WHERE codListaResurse = " & codLista)))
    End Sub

    <Fact>
    Public Sub SalvareResursa_DouaManopere_PretulFiecareiaLaDataData()
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, codSursa, Simbol, denumire, UM, pret, Moneda, tip, codGrup1, codGrup2) VALUES (990002, 9001, 0, 'M01', 'Zidar', 'ora', 25, 'lei', 2, 3, 4)")
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, codSursa, Simbol, denumire, UM, pret, Moneda, tip, codGrup1, codGrup2) VALUES (990002, 9002, 0, 'M02', 'Fierar', 'ora', 30, 'lei', 2, 3, 4)")
        Dim coduri As New List(Of Long)
        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            For Each codResursa As Integer In {9001, 9002}
                coduri.Add(utilEdDev.SalvareResursa(cnn, enum_TipResursaSelectat.Manopera, 0, 990002, codResursa, utilEdDev.tipSalvare.salvare))
            Next
        End Using
        ' Both are saved on the same day: the first one's price does not move the second's date.
        Dim sql As String = "SELECT Data FROM PretManopera WHERE IndexPretReferinta = 0 AND codManopera = "
        Assert.Equal(CDate(_db.Valoare(sql & coduri(0))), CDate(_db.Valoare(sql & coduri(1))))
    End Sub

End Class
