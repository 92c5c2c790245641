' Each test either drives one of the program's forms or calls its utility routines directly, then
' checks the rows left behind by querying through the shared database fixture. To drive a form, a
' test shows it, lets its messages run, and reaches private members by name through reflection.
' The estimate tests seed their own rows through devizCuUnArticol, each under a different estimate
' code, so that their rows do not collide in the one database the class shares. The calculation
' and duplication calls run on their own connection inside a transaction. That transaction is
' committed before the Using block ends, since disposing a connection with a pending transaction
' rolls the work back and the later queries would find nothing.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DevizGeneral
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' Jobs that rest on what the template (ISDP_Full.sql) and the install files the upgrade reads
''' give a new database at 493: their tables, columns and starting rows.
''' </summary>
Public Class SablonTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    ''' <summary>
    ''' xUnit builds this fixture once for the class through IClassFixture and hands it to every
    ''' test's constructor, so all tests here work against the same database.
    ''' </summary>
    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>
    ''' Looks up an instance method with no parameters, public or not, and invokes it, returning its
    ''' result or Nothing for a Sub; a misspelt name makes GetMethod return Nothing, and the Invoke
    ''' then throws and fails the test.
    ''' </summary>
    Private Shared Function apeleaza(ByVal obj As Object, ByVal metoda As String) As Object
        Return obj.GetType.GetMethod(metoda, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, Type.EmptyTypes, Nothing).Invoke(obj, Nothing)
    End Function

    <Fact>
    Public Sub FereastraOptiunilorDeRaportare_ListeazaOptiunileRapoartelor()
        ' The contracts' root collection; its report files come from FisierVizivbilitate.
        Using frm As frmOptiuniRaportareNew = frmOptiuniRaportareNew.getInstance(enum_tipuriColectii.contracte, enum_TipFereastraInvestitii.Contracte)
            ' Showing the form and pumping messages lets its Load handler fill the grid before the
            ' grid is read.
            frm.Show()
            Application.DoEvents()
            Dim grila As DataGridView = CType(membru(frm, "dgvPrototip"), DataGridView)
            Assert.True(grila.Rows.Count > 0, "the window lists no option")
        End Using
    End Sub

    <Fact>
    Public Sub PaginaUnitatilorDeMasura_AreRadacinaSiAdaugaOUnitate()
        Using frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, False)
            frm.Show()
            Application.DoEvents()
            Dim arbore As TreeView = CType(membru(frm, "trvUM"), TreeView)
            ' The root built from CategoriiUM and the category under it.
            Assert.Equal(1, arbore.Nodes.Count)
            ' Selecting the root's first child also requires that a category exists, because
            ' indexing an empty node collection throws.
            arbore.SelectedNode = arbore.Nodes(0).Nodes(0)
            ' The form's own check decides whether adding a unit is allowed for the selected node;
            ' here it must be allowed for a category node.
            Assert.True(CBool(apeleaza(frm, "mnuAdaugareUmEnabled")))
        End Using
        ' Called on the class after the form is disposed; the returned code must be positive and
        ' must lead back to the symbol just given.
        Dim codUM As Long = frmComponenteAnexe.addUM("ml", "metru liniar", 1)
        Assert.True(codUM > 0)
        Assert.Equal("ml", CStr(_db.Valoare("SELECT Simbol FROM UM WHERE codUM = " & codUM)))
    End Sub

    <Fact>
    Public Sub IndiciiCAEN_UnSetNouPeLunaSeSalveazaCuPrefixulLunii()
        ' Only the month matters to the checks below; the first day is the date passed to the
        ' prefix function as well.
        Dim luna As New DateTime(2023, 3, 1)
        Using frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.ICAEN, False)
            frm.Show()
            Application.DoEvents()
            ' The order matters: the picker's date must be set before the new set is created, so
            ' the set belongs to that month, and only saveICAEN writes it to the database.
            CType(membru(frm, "PanDateTimePicker1"), PanDateTimePicker).Value = luna
            apeleaza(frm, "adaugareSetNouIndici")
            apeleaza(frm, "saveICAEN")
        End Using
        Dim nrCAEN As Integer = CInt(_db.Valoare("SELECT COUNT(*) FROM CAEN"))
        Assert.True(nrCAEN > 0)
        ' A complete set has one index row for every CAEN row, so the two counts must match.
        Assert.Equal(nrCAEN, CInt(_db.Valoare("SELECT COUNT(*) FROM IndiceCAEN WHERE YEAR(Data) = 2023 AND MONTH(Data) = 3")))
        ' The saved prefix must equal what the database's own function derives for the first of
        ' that month.
        Assert.Equal(CLng(_db.Valoare("SELECT dbo.getPrefixDataIndiceCAEN('2023-03-01')")), CLng(_db.Valoare("SELECT MAX(PrefixData) FROM IndiceCAEN WHERE YEAR(Data) = 2023 AND MONTH(Data) = 3")))
    End Sub

    ''' <summary>An estimate of one article: 10 m3 of concrete made of one material at 300.</summary>
    Private Sub devizCuUnArticol(ByVal codDeviz As Long)
        ' The structure codes come from the estimate code: 880100 gives root 8801000 (level 100),
        ' 8801001 (level 101) and 8801002 (level 1001), which the estimate hangs under.
        Dim s As Long = codDeviz * 10
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, CursEuro, Data, Moneda) VALUES (" & s & ", 0, 100, 1, 'Scoala', 5, '2024-03-01', 'lei'), " & _
                    "(" & s + 1 & ", " & s & ", 101, 1, 'Corp A', 5, '2024-03-01', 'lei'), (" & s + 2 & ", " & s + 1 & ", 1001, 1, 'Fundatii', 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (" & codDeviz & ", " & s + 2 & ", 'Fundatii', 5, 'lei', '2024-03-01')")
        ' Article 501 sits at position 1; its link row below gives it a quantity of 10 in the
        ' estimate.
        _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, UM, Tip, ProcentMaterialMarunt) VALUES (" & codDeviz & ", 501, 1, 1, 'CA01A1', 'Beton turnat', 'mc', 'A', 0)")
        _db.Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (" & codDeviz & ", 501, 1, 1, 10)")
        ' Material 9001 is priced at 300, and its link row uses it at 1 per unit of the article.
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, Simbol, denumire, UM, pret, Moneda, tip, Greutate) VALUES (" & codDeviz & ", 9001, '2600001', 'Beton C16/20', 'mc', 300, 'lei', 1, 2400)")
        _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, PozitieInDeviz, codResursa, PozitieInArticol, Cantitate, Sursa, R) VALUES (" & codDeviz & ", 501, 1, 9001, 1, 1, 'M', 'M')")
    End Sub

    <Fact>
    Public Sub Devizul_CalcululCuCareSeDeschide_TreceDeTabeleleSale()
        devizCuUnArticol(880100)
        ' As frmDeviz.fillCorpDeviz computes the estimate when it opens.
        Using cnn As New Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim cmd As New Data.SqlClient.SqlCommand("", cnn)
            ' The transaction is set on the command that CalculareDevize receives, so the
            ' calculation's statements run inside it until the commit.
            cmd.Transaction = cnn.BeginTransaction
            utilCalculDecontDeviz.CalculareDevize("880100", cmd, False)
            cmd.Transaction.Commit()
        End Using
        ' The unit material price is 1 × 300 = 300, and the estimate's direct material cost is 10
        ' × 300 = 3000.
        Assert.Equal(300.0, CDbl(_db.Valoare("SELECT PretUnitarMateriale FROM GrupResursa WHERE codDeviz = 880100 AND codGrupResursa = 501")))
        Assert.Equal(3000.0, CDbl(_db.Valoare("SELECT CheltDirMaterial FROM Deviz WHERE codDeviz = 880100")))
    End Sub

    ''' <summary>
    ''' The article holds 3 of a sub-group with 2 machine hours: computed twice (as each opening
    ''' does), its recipe machine hours are those 6, cleared and summed anew on each pass.
    ''' </summary>
    <Fact>
    Public Sub Devizul_CalculatDeDouaOri_ArticolulAreOreleUtilajDinSubgrup()
        devizCuUnArticol(880600)
        ' Sub-group 502 is hung under article 501 with a quantity of 3, and holds 2 hours of
        ' machine 9002 (tip 3), so the expected recipe hours are 3 × 2 = 6.
        _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, UM, Tip, ProcentMaterialMarunt) VALUES (880600, 502, 1, 2, 'TSD01', 'Compactare', 'mc', 'A', 0)")
        _db.Executa("INSERT INTO GrupResursaParinti (codDeviz, codGrupResursa, PozitieInDeviz, codParinte, PozitieInParinte, Cantitate) VALUES (880600, 502, 1, 501, 2, 3)")
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, Simbol, denumire, UM, pret, Moneda, tip) VALUES (880600, 9002, '9100001', 'Compactor', 'ora', 50, 'lei', 3)")
        _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, PozitieInDeviz, codResursa, PozitieInArticol, Cantitate, SporUtilaj, Sursa, R) VALUES (880600, 502, 1, 9002, 1, 2, 0, 'U', 'U')")
        ' Two passes are run because a total that kept adding without being cleared would read 12
        ' after the second pass instead of 6.
        For i As Integer = 1 To 2
            Using cnn As New Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                cnn.Open()
                Dim cmd As New Data.SqlClient.SqlCommand("", cnn)
                cmd.Transaction = cnn.BeginTransaction
                utilCalculDecontDeviz.CalculareDevize("880600", cmd, False)
                cmd.Transaction.Commit()
            End Using
        Next
        Assert.Equal("6", _db.Valoare("SELECT OreUtilaj_Reteta FROM GrupResursa WHERE codDeviz = 880600 AND codGrupResursa = 501").ToString)
    End Sub

    <Fact>
    Public Sub ListaDeResurseADevizului_SeIncarcaInTabelulDeLucru()
        devizCuUnArticol(880200)
        ' As frmLista.fillResursaTmp fills the list window's working table.
        Dim tabel As String = FrmSelectDB.denumTabelResursaTMP
        utilListePreturi.fillResursaTmp(tabel, enum_TipEditor.Deviz, "880200", "")
        Assert.Equal("Beton C16/20", CStr(_db.Valoare("SELECT Denumire FROM [" & tabel & "] WHERE codResursa = 9001")))
        ' The seeded estimate holds one resource, so the table must hold exactly one row.
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM [" & tabel & "]")))
    End Sub

    <Fact>
    Public Sub ListaDeResurseADecontului_SeIncarcaCuPretulOfertatSiDecontat()
        ' A settlement of an estimate's one article: the material offered at 300 and settled at 310.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire) VALUES (8805000, 4, 100, 1, 'Contract'), " & _
                    "(8805001, 8805000, 101, 1, 'Obiect'), (8805002, 8805001, 1001, 1, 'Deviz'), (8805003, 8805002, 1002, 1, 'Decont 1')")
        ' Settlement 88050 is linked to estimate 880500, under which its article and material are
        ' seeded.
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire) VALUES (880500, 8805002, 'Deviz')")
        _db.Executa("INSERT INTO Decont (codDecont, codStructura, Denumire) VALUES (88050, 8805003, 'Decont 1')")
        _db.Executa("INSERT INTO Link_Decont_Deviz (codDecont, codDeviz) VALUES (88050, 880500)")
        _db.Executa("INSERT INTO GrupResursaDecont (codDecont, codDeviz, codGrupResursa, PozitieInDeviz, Nivel, simbol, denumire, UM, Tip) VALUES (88050, 880500, 501, 1, 1, 'CA01A1', 'Beton', 'mc', 'A')")
        _db.Executa("INSERT INTO Link_Decont_GrupResursaDecont (codDecont, codDeviz, codGrupResursa, PozitieInDeviz, Ofertat, Cantitate) VALUES (88050, 880500, 501, 1, 10, 10)")
        ' Pret and OfertarePret are both 300 and DecontarePret is 310, so the two checks below can
        ' tell the offered price from the settled one.
        _db.Executa("INSERT INTO ResursaDecont (codDecont, codDeviz, codResursa, Simbol, denumire, UM, Pret, OfertarePret, DecontarePret, Moneda, Tip) VALUES (88050, 880500, 9001, '2600001', 'Beton C16/20', 'mc', 300, 300, 310, 'lei', 1)")
        _db.Executa("INSERT INTO Link_GrupResursaDecont_ResursaDecont (codDecont, codDeviz, codGrupResursa, PozitieInDeviz, codResursa, PozitieInArticol, Cantitate, Ofertat) VALUES (88050, 880500, 501, 1, 9001, 1, 1, 1)")
        ' As frmLista.fillResursaTmp fills the settlement's list.
        Dim tabel As String = FrmSelectDB.denumTabelResursaTMP
        utilListePreturi.fillResursaTmp(tabel, enum_TipEditor.Decont, "880500", "88050")
        ' The offered price must land in PretUnitar and the settled price in PretUnitarDecontare.
        Assert.Equal(300.0, CDbl(_db.Valoare("SELECT PretUnitar FROM [" & tabel & "] WHERE codDecont = 88050 AND codResursa = 9001")))
        Assert.Equal(310.0, CDbl(_db.Valoare("SELECT PretUnitarDecontare FROM [" & tabel & "] WHERE codDecont = 88050 AND codResursa = 9001")))
    End Sub

    <Fact>
    Public Sub ResurseleDevizului_CaInTabulComparativului_SeCitesc()
        devizCuUnArticol(880300)
        ' The estimate's body as the comparison's resources tab reads it (clsUtilitareComparativ).
        Dim corp As New DataTable
        ' The SQL comes from the program's own builder; the adapter opens and closes the
        ' connection itself during Fill.
        Using da As New Data.SqlClient.SqlDataAdapter(utilEdDev.getSQLSCorpDeviz("880300", "", "0", ""), utilDB.dataBaseConnectionString)
            da.Fill(corp)
        End Using
        Dim resursa As DataRow() = corp.Select("codResursa = 9001")
        Assert.NotEmpty(resursa)
        ' Trim makes any padding in the stored symbol irrelevant to the comparison.
        Assert.Equal("2600001", CStr(resursa(0)("Simbol")).Trim)
    End Sub

    <Fact>
    Public Sub ProgramulInvestitiei_SeCloneazaCuDevizeleSale()
        devizCuUnArticol(880400)
        ' As frmPM.ClonareInvestitie makes the user's working copy of the investment.
        Dim echivalente As New dsLista_2012.EchivalenteCoduriDataTable
        Dim clona As Long
        Using cnn As New Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim cmm As New Data.SqlClient.SqlCommand("", cnn)
            cmm.Transaction = cnn.BeginTransaction
            ' 8804000 is the root that devizCuUnArticol built for 880400 (880400 × 10); the
            ' returned code is the clone's root, and echivalente collects the old-to-new code
            ' pairs.
            clona = utilListePreturi_2012.DuplicareStructura(cmm, 8804000, echivalente, enum_TipEditor.ProiectPM, True, GarneTo.Utilitare.Structura.enum_TipDuplicare.Proiect_PM, "test")
            cmm.Transaction.Commit()
        End Using
        Assert.NotEqual(8804000L, clona)
        ' The duplication records each source-to-destination code; the cloned estimate is found by
        ' its source code 880400, and its article link must keep the quantity of 10.
        Dim devizClona As Long = CLng(_db.Valoare("SELECT codDestinatie FROM EditariStructuriEchivalenteCoduri WHERE codStructura = 8804000 AND codSursa = 880400 AND Tip = " & CInt(utilListePreturi_2012.tipCodDuplicat.Deviz)))
        Assert.Equal(10.0, CDbl(_db.Valoare("SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codDeviz = " & devizClona)))
    End Sub

    <Fact>
    Public Sub DevizulGeneral_DinSablonulLivrat_SeAtaseazaLaInvestitie()
        ' The lowest-coded level-100 structure is taken as the investment, and the template is
        ' found by its name.
        Dim investitie As Long = CLng(_db.Valoare("SELECT MIN(codStructura) FROM Structura WHERE Nivel = 100"))
        Dim codSablon As Long = CLng(_db.Valoare("SELECT codSablonDevizGeneral FROM SablonDevizGeneral WHERE Denumire = 'Sablon HG 28.2008'"))
        Dim codDG As Long = UtilDG.ataseazaSablonLaInvestitie(investitie, codSablon, "Deviz general")
        Assert.True(codDG > 0)
        ' The hidden chapter and the six chapters, each with its two fields: Valoare and the Sumar that a
        ' chapter's sum reads (frmEditareDevizGeneral.calculSumare) once an estimate hangs under it.
        Assert.Equal(7, CInt(_db.Valoare("SELECT COUNT(*) FROM DevizGeneralStructura WHERE codStructura = " & codDG)))
        ' Of the 7 chapters, 6 sit directly under the root at level 1; the remaining one is the
        ' hidden chapter.
        Assert.Equal(6, CInt(_db.Valoare("SELECT COUNT(*) FROM DevizGeneralStructura WHERE codParinte = 0 AND Nivel = 1 AND codStructura = " & codDG)))
        ' With two fields per chapter, 7 chapters give 14 fields, and 7 of them must be Sumar.
        Assert.Equal(14, CInt(_db.Valoare("SELECT COUNT(*) FROM CampuriDGStructura WHERE codStructura = " & codDG)))
        Assert.Equal(7, CInt(_db.Valoare("SELECT COUNT(*) FROM CampuriDGStructura WHERE Denumire = 'Sumar' AND codStructura = " & codDG)))
    End Sub

End Class
