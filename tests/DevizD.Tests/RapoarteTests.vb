Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' A database on the SQL Server stand-in (stubs/SqlServer, started here on a free port, or the one
''' listening on SQLSERVER_STANDIN_PORT) with the program's schema (010's Template\ISDP_Full.sql)
''' and one estimate: investment 10, object 11, estimate structure 12 (deviz 100) with two articles
''' of one resource each. The program reaches it through its own settings in the registry; the
''' values that stood there before are put back at the end.
''' </summary>
Public Class RapoarteFixture
    Inherits BazaDateStandIn

    Public Sub New()
        MyBase.New("Rap")
        Try
            pregateste()
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    Private Sub pregateste()
        CreeazaSchema()
        Executa("INSERT INTO Versiune (Versiune) VALUES ('485')")
        ' Columns the upgrade steps add to the template's tables.
        Executa("ALTER TABLE Structura ADD CalculRotunjit bit, P91 bit, TVA float, WBS nvarchar(max), Beneficiar nvarchar(max), Faza nvarchar(max), nrPlansa nvarchar(max), nrProiect nvarchar(max), titluPlansa nvarchar(max), titluProiect nvarchar(max), TIP_WBS nvarchar(max), WBS_Obiect nvarchar(max), WBS_Deviz nvarchar(max), codCategorieLucrari bigint, CategorieLucrari nvarchar(max), codCPV bigint, CPV nvarchar(max)")
        Executa("ALTER TABLE GrupResursa ADD GreutateMateriale_Explicitat float, GreutateMateriale_Reteta float, GreutateSantier float, GreutateSantier_Explicitat float, GreutateSantier_Reteta float, IndexSantier float, NumarPuncte float, ObservatiiInterne nvarchar(max), OreManopera_Explicitat float, OreManopera_Reteta float, OreUtilaj_Explicitat float, OreUtilaj_Reteta float, PretUnitarManopera_Explicitat float, PretUnitarManopera_Reteta float, PretUnitarMateriale_Explicitat float, PretUnitarMateriale_Reteta float, PretUnitarTransport_Explicitat float, PretUnitarTransport_Reteta float, PretUnitarTransportFraht float, PretUnitarTransportFraht_Explicitat float, PretUnitarTransportFraht_Reteta float, PretUnitarTransportResursa float, PretUnitarTransportResursa_Explicitat float, PretUnitarTransportResursa_Reteta float, PretUnitarTransportSantier float, PretUnitarTransportSantier_Explicitat float, PretUnitarTransportSantier_Reteta float, PretUnitarTransportSantierGrupResursa float, PretUnitarUtilaj_Explicitat float, PretUnitarUtilaj_Reteta float, sirCalcul nvarchar(max), ValoarePunct float")
        Executa("ALTER TABLE GrupResursaParinti ADD Expandat bit, InaltimeLinie float, InaltimeLinieSirCalcul float, Pondere float")
        Executa("ALTER TABLE Link_Deviz_GrupResursa ADD Expandat bit, InaltimeLinie float, InaltimeLinieSirCalcul float, PastreazaPozitia bit, Pondere float, Poz_SF nvarchar(max)")
        Executa("ALTER TABLE Link_GrupResursa_Resursa ADD InaltimeLinie float, Pondere float")
        Executa("ALTER TABLE Recapitulatie ADD TotalIndiciGreutateMaterial_4 float, TotalIndiciGreutateMaterial_5 float, TotalIndiciManopera_4 float, TotalIndiciManopera_5 float, TotalIndiciMaterial_4 float, TotalIndiciMaterial_5 float, TotalIndiciOreManopera_4 float, TotalIndiciOreManopera_5 float, TotalIndiciTransport_4 float, TotalIndiciTransport_5 float, TotalIndiciUtilaj_4 float, TotalIndiciUtilaj_5 float")
        Executa("ALTER TABLE Resursa ADD ObservatiiInterne nvarchar(max), ResursaTransportataSantier bit")
        Executa("ALTER TABLE OptiuniRap ADD Vizibil bit, TipOptiune varchar(255)")
        Executa("ALTER TABLE Fisier ADD DescriereAlternativa nvarchar(max)")
        Executa("ALTER TABLE Structura ADD codStructuraBP int, coduriUseriCuDreptConcatenati int, CalculRotunjitExtrase varchar(255), CalculRotunjitNC bit, DataFixa bit, DenumireBP varchar(255), DurataZile float, Executant varchar(255), Flag_NCS varchar(255), Flag_Realizat varchar(255), Flag_Renuntat varchar(255), GreutateMaterialBeneficiar float, GreutateSantier float, NrNecurat int, NumarDevize int, NumarMuncitoriUtilizator int, OreManoperaUtilizator float, Pondere float, ProcentRealizat float, Proiectant varchar(255), Realizat float, RealizatAnterior float, Renuntat float, RenuntatAnterior float, Rest float, SporPretSantier float, Subcontractant varchar(255), TipMaterialBeneficiar bigint, TotalAdaugat float, TotalOfertat float, ValoareDevize float, ValoareEchipamente float, ValoareMaterialBeneficiar float, ValoareRecapitulatieManopera float, ValoareRecapitulatieMaterial float, ValoareRecapitulatieTransport float, ValoareRecapitulatieTransportFraht float, ValoareRecapitulatieTransportSantier float, ValoareRecapitulatieTransportTRA float, ValoareRecapitulatieUtilaj float, WBS_Propriu varchar(255), WBS_Tree varchar(255)")
        Executa("ALTER TABLE Deviz ADD codStructuraBP int, DenumireBP varchar(255), Pondere float, SporPretSantier float, TipMaterialBeneficiar bigint, ValoareMaterialBeneficiar float, WBS_Propriu varchar(255), WBS_Tree varchar(255)")
        Executa("ALTER TABLE Link_Decont_Deviz ADD Flag_NCS varchar(255), Flag_Realizat varchar(255), Flag_Renuntat varchar(255), GreutateMaterialBeneficiar float, GreutateSantier float, Realizat float, RealizatAnterior float, Renuntat float, RenuntatAnterior float, Rest float, TotalAdaugat float, TotalOfertat float, ValoareMaterialBeneficiar float")
        Executa("ALTER TABLE GrupResursa ADD DataFixa bit, DurataZile float, NumarMuncitoriUtilizator int, OreManoperaUtilizator float, ProcentRealizat float")
        Executa("ALTER TABLE GrupResursaDecont ADD RealizatAnteriorPretTotalMateriale float, RealizatPretTotalMateriale float, RenuntatAnteriorPretTotalMateriale float, RenuntatPretTotalMateriale float, TotalOfertatPretTotalMateriale float")
        Executa("ALTER TABLE Link_GrupResursa_Resursa ADD CantitateCuSpor float, CantitateFaraSpor float")
        Executa("ALTER TABLE Resursa ADD codGrupaMateriale bigint, CantitateCuSpor float, CantitateFaraSpor float, DenumireGrupaArticulat varchar(255), DenumireGrupaMateriale varchar(255), DenumireTransport varchar(255), DenumireTransportArticulat varchar(255), SimbolGrupaMateriale varchar(255)")
        Executa("CREATE TABLE DependenteSablonOptiuniRaportare (codFisier bigint NOT NULL, codOptiune bigint NOT NULL, codFisierParinte bigint NOT NULL, codOptiuneParinte bigint NOT NULL, TipDependenta int NULL DEFAULT 1, PRIMARY KEY (codFisier, codOptiune, codFisierParinte, codOptiuneParinte))")
        Executa("DROP TABLE Link_OptiuniRaportare_Structura")
        Executa("CREATE TABLE Link_OptiuniRaportare_Structura (codFisier bigint NULL, codOptiune bigint NULL, codStructura bigint NULL, Valoare varchar(max) NULL, Pozitie bigint NULL)")
        adaugaOptiuniRaportare()

        ' Investment, object, and the estimate under it (lei, euro at 5).
        Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, CursEuro, Data, Moneda) VALUES (10, 0, 100, 1, 'Scoala', 'INV', 5, '2024-03-01', 'lei')")
        Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, CursEuro, Data, Moneda) VALUES (11, 10, 101, 1, 'Corp A', 'OB1', 5, '2024-03-01', 'lei')")
        Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, CursEuro, Data, Moneda) VALUES (12, 11, 1001, 1, 'Fundatii', 'D1', 5, '2024-03-01', 'lei')")
        Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (100, 12, 'Fundatii', 5, 'lei', '2024-03-01')")
        ' Two articles: 10 m3 of concrete and 4 t of reinforcement, each made of one material.
        Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, DenumireAlternativa, UM, Tip, PretUnitarMateriale, PretUnitarManopera, PretUnitarUtilaj, PretUnitarTransport, ProcentMaterialMarunt) VALUES (100, 501, 1, 1, 'CA01A1', 'Beton turnat', 'Beton turnat', 'mc', 'A', 300, 0, 0, 0, 0)")
        Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, DenumireAlternativa, UM, Tip, PretUnitarMateriale, PretUnitarManopera, PretUnitarUtilaj, PretUnitarTransport, ProcentMaterialMarunt) VALUES (100, 502, 2, 1, 'CZ01A1', 'Armatura', 'Armatura', 't', 'A', 4000, 0, 0, 0, 0)")
        Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (100, 501, 1, 1, 10)")
        Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (100, 502, 2, 2, 4)")
        Executa("INSERT INTO Resursa (codDeviz, codResursa, Simbol, denumire, DenumireAlternativa, UM, pret, Moneda, tip, Greutate) VALUES (100, 9001, '2600001', 'Beton C16/20', 'Beton C16/20', 'mc', 300, 'lei', 1, 2400)")
        Executa("INSERT INTO Resursa (codDeviz, codResursa, Simbol, denumire, DenumireAlternativa, UM, pret, Moneda, tip, Greutate) VALUES (100, 9002, '3800002', 'Otel beton', 'Otel beton', 't', 4000, 'lei', 1, 1000)")
        Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, PozitieInDeviz, codResursa, PozitieInArticol, Cantitate, Sursa, R) VALUES (100, 501, 1, 9001, 1, 1, 'M', 'M')")
        Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, PozitieInDeviz, codResursa, PozitieInArticol, Cantitate, Sursa, R) VALUES (100, 502, 2, 9002, 1, 1, 'M', 'M')")

        ' The program's settings, as the start command writes them.
        IndreaptaProgramulSpreBaza()
    End Sub

    ''' <summary>
    ''' The report options as an installation holds them: one option (OptiuniRap) a column of the
    ''' options row, set on the investment for form F3 (file 5): portrait, lei, two decimals, colours
    ''' 0, every flag off.
    ''' </summary>
    Private Sub adaugaOptiuniRaportare()
        Dim valori As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"Orientare_Tip", "Portret"}, {"Moneda_Tip", "lei"}, {"Font_Tip", "Arial"}, {"Font_Size", "8"},
            {"Recapitulatie_Tip", "Distinct"}, {"Valori_afisate_Tip", "unitare"}, {"Sortare_resurse_Camp", "Denumire"},
            {"Sortare_resurse_Orientare", "Crescator"}}
        Dim cod As Integer = 0
        For Each col As DataColumn In New DSRapoarte().OptiuniRaportare.Columns
            Dim tip As Integer
            Dim valoare As String
            Select Case Type.GetTypeCode(col.DataType)
                Case TypeCode.Boolean
                    tip = 3 : valoare = "False"
                Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                    tip = 0 : valoare = If(col.ColumnName.StartsWith("Numar_zecimale"), "2", "0")
                Case TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                    tip = 1 : valoare = "0"
                Case TypeCode.String
                    tip = 2 : valoare = If(col.ColumnName.StartsWith("Culoare"), "0", "")
                Case Else
                    Continue For
            End Select
            If valori.ContainsKey(col.ColumnName) Then valoare = valori(col.ColumnName)
            cod += 1
            Executa("INSERT INTO OptiuniRap (codOptiune, CorespondentLinie, Denumire, Optiune, Pozitie, tip) VALUES (" & cod & ", '" & col.ColumnName & "', '" & col.ColumnName & "', 'Afisare', " & cod & ", '" & tip & "')")
            Executa("INSERT INTO SablonOptiuniRaportare (codFisier, codOptiune) VALUES (5, " & cod & ")")
            Executa("INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare, Pozitie) VALUES (5, " & cod & ", 10, '" & valoare & "', " & cod & ")")
        Next
        Executa("INSERT INTO Fisier (codFisier, Denumire, Extensie, DescriereAlternativa) VALUES (5, 'C5', '.rpt', 'Lista cuprinzand cantitatile de lucrari')")
        Executa("INSERT INTO CursEuro (CursEuro, Data) VALUES (5, '2024-01-01')")
    End Sub

End Class

''' <summary>
''' The estimate reports as the report folder and the estimate window ask utilsRapoarte.getRaport
''' for them: the report class for the code, bound to the DSRapoarte it filled from the database.
''' </summary>
Public Class RapoarteTests
    Implements IClassFixture(Of RapoarteFixture)

    Private ReadOnly _db As RapoarteFixture

    Public Sub New(ByVal db As RapoarteFixture)
        _db = db
    End Sub

    <Fact>
    Public Sub F3_DinDeviz_ArticoleleCuValorileLor_SiExportulLeScrie()
        ' Code 33 is form F3 (getC5 with tipRaportC5.F3) of estimate structure 12.
        Dim rezultat As utilsRapoarte.RezultatRaport = utilsRapoarte.getRaport(1, 33, 12, 12, True, False, False, "F3.rpt", 1, False, False)

        Assert.IsType(Of crr5)(rezultat.Raport)
        Dim articole As New List(Of DSRapoarte.tmpCorpDevizRow)
        For Each r As DSRapoarte.tmpCorpDevizRow In rezultat.DataSource.tmpCorpDeviz.Select("Sursa='A'", "PozitieInDeviz")
            articole.Add(r)
        Next
        Assert.Equal(2, articole.Count)
        Assert.Equal("CA01A1", articole(0).Simbol)
        Assert.Equal(10D, CDec(articole(0)("Cantitate")))
        Assert.Equal(4D, CDec(articole(1)("Cantitate")))
        Dim total As Decimal = 0
        For Each r As DSRapoarte.tmpCorpDevizRow In articole
            total += CDec(r("Cantitate")) * CDec(r("Pret1"))
        Next
        Assert.Equal(10D * 300D + 4D * 4000D, total)

        Dim fisier As String = Path.Combine(Path.GetTempPath(), "F3_" & Guid.NewGuid.ToString("N") & ".pdf")
        Try
            rezultat.Raport.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, fisier)
            Dim text As String = File.ReadAllText(fisier)
            Assert.Contains("[tmpCorpDeviz]", text)
            Assert.Contains("CA01A1", text)
            Assert.Contains("CZ01A1", text)
        Finally
            File.Delete(fisier)
        End Try
    End Sub

    ''' <summary>
    ''' The settlement structures under the investment (UtilInv.getCoduriStructuriSituatiiPlata) asked for
    ''' without a command of the caller's: read on the program's own connection.
    ''' </summary>
    <Fact>
    Public Sub CoduriStructuriSituatiiPlata_FaraComanda_CitesteDinBaza()
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, CursEuro, Data, Moneda) VALUES (13, 10, 1011, 2, 'Decont', 'DC1', 5, '2024-03-01', 'lei')")
        Try
            Assert.Equal("13", UtilInv.getCoduriStructuriSituatiiPlata("10", Nothing))
        Finally
            _db.Executa("DELETE FROM Structura WHERE codStructura=13")
        End Try
    End Sub

End Class

''' <summary>
''' The estimate's reports on the database the program's upgrade builds: a collection of the offers
''' window, in which the tree makes a project, its object, the object's estimate and a report
''' dossier under the project; the dossier opens as the tree's openFolder opens it.
''' </summary>
Public Class RapoarteDevizTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture
    Private Shared _structuri As Long()

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>Project, estimate structure and the dossier's form, made once through the tree (its context menu).</summary>
    Private Function structuri(ByVal mesaje As List(Of String)) As Long()
        If _structuri IsNot Nothing Then Return _structuri
        _structuri = New Long() {}
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9110, 0, 1, 1, 'Colectie proiecte', 'C1', 1, 5, '2024-03-01', 'lei')")
        ' Logged in with the account the upgrade creates, as CaleaInvestitiiTests does; the settings go back at once.
        FereastraPrincipalaTests.cuUtilizatorAutentificat(Sub()
                                                          End Sub)
        Dim frm As frmInvestitii_2011 = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                frm = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
                frm.Show()
                Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
                Dim comanda = Function(nod As Long, item As String, nivel As Integer) As Long
                                  Dim limita As Date = Now.AddSeconds(30)
                                  Do While arbore.getNod(nod) Is Nothing AndAlso Now < limita
                                      Application.DoEvents()
                                      Threading.Thread.Sleep(20)
                                  Loop
                                  arbore.SelectedNode = arbore.getNod(nod)
                                  Application.DoEvents()
                                  CType(membru(frm, item), ToolStripMenuItem).PerformClick()
                                  Application.DoEvents()
                                  Return CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & nod & " AND Nivel=" & nivel))
                              End Function
                Dim proiect As Long = comanda(9110, "tsmiAdaugareNou_Proiect_1", 100)
                Dim obiect As Long = comanda(proiect, "tsmiAdaugareNou_Obiecte_1", 101)
                Dim deviz As Long = comanda(obiect, "tsmiAdaugareNou_Devize_1", 1001)
                Dim dosar As Long = comanda(proiect, "tsmiAdaugareNou_DosarRaportare_1", 1606)
                _structuri = New Long() {proiect, deviz, dosar}
                CType(frm.GetType.GetMethod("openFolder", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frm, New Object() {arbore.getNod(dosar)}), Form).Hide()
            End Sub))
        frm.Close()
        Return _structuri
    End Function

    Private Shared Function dosarDeschis() As frmDosarRaportare1
        Return CType(GetType(frmDosarRaportare1).GetField("_mInstances", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing), List(Of frmDosarRaportare1)).Last
    End Function

    <Fact>
    Public Sub DosarRaportare_DeschisDinArbore_ListeazaRapoarteleDevizului()
        Dim mesaje As New List(Of String)
        Dim deviz As Long = structuri(mesaje)(1)
        ' Each possible report of a structure is a node under it (file * 10^17 + structure).
        Dim rapoarte As New List(Of String)
        Dim dosar As frmDosarRaportare1 = dosarDeschis()
        Try
            For Each r As DataRow In CType(membru(dosar, "_dtRapoartePosibile"), DataTable).Select("codParinte=" & deviz)
                Assert.Equal(deviz, CLng(r("codNod")) Mod 100000000000000000L)
                rapoarte.Add(CStr(r("Denumire")).Split(" "c)(0))
            Next
        Finally
            ' Closed, so that no later modal window disables it (its save button then shows a message no one closes).
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() dosar.Close()))
        End Try
        Assert.True(rapoarte.Contains("C5") AndAlso rapoarte.Contains("F3"), String.Join(" | ", mesaje) & " / " & String.Join(", ", rapoarte))
    End Sub

    ''' <summary>
    ''' C5 of the sample estimate that the upgrade imports (PreviewOferte.isam, the estimate the reporting
    ''' options' preview reports on), whose recapitulation has two indices: the report shows them.
    ''' </summary>
    <Fact>
    Public Sub C5_DevizCuRecapitulatie_ArataIndicii()
        Dim deviz As Long = CLng(_db.Valoare("SELECT MIN(d.codStructura) FROM Structura d JOIN Structura o ON d.codParinte = o.codStructura JOIN Structura p ON o.codParinte = p.codStructura WHERE p.codParinte = -777 AND p.Denumire = 'Casa exemplu'"))
        ' Its two indices: 10% of the 200 lei of labour, then 5% of the 220 that gives.
        Assert.Equal("Cheltuieli indirecte=10%:20 Profit=5%:11", indiciC5(deviz))
    End Sub

    ''' <summary>C5 of an estimate's structure: its recapitulation's indices, as name=value:its value on labour (or the column given).</summary>
    Friend Shared Function indiciC5(ByVal deviz As Long, Optional ByVal coloana As String = "ValoareRecapManopera") As String
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, 5, deviz, deviz, True, False, False, "C5.rpt", 1, False, False))
        Assert.True(rezultat IsNot Nothing AndAlso rezultat.Raport IsNot Nothing, String.Join(" | ", mesaje))
        Return String.Join(" ", rezultat.DataSource.tmpJoinLinkRecapitulatiiIndici.Select("", "Nivel").Select(Function(r) r("Denumire").ToString & "=" & CDec(r("Valoare")) & r("TipValoare").ToString & ":" & CDec(r(coloana))))
    End Function

    <Fact>
    Public Sub C5SiF3_DinArbore_SeGenereazaSeAfiseazaSiSeExporta()
        Dim mesaje As New List(Of String)
        Dim proiect As Long = structuri(mesaje)(0)
        Dim deviz As Long = structuri(mesaje)(1)
        Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & deviz))
        RapoarteContracteTests.douaArticole(codDeviz)

        ' The estimate's node chosen in the tree; its C5 and F3 opened from the reports grid's menu, shown in the viewer and exported.
        Dim viewer As GarneTo.ReportTools.frmReportViewer = Nothing
        Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
        Try
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    frm.Show()
                    Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
                    For Each nod As Long In {proiect, CLng(_db.Valoare("SELECT codParinte FROM Structura WHERE codStructura=" & deviz)), deviz}
                        RapoarteContracteTests.selecteaza(arbore, nod)
                    Next
                End Sub))
            Dim rapoarte As DataGridView = CType(membru(frm, "dgvInvestitiiRapoarte"), DataGridView)
            For Each raportCerut As KeyValuePair(Of Long, String) In {New KeyValuePair(Of Long, String)(5, "C5"), New KeyValuePair(Of Long, String)(33, "F3")}
                Dim rand As DataGridViewRow = rapoarte.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(CType(r.DataBoundItem, DataRowView).Row, GarneTo.DataSourceComponents.DSDateGrid.RapoarteSourceRow).codFisier = raportCerut.Key)
                rapoarte.CurrentCell = rand.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(frm, "tsmiDeschidereRaport"), ToolStripMenuItem).PerformClick()))
                viewer = GarneTo.ReportTools.frmReportViewer.GetInstance()
                Dim pagina As Object = viewer.TabControlRapoarte.SelectedTab
                Assert.True(pagina IsNot Nothing AndAlso CStr(membru(pagina, "Text")).StartsWith(raportCerut.Value), raportCerut.Value & ": " & String.Join(" | ", mesaje))
                Dim raport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CType(CType(membru(pagina, "ReportView"), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                Assert.IsType(Of crr5)(raport)
                Dim fisier As String = Path.Combine(Path.GetTempPath(), raportCerut.Value & "_" & Guid.NewGuid.ToString("N") & ".pdf")
                Try
                    raport.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, fisier)
                    Dim text As String = File.ReadAllText(fisier)
                    Assert.Contains("CA01A1", text)
                    Assert.Contains("CZ01A1", text)
                Finally
                    File.Delete(fisier)
                End Try
            Next
        Finally
            If viewer IsNot Nothing Then viewer.Close()
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DosarRaportare_ModificatSiInchis_SeSalveazaLaDaSiSeInchide()
        Dim mesaje As New List(Of String)
        Dim proiect As Long = structuri(mesaje)(0)
        ' A dossier of its own under the project, made as "Salvare ca" makes one, opened for editing
        ' as the tree opens it for a user with the editors' right (frmInvestitii_2011.OpenFolder.vb).
        Dim cod As Long
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim tran As SqlTransaction = cn.BeginTransaction
            cod = UtilInv.addDosarRaportareNou(proiect, "Dosar de salvat", cn, tran, enum_NivelStructuri.DosarRaportare, True, 0)
            tran.Commit()
        End Using
        Dim dosar As frmDosarRaportare1 = frmDosarRaportare1.GetInstance(cod, enum_NivelStructuri.DosarRaportare, enum_TipFereastraInvestitii.Oferte, clsDrepturiAplicatie.drepturiAplicatie.Demo, False)
        dosar.Show()
        Application.DoEvents()
        ' A blank page added, then the window closed and its question answered Yes.
        CType(membru(dosar, "tsbAdaugarePaginaAlbaUltimaPoz"), ToolStripButton).PerformClick()
        mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() dosar.Close()))
        Assert.Equal({"Salvati dosarul de raportare"}, mesaje)
        Assert.True(dosar.IsDisposed)
        Assert.Equal(7001, CInt(_db.Valoare("SELECT codFisier FROM Link_DosarRaportare_Structura WHERE codDosarRaportare=" & cod)))
    End Sub

    ''' <summary>A new dossier under the structure, made as "Salvare ca" makes one, opened for editing as the tree opens it (frmInvestitii_2011.OpenFolder.vb) in the window kind given.</summary>
    Friend Shared Function dosarNou(ByVal parinte As Long, ByVal tipFereastra As enum_TipFereastraInvestitii) As frmDosarRaportare1
        Dim cod As Long
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim tran As SqlTransaction = cn.BeginTransaction
            cod = UtilInv.addDosarRaportareNou(parinte, "Dosar " & Guid.NewGuid.ToString("N"), cn, tran, enum_NivelStructuri.DosarRaportare, True, 0)
            tran.Commit()
        End Using
        Dim dosar As frmDosarRaportare1 = frmDosarRaportare1.GetInstance(cod, enum_NivelStructuri.DosarRaportare, tipFereastra, clsDrepturiAplicatie.drepturiAplicatie.Demo, False)
        dosar.Show()
        Application.DoEvents()
        Return dosar
    End Function

    ''' <summary>The reports the dossier's file grid lists (its view's rows), by name.</summary>
    Friend Shared Function fisiereListate(ByVal dosar As frmDosarRaportare1) As List(Of String)
        Return CType(membru(dosar, "dvwFisiere"), DataView).Cast(Of DataRowView).Select(Function(r) CStr(r("Denumire"))).ToList
    End Function

    <Fact>
    Public Sub DosarRaportare_CumulatProiectSiObiect_ListateSiScoaseLaDebifare()
        Dim mesaje As New List(Of String)
        Dim dosar As frmDosarRaportare1 = dosarNou(structuri(mesaje)(0), enum_TipFereastraInvestitii.Oferte)
        Try
            ' The whole tree ticked ("Selecteaza tot"), then "CP", "CO" and back to the estimates' reports.
            CType(membru(dosar, "tsbSelectAllCheck"), ToolStripButton).PerformClick()
            CType(membru(dosar, "btnCP"), ToolStripMenuItem).PerformClick()
            Assert.Contains("C5cp", fisiereListate(dosar))
            CType(membru(dosar, "btnCO"), ToolStripMenuItem).PerformClick()
            Assert.Contains("C5co", fisiereListate(dosar))
            Assert.DoesNotContain("C5cp", fisiereListate(dosar))
            CType(membru(dosar, "btnNo"), ToolStripMenuItem).PerformClick()
            Assert.DoesNotContain("C5co", fisiereListate(dosar))
            Assert.Empty(CType(membru(dosar, "_dtFisiere"), DataTable).Select("Denumire IN ('C5cp', 'C5co')"))
        Finally
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() dosar.Close()))
        End Try
    End Sub

    ''' <summary>A folder with C5, a blank page and F3 of the estimate, exported as PDF ("Exporta rapoarte"): all three written.</summary>
    <Fact>
    Public Sub DosarRaportare_PaginaAlbaIntreDouaRapoarte_ExportulLeScriePeToate()
        Dim mesaje As New List(Of String)
        Dim deviz As Long = structuri(mesaje)(1)
        Dim dosar As frmDosarRaportare1 = dosarNou(structuri(mesaje)(0), enum_TipFereastraInvestitii.Oferte)
        Dim cale As String = Path.Combine(Path.GetTempPath(), "dosar" & Guid.NewGuid.ToString("N").Substring(0, 8))
        Try
            ' The estimate ticked in the folder's tree; C5 ticked in its reports grid, a blank page, then F3.
            Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(dosar, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
            panaLaSfarsit(Function() arbore.getNod(deviz) IsNot Nothing)
            arbore.getNod(deviz).Checked = True
            Dim fisiere As DataGridView = CType(membru(dosar, "dgvFisiere"), DataGridView)
            Dim bifeaza = Sub(raport As String) dosar.GetType.GetMethod("dgvFisiere_CellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dosar, New Object() {fisiere,
                              New DataGridViewCellEventArgs(0, fisiere.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Denumire")) = raport).Index)})
            bifeaza("C5")
            CType(membru(dosar, "tsbAdaugarePaginaAlbaUltimaPoz"), ToolStripButton).PerformClick()
            bifeaza("F3")
            ' "Exporta rapoarte" as PDF into a new folder, the export's worker waited for.
            Dim lucru As System.ComponentModel.BackgroundWorker = CType(membru(dosar, "bgwDosarRaportare"), System.ComponentModel.BackgroundWorker)
            Dim pdf = Sub(f As Form)
                          CType(membru(f, "txtCaleExport"), TextBox).Text = cale
                          CType(membru(f, "chkPortableDocFormat"), CheckBox).Checked = True
                          CType(membru(f, "btnExporta"), Button).PerformClick()
                      End Sub
            mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                Sub()
                    CType(membru(dosar, "btnExport"), ToolStripButton).PerformClick()
                    panaLaSfarsit(Function() Not lucru.IsBusy)
                End Sub, New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmExportRaport), pdf}}))
            Dim scrise As String() = Directory.GetFiles(cale, "*.pdf", SearchOption.AllDirectories).Select(Function(f) Path.GetFileName(f)).ToArray
            Assert.True(scrise.Length = 3 AndAlso scrise.Any(Function(f) f.Contains("F3")), String.Join(", ", scrise) & " / " & String.Join(" | ", mesaje))
        Finally
            FereastraPrincipalaTests.cuDa(Sub() dosar.Close())
            If Directory.Exists(cale) Then Directory.Delete(cale, True)
        End Try
    End Sub

    <Fact>
    Public Sub DosarRaportare_Cuprins_SeDeschideSiIsiPastreazaPaginileLaCalcul()
        Dim mesaje As New List(Of String)
        Dim dosar As frmDosarRaportare1 = dosarNou(structuri(mesaje)(0), enum_TipFereastraInvestitii.Oferte)
        Dim viewer As GarneTo.ReportTools.frmReportViewer = Nothing
        Try
            ' A blank page ("Inserare pagina alba") and "Adaugare cuprins", then the contents' row chosen and "Deschide Raport".
            CType(membru(dosar, "tsbAdaugarePaginaAlbaUltimaPoz"), ToolStripButton).PerformClick()
            CType(membru(dosar, "tsbAdaugareCuprins"), ToolStripButton).PerformClick()
            Dim grid As DataGridView = CType(membru(dosar, "dgvDosarRaportare"), DataGridView)
            Dim rand As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Denumire")) = "Cuprins")
            grid.CurrentCell = rand.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            rand.Selected = True
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(dosar, "tsmiDeschidRaport"), ToolStripMenuItem).PerformClick()))
            viewer = GarneTo.ReportTools.frmReportViewer.GetInstance()
            Dim pagina As Object = viewer.TabControlRapoarte.SelectedTab
            Assert.True(pagina IsNot Nothing AndAlso CStr(membru(pagina, "Text")).StartsWith("Cuprins"), String.Join(" | ", mesaje))
            ' "Calcul pagini", all rows: the contents keeps its pages and stays printed.
            Dim lucru As System.ComponentModel.BackgroundWorker = CType(membru(dosar, "bgwDosarRaportare"), System.ComponentModel.BackgroundWorker)
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    CType(membru(dosar, "btnCalculPagini"), ToolStripButton).PerformClick()
                    panaLaSfarsit(Function() Not lucru.IsBusy)
                    asteapta(500)
                End Sub))
            Dim cuprins As DataRow = CType(membru(dosar, "_dtDosarRaportare"), DataTable).Select("Denumire='Cuprins'").Single
            Assert.True(CInt(cuprins("NrPaginiRaport")) > 0 AndAlso CBool(cuprins("Tipareste")), cuprins("NrPaginiRaport").ToString & " / " & String.Join(" | ", mesaje))
        Finally
            If viewer IsNot Nothing Then viewer.Close()
            FereastraPrincipalaTests.cuDa(Sub() dosar.Close())
        End Try
    End Sub

    <Fact>
    Public Sub DosarRaportare_ListaRapoartelor_ArataDenumireaFiecaruiaInCelule()
        Dim mesaje As New List(Of String)
        Dim dosar As frmDosarRaportare1 = dosarNou(structuri(mesaje)(0), enum_TipFereastraInvestitii.Oferte)
        Try
            ' The whole tree ticked ("Selecteaza tot"): the reports grid's name cells give the reports it lists.
            CType(membru(dosar, "tsbSelectAllCheck"), ToolStripButton).PerformClick()
            Dim celule As List(Of String) = CType(membru(dosar, "dgvFisiere"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("dgcolDenumire").Value)).ToList
            Assert.True(celule.Contains("C5") AndAlso celule.SequenceEqual(fisiereListate(dosar)), String.Join(", ", celule) & " / " & String.Join(", ", fisiereListate(dosar)))
        Finally
            FereastraPrincipalaTests.cuDa(Sub() dosar.Close())
        End Try
    End Sub

    <Fact>
    Public Sub DosarRaportare_SelecteazaToateRapoartele_ListeazaFiecareRaportBifat()
        Dim mesaje As New List(Of String)
        Dim dosar As frmDosarRaportare1 = dosarNou(structuri(mesaje)(0), enum_TipFereastraInvestitii.Oferte)
        Try
            ' The whole tree ticked ("Selecteaza tot"), then "Selecteaza toate rapoartele": a dossier row for each report ticked.
            CType(membru(dosar, "tsbSelectAllCheck"), ToolStripButton).PerformClick()
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(dosar, "tsbtnSelToateRapoartele"), ToolStripButton).PerformClick()))
            Dim bifate As Integer = CType(membru(dosar, "_dtRapoartePosibile"), DataTable).Select("Selected = True").Length
            Assert.True(bifate > 1 AndAlso bifate = CType(membru(dosar, "_dtDosarRaportare"), DataTable).Rows.Count, bifate & " / " & String.Join(" | ", mesaje))
        Finally
            FereastraPrincipalaTests.cuDa(Sub() dosar.Close())
        End Try
    End Sub

    <Fact>
    Public Sub DosarRaportare_SaltInPaginaDinMeniu_SeInsereazaInainteaRanduluiAles()
        Dim mesaje As New List(Of String)
        Dim dosar As frmDosarRaportare1 = dosarNou(structuri(mesaje)(0), enum_TipFereastraInvestitii.Oferte)
        Try
            ' Two blank pages, the second row chosen, then the grid's "Salt in pagina", 1 page typed and its dialog's OK.
            CType(membru(dosar, "tsbAdaugarePaginaAlbaUltimaPoz"), ToolStripButton).PerformClick()
            CType(membru(dosar, "tsbAdaugarePaginaAlbaUltimaPoz"), ToolStripButton).PerformClick()
            Dim grid As DataGridView = CType(membru(dosar, "dgvDosarRaportare"), DataGridView)
            grid.CurrentCell = grid.Rows(1).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(dosar, "mnuAdaugaSaltPagina"), ToolStripMenuItem).PerformClick(),
                New Dictionary(Of Type, Action(Of Form)) From {{GetType(msgSaltPagina),
                    Sub(f)
                        CType(f, msgSaltPagina).numarPagini = 1
                        CType(membru(f, "btnOK"), Button).PerformClick()
                    End Sub}}))
            Dim randuri As DataRow() = CType(membru(dosar, "_dtDosarRaportare"), DataTable).Select("", "Pozitia")
            Assert.True(randuri.Select(Function(r) CStr(r("Denumire"))).SequenceEqual({"Pagina alba", "Salt in pagina", "Pagina alba"}), String.Join(", ", randuri.Select(Function(r) r("Pozitia").ToString & " " & CStr(r("Denumire")))) & " / " & String.Join(" | ", mesaje))
        Finally
            FereastraPrincipalaTests.cuDa(Sub() dosar.Close())
        End Try
    End Sub

    ''' <summary>A new folder with no report, in the 2012 folder window of the investments and in the offers' folder window: "Tipareste" (the printer dialog's OK) and "Exporta rapoarte" (as PDF) ask nothing and fail not.</summary>
    <Fact>
    Public Sub DosarRaportare2012_FaraRapoarte_TiparireaSiExportulNuCad()
        Dim cod As Long
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim tran As SqlTransaction = cn.BeginTransaction
            cod = UtilInv.addDosarRaportareNou(structuri(New List(Of String))(0), "Dosar gol", cn, tran, enum_NivelStructuri.DosarRaportare, True, 0)
            tran.Commit()
        End Using
        ' The window as its GetInstance builds it (nothing in the program opens it yet, and its tree finds no investment of the offers).
        Dim dosar As frmDosarRaportare_2012 = frmDosarRaportare_2012.GetInstance(cod, enum_NivelStructuri.DosarRaportare, enum_TipFereastraInvestitii.Investitii, clsDrepturiAplicatie.drepturiAplicatie.Demo, False)
        Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic), Sub(f) f.AcceptButton.PerformClick()},
            {GetType(frmExportRaport), Sub(f)
                                           CType(membru(f, "txtCaleExport"), TextBox).Text = Path.GetTempPath()
                                           CType(membru(f, "chkPortableDocFormat"), CheckBox).Checked = True
                                           CType(membru(f, "btnExporta"), Button).PerformClick()
                                       End Sub}}
        Try
            For Each buton As String In {"btnTipareste", "btnExport"}
                Assert.Empty(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(dosar, buton), ToolStripButton).PerformClick(), raspunsuri))
            Next
        Finally
            FereastraPrincipalaTests.cuDa(Sub() dosar.Close())
        End Try
        ' A folder, new and empty, in the window the offers' tree opens.
        Dim dosar1 As frmDosarRaportare1 = dosarNou(structuri(New List(Of String))(0), enum_TipFereastraInvestitii.Oferte)
        Try
            For Each buton As String In {"btnTipareste", "btnExport"}
                Assert.Empty(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(dosar1, buton), ToolStripButton).PerformClick(), raspunsuri))
            Next
        Finally
            FereastraPrincipalaTests.cuDa(Sub() dosar1.Close())
        End Try
    End Sub

End Class

''' <summary>
''' The reports' options as OptiuniRaportare.xml gives them, on the database the program's upgrade builds: the
''' header elements and file 11's options of C11, a Yes/No option, the rounded calculation's options (file 5).
''' </summary>
Public Class RapoarteOptiuniTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>A project of the offers window with an object (codes cod, cod+1), as the tree makes them.</summary>
    Private Sub proiectCuObiect(ByVal cod As Long)
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & cod & ", 0, 100, 1, 'Bloc C1', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & cod + 1 & ", " & cod & ", 101, 1, 'Obiect', 'OB1', 1, 5, '2024-03-01', 'lei')")
    End Sub

    ''' <summary>C11 of an object's equipment list with two pieces: both, under its header (file 11's options).</summary>
    <Fact>
    Public Sub C11_ListaDeEchipamente_EchipamenteleCuAntetul()
        proiectCuObiect(9130)
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9133, 9131, 1008, 2, 'Echipamente', 'E1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Echipament (codEchipament, codStructura, Pozitie, Simbol, Denumire, Cantitate, UM, Pret, Moneda) VALUES (9131, 9133, 1, 'P1', 'Pompa K', 2, 'buc', 1500, 'lei')")
        _db.Executa("INSERT INTO Echipament (codEchipament, codStructura, Pozitie, Simbol, Denumire, Cantitate, UM, Pret, Moneda) VALUES (9132, 9133, 2, 'C1', 'Centrala K', 1, 'buc', 9000, 'lei')")
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, 11, 9133, 9133, True, False, False, "C11.rpt", 1, False, False))
        Dim fisier As String = Path.Combine(Path.GetTempPath(), "C11_" & Guid.NewGuid.ToString("N") & ".pdf")
        Try
            rezultat.Raport.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, fisier)
            Dim text As String = File.ReadAllText(fisier)
            For Each cerut As String In {"Pompa K", "Centrala K", "OBIECTIV:", "Bloc C1", "OBIECTUL:"}
                Assert.True(text.Contains(cerut), cerut & ": " & String.Join(" | ", mesaje))
            Next
        Finally
            File.Delete(fisier)
        End Try
    End Sub

    ''' <summary>A Yes/No option set on the sample estimate, as the options window saves it, reads True in its C5.</summary>
    <Fact>
    Public Sub C5_OptiuneDaNuSetata_CititaAdevarat()
        Dim deviz As Long = CLng(_db.Valoare("SELECT MIN(d.codStructura) FROM Structura d JOIN Structura o ON d.codParinte = o.codStructura JOIN Structura p ON o.codParinte = p.codStructura WHERE p.codParinte = -777 AND p.Denumire = 'Casa exemplu'"))
        _db.Executa("INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare, Pozitie) VALUES (5, 92, " & deviz & ", 'True', 110)")
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, 5, deviz, deviz, True, False, False, "C5.rpt", 1, False, False))
        Assert.True(CType(rezultat.DataSource.OptiuniRaportare.Rows(0), DSRapoarte.OptiuniRaportareRow).Stampila_Semnaturi_Ultima_Pagina_Afisare, String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' "Optiuni raportare" on a project, its header page ("Setare elemente antet") opened from its summary row: the
    ''' files' common texts; a text changed there, its grid left and applied, is stored for every file, the others kept.
    ''' </summary>
    <Fact>
    Public Sub ElementeAntet_DinRandulCumulat_TexteleComuneSiCelSchimbatPentruToateFisierele()
        proiectCuObiect(9150)
        Using optiuni As frmOptiuniRaportareNew = frmOptiuniRaportareNew.getInstance(9150, enum_TipFereastraInvestitii.Oferte)
            Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() optiuni.Show())
            Dim dgv As DataGridView = CType(membru(optiuni, "dgvPrototip"), DataGridView)
            Dim rand As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(CType(r.DataBoundItem, DataRowView)("TipOptiune")) = 11 AndAlso CLng(CType(r.DataBoundItem, DataRowView)("codFisier")) = -1)
            optiuni.GetType.GetMethod("dgvPrototip_CellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
                .Invoke(optiuni, New Object() {dgv, New DataGridViewCellEventArgs(dgv.Columns("colButon").Index, rand.Index)})
            Dim antet As DataGridView = CType(membru(optiuni, "dgvOptiuniAntet"), DataGridView)
            Dim element = Function(cod As Long) antet.Rows.Cast(Of DataGridViewRow).Single(Function(r) Optim.getLongValue(CType(r.DataBoundItem, DataRowView)("codOptiuneDenumireElement")) = cod).Cells("dgcolDenumireElement")
            Assert.True("OBIECTUL:" = CStr(element(165).Value), CStr(element(165).Value) & " / " & String.Join(" | ", mesaje))
            ' "OBIECTUL:" typed over in the page's grid, the grid left, then "Aplica".
            antet.CurrentCell = element(165)
            antet.BeginEdit(True)
            antet.EditingControl.Text = "OBIECTUL X:"
            antet.EndEdit()
            optiuni.GetType.GetMethod("dgvOptiuniAntet_Leave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(optiuni, New Object() {antet, EventArgs.Empty})
            optiuni.saveOptiuni()
        End Using
        Dim texte = Function(cod As Long) CStr(_db.Valoare("SELECT MIN(Valoare) + '|' + MAX(Valoare) + '|' + CAST(COUNT(*) AS varchar(10)) FROM Link_OptiuniRaportare_Structura WHERE codStructura=9150 AND codOptiune=" & cod))
        Assert.Matches("^OBIECTUL X:\|OBIECTUL X:\|([2-9]|\d\d)$", texte(165))
        Assert.Matches("^OBIECTIV:\|OBIECTIV:\|", texte(164))
    End Sub

    ''' <summary>
    ''' "Recalculeaza valoarea devizelor" on a project with "Calcul rotunjit" (frmInvestitii_2011.RecalculareValoare.vb): the
    ''' estimate's value from the quantity and price rounded at C5's decimals (3.333 x 0.5), not 1.6665.
    ''' </summary>
    <Fact>
    Public Sub RecalculareRotunjita_ValoareaDevizuluiRotunjita()
        proiectCuObiect(9140)
        _db.Executa("UPDATE Structura SET CalculRotunjit = 1 WHERE codStructura = 9140")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9142, 9141, 1001, 1, 'Deviz', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (91420, 9142, 'Deviz', 5, 'lei', '2024-03-01')")
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand("", cn, cn.BeginTransaction)
            Dim articol As Long = clsAddInDeviz.adaugareGrupResursaNou(cmd, 0, 91420, 1, "A", "Sapatura", "TSA01", "mc", 3.333D, True)
            Dim resursa As Long = clsAddInDeviz.AdaugareResursaNoua(cmd, 0, 91420, enum_TipResursaSelectat.Material, "Nisip", "MTB01", "mc", 1000, 0.5D, "lei", False)
            utilEdDev.AtasareResursaLaGrupResursa(cmd, 0, 91420, articol, 1, resursa, 1, 1, "R", "")
            utilCalculDecontDeviz.CalculareDevize("91420", cmd, False)
            cmd.Transaction.Commit()
        End Using
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() Call New utilCalculDecontDevizRotunjit().CalculareDeconturiDevizeRotunjit(9140, "91420", "", New SqlConnection(utilDB.dataBaseConnectionString), Nothing))
        Dim valoare As Object = _db.Valoare("SELECT Valoare FROM Deviz WHERE codDeviz = 91420")
        Assert.True(CDec(valoare) = 1.67D, valoare.ToString & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' CSP of a project in lei whose payment statement holds an initial settlement of an estimate without a euro
    ''' rate (0, as the settlement): the report builds and lists the settlement's value, 1000, unchanged.
    ''' </summary>
    <Fact>
    Public Sub CSP_DecontInitialAlUnuiDevizFaraCurs_ValoareaNeschimbata()
        proiectCuObiect(9400)
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9402, 9401, 1001, 1, 'Deviz', 'D1', 1, 0, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda, Valoare) VALUES (9403, 9402, 1002, 1, 'Decont', 'DC1', 1, 0, '2024-03-10', 'lei', 1000)")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9404, 9400, 1011, 2, 'Situatia 1', 'SP1', 1, 5, '2024-03-10', 'lei')")
        _db.Executa("INSERT INTO Decont (codDecont, codStructura, CursEuro, Data, Denumire, TipDecont) VALUES (94030, 9403, 0, '2024-03-10', 'Decont', 0)")
        _db.Executa("INSERT INTO Link_SituatiiPlata_Decont (codStructuraSituatiePlata, codStructuraDecont) VALUES (9404, 9403)")
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        ' The interval dialog answered with the year of the statement.
        Dim interval As Action(Of Form) = Sub(f)
                                                CType(f.Controls.Find("dtpInceput", True)(0), DateTimePicker).Value = #1/1/2024#
                                                CType(f.Controls.Find("dtpSfarsit", True)(0), DateTimePicker).Value = #12/31/2024#
                                                CType(f.Controls.Find("btnOk", True)(0), Button).PerformClick()
                                            End Sub
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.cuDialoguri(Sub() rezultat = utilsRapoarte.getRaport(1, 15, 9400, 9400, True, False, False, "CSP.rpt", 1, False, False),
                                                                             New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmInterval), interval}})
        Assert.True(rezultat IsNot Nothing AndAlso rezultat.Raport IsNot Nothing, String.Join(" | ", mesaje))
        Assert.Equal("Situatia 1 / Deviz: 1000", String.Join(" | ", rezultat.DataSource.Tabel_CSP.Select().Select(Function(r) r("DenumireSituatiePlata").ToString & " / " & r("DenumireDeviz").ToString & ": " & CDec(r("ValoareTotala")).ToString("0.##"))))
    End Sub

    ''' <summary>
    ''' C5 with "Calcul rotunjit" of an estimate of 10 labour hours at 20 lei, whose recapitulation has 2 lei per
    ''' labour hour at level 1, then 5% on labour: the 5% is taken of 200 + the 20 of the hours, not of 200 alone.
    ''' </summary>
    <Fact>
    Public Sub C5Rotunjit_IndiceOreManoperaIntraInBazaNiveluluiUrmator()
        proiectCuObiect(9390)
        _db.Executa("UPDATE Structura SET CalculRotunjit = 1 WHERE codStructura = 9390")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9392, 9391, 1001, 1, 'Deviz', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (93920, 9392, 'Deviz', 5, 'lei', '2024-03-01')")
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand("", cn, cn.BeginTransaction)
            Dim articol As Long = clsAddInDeviz.adaugareGrupResursaNou(cmd, 0, 93920, 1, "A", "Zidarie", "TZ01", "mc", 1D, True)
            Dim resursa As Long = clsAddInDeviz.AdaugareResursaNoua(cmd, 0, 93920, enum_TipResursaSelectat.Manopera, "Zidar", "MZ01", "ora", 0, 20D, "lei", False)
            utilEdDev.AtasareResursaLaGrupResursa(cmd, 0, 93920, articol, 1, resursa, 1, 10, "R", "")
            utilCalculDecontDeviz.CalculareDevize("93920", cmd, False)
            cmd.Transaction.Commit()
        End Using
        _db.Executa("INSERT INTO Recapitulatie (codDeviz, codRecapitulatie, Denumire) VALUES (93920, 1, 'Recapitulatie')")
        _db.Executa("INSERT INTO Indici (codDeviz, codIndice, codRecapitulatie, AplicatMaterial, AplicatGreutateMaterial, AplicatManopera, AplicatOreManopera, AplicatUtilaj, AplicatTransport, Denumire, Nivel, Pozitie, TipValoare, Valoare) VALUES (93920, 1, 1, 0, 0, 0, 1, 0, 0, 'Ore', 1, 1, 'lei/ora', 2)")
        _db.Executa("INSERT INTO Indici (codDeviz, codIndice, codRecapitulatie, AplicatMaterial, AplicatGreutateMaterial, AplicatManopera, AplicatOreManopera, AplicatUtilaj, AplicatTransport, Denumire, Nivel, Pozitie, TipValoare, Valoare) VALUES (93920, 2, 1, 0, 0, 1, 0, 0, 0, 'Profit', 2, 2, '%', 5)")
        Assert.Equal("Ore=2lei/ora:0 Profit=5%:11", RapoarteDevizTests.indiciC5(9392))
    End Sub

    ''' <summary>A project's equipment list (codes cod to cod+3), one piece per entry: name, quantity, sheet name, footnote (SQL).</summary>
    Private Sub listaEchipamente(ByVal cod As Long, ByVal piese As String()())
        proiectCuObiect(cod)
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & cod + 3 & ", " & cod + 1 & ", 1008, 2, 'Echipamente', 'E1', 1, 5, '2024-03-01', 'lei')")
        For i As Integer = 0 To piese.Length - 1
            _db.Executa("INSERT INTO Echipament (codEchipament, codStructura, Pozitie, Simbol, Denumire, Cantitate, UM, Pret, Moneda, DenumireFisa, NotaSubsol) VALUES (" & cod * 10 + i & ", " & cod + 3 & ", " & i + 1 & ", 'P" & i & "', '" & piese(i)(0) & "', " & piese(i)(1) & ", 'buc', 100, 'lei', '" & piese(i)(2) & "', " & piese(i)(3) & ")")
        Next
    End Sub

    ''' <summary>C10 of two pumps with one sheet name and no specification texts: one sheet, for both.</summary>
    <Fact>
    Public Sub C10_AceeasiFisaFaraSpecificatii_OSinguraFisa()
        listaEchipamente(9160, {New String() {"Pompa K", "1", "Fisa pompe", "NULL"}, New String() {"Pompa L", "1", "Fisa pompe", "NULL"}})
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, 10, 9163, 9163, True, False, False, "C10.rpt", 1, False, False))
        Assert.True(rezultat IsNot Nothing, String.Join(" | ", mesaje))
        Assert.Equal("Pompa K" & vbCrLf & "Pompa L", String.Join(", ", rezultat.DataSource.FisaTehnica.Select().Select(Function(r) r("DennumireEchipament").ToString)))
    End Sub

    ''' <summary>
    ''' C11's footnotes: one note on two pieces (ending in a new line) has one number; a piece of quantity 0, left
    ''' out of the list, takes none.
    ''' </summary>
    <Fact>
    Public Sub C11_NoteDeSubsol_AceeasiNotaUnNumar_PiesaFaraCantitateFaraNumar()
        listaEchipamente(9170, {New String() {"Pompa K", "2", "", "'Montaj inclus' + CHAR(13) + CHAR(10)"}, New String() {"Vana Z", "0", "", "'Fara montaj'"},
                                New String() {"Pompa L", "1", "", "'Montaj inclus' + CHAR(13) + CHAR(10)"}, New String() {"Centrala K", "1", "", "'Garantie 5 ani'"}})
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, 11, 9173, 9173, True, False, False, "C11.rpt", 1, False, False))
        Assert.True(rezultat IsNot Nothing, String.Join(" | ", mesaje))
        Assert.Equal("Pompa K:1 Pompa L:1 Centrala K:2", String.Join(" ", rezultat.DataSource.Tabel_C11.Select("", "Pozitie").Select(Function(r) r("Denumire").ToString & ":" & r("NumarNotaDeSubsol").ToString)))
    End Sub

    ''' <summary>
    ''' C5 of the sample estimate with the line colours installed (silver, which means the report's own): its
    ''' lines and boxes, and those of its subreports, keep their colours.
    ''' </summary>
    <Fact>
    Public Sub C5_CuloareaLiniilorInstalata_LiniilePastreazaCuloareaRaportului()
        Dim deviz As Long = CLng(_db.Valoare("SELECT MIN(d.codStructura) FROM Structura d JOIN Structura o ON d.codParinte = o.codStructura JOIN Structura p ON o.codParinte = p.codStructura WHERE p.codParinte = -777 AND p.Denumire = 'Casa exemplu'"))
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, 5, deviz, deviz, True, False, False, "C5.rpt", 1, False, False))
        Dim sectiuni As New List(Of CrystalDecisions.CrystalReports.Engine.Section)(rezultat.Raport.ReportDefinition.Sections.Cast(Of CrystalDecisions.CrystalReports.Engine.Section))
        For Each subraport As CrystalDecisions.CrystalReports.Engine.ReportDocument In rezultat.Raport.Subreports
            sectiuni.AddRange(subraport.ReportDefinition.Sections.Cast(Of CrystalDecisions.CrystalReports.Engine.Section))
        Next
        Dim culori As List(Of Integer) = sectiuni.SelectMany(Function(s) s.ReportObjects.Cast(Of CrystalDecisions.CrystalReports.Engine.ReportObject)) _
            .Select(Function(o) If(TypeOf o Is CrystalDecisions.CrystalReports.Engine.LineObject, CType(o, CrystalDecisions.CrystalReports.Engine.LineObject).LineColor.ToArgb,
                                   If(TypeOf o Is CrystalDecisions.CrystalReports.Engine.BoxObject, CType(o, CrystalDecisions.CrystalReports.Engine.BoxObject).LineColor.ToArgb, 0))).Where(Function(c) c <> 0).ToList
        Assert.True(culori.Count > 0 AndAlso culori.All(Function(c) c = Drawing.Color.Black.ToArgb), String.Join(", ", culori) & " / " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' C5 of a new estimate of a new project (codes cod to cod+2) with a 300 x 300 pixel logo, its path set as the
    ''' options window saves it in the option given (codOptiuneCale) and the option that shows it (codOptiuneAfisare).
    ''' </summary>
    Private Function c5CuSiglaPatrata(ByVal cod As Long, ByVal codOptiuneAfisare As Integer, ByVal codOptiuneCale As Integer, ByRef octetiFisier As Long) As utilsRapoarte.RezultatRaport
        proiectCuObiect(cod)
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & cod + 2 & ", " & cod + 1 & ", 1001, 1, 'Deviz', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (" & cod * 10 + 2 & ", " & cod + 2 & ", 'Deviz', 5, 'lei', '2024-03-01')")
        RapoarteContracteTests.douaArticole(cod * 10 + 2)
        Dim fisier As String = Path.Combine(Path.GetTempPath(), "sigla" & Guid.NewGuid.ToString("N") & ".png")
        Try
            Using sigla As New Drawing.Bitmap(300, 300)
                sigla.Save(fisier, Drawing.Imaging.ImageFormat.Png)
            End Using
            octetiFisier = New FileInfo(fisier).Length
            ' A network path (\\...) is what the program takes for an image; MONO_IOMAP leads it to the file.
            _db.Executa("INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare, Pozitie) VALUES (5, " & codOptiuneAfisare & ", " & cod + 2 & ", 'True', 110)")
            _db.Executa("INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare, Pozitie) VALUES (5, " & codOptiuneCale & ", " & cod + 2 & ", '\" & fisier.Replace("/", "\") & "', 110)")
            Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
            Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, 5, cod + 2, cod + 2, True, False, False, "C5.rpt", 1, False, False))
            Assert.True(rezultat IsNot Nothing AndAlso rezultat.Raport IsNot Nothing, String.Join(" | ", mesaje))
            Return rezultat
        Finally
            File.Delete(fisier)
        End Try
    End Function

    ''' <summary>A square logo wider than 250 pixels as the header's first identifier (options 93, 2): shown, with a size, and its bytes those of the file.</summary>
    <Fact>
    Public Sub C5_SiglaPatrataInAntet_AreDimensiuneSiOctetiiFisierului()
        Dim octeti As Long
        Dim rezultat As utilsRapoarte.RezultatRaport = c5CuSiglaPatrata(9210, 93, 2, octeti)
        Dim sigla As CrystalDecisions.CrystalReports.Engine.ReportObject = rezultat.Raport.Subreports("_IdentificatorPortret.rpt").ReportDefinition.Sections("sectiuneaID").ReportObjects("SiglaID1")
        Assert.True(sigla.Width > 0 AndAlso sigla.Height > 0, sigla.Width & " x " & sigla.Height)
        Assert.Equal(octeti, CType(rezultat.DataSource.OptiuniRaportare.Rows(0), DSRapoarte.OptiuniRaportareRow).SiglaID1.LongLength)
    End Sub

    ''' <summary>The same logo as the footer's first identifier (options 116, 113): shown, with a size, and its bytes those of the file.</summary>
    <Fact>
    Public Sub C5_SiglaPatrataInSubsol_AreDimensiuneSiOctetiiFisierului()
        Dim octeti As Long
        Dim rezultat As utilsRapoarte.RezultatRaport = c5CuSiglaPatrata(9215, 116, 113, octeti)
        Dim sigla As CrystalDecisions.CrystalReports.Engine.ReportObject = rezultat.Raport.Subreports("_IdentificatorPortretSubsol.rpt").ReportDefinition.Sections("sectiuneaID").ReportObjects("SiglaID1")
        Assert.True(sigla.Width > 0 AndAlso sigla.Height > 0, sigla.Width & " x " & sigla.Height)
        Assert.Equal(octeti, CType(rezultat.DataSource.OptiuniRaportare.Rows(0), DSRapoarte.OptiuniRaportareRow).SiglaSubsolID1.LongLength)
    End Sub

    ''' <summary>
    ''' C7, C8 and C9 of an estimate in lei reported in euro (each file's currency option): the labour, machine and
    ''' transport prices, 50 lei at the rate 5, come as 10 and are labelled euro.
    ''' </summary>
    <Fact>
    Public Sub C7C8C9_RaportInEuro_PreturileEtichetateEuro()
        proiectCuObiect(9180)
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9182, 9181, 1001, 1, 'Deviz', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (91820, 9182, 'Deviz', 5, 'lei', '2024-03-01')")
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand("", cn, cn.BeginTransaction)
            Dim articol As Long = clsAddInDeviz.adaugareGrupResursaNou(cmd, 0, 91820, 1, "A", "Zidarie", "CG01", "mc", 2D, True)
            For Each tip As enum_TipResursaSelectat In {enum_TipResursaSelectat.Manopera, enum_TipResursaSelectat.Utilaj, enum_TipResursaSelectat.Transport}
                Dim resursa As Long = clsAddInDeviz.AdaugareResursaNoua(cmd, 0, 91820, tip, "Resursa " & tip.ToString, "R" & CLng(tip), "ora", 1000, 50D, "lei", False)
                utilEdDev.AtasareResursaLaGrupResursa(cmd, 0, 91820, articol, 1, resursa, CLng(tip), 1, "R", "")
            Next
            utilCalculDecontDeviz.CalculareDevize("91820", cmd, False)
            cmd.Transaction.Commit()
        End Using
        Dim preturi As New List(Of String)
        For Each fisier As Integer In {7, 8, 9}
            _db.Executa("INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare, Pozitie) VALUES (" & fisier & ", 14, 9182, 'euro', 14)")
            Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
            Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, fisier, 9182, 9182, True, False, False, "C" & fisier & ".rpt", 1, False, False))
            Assert.True(rezultat IsNot Nothing, String.Join(" | ", mesaje))
            preturi.AddRange(rezultat.DataSource.Tables("Tabel_C" & fisier).Select().Select(Function(r) "C" & fisier & ":" & CDec(r("PretMonedaRaport")).ToString("0.##") & " " & r("MonedaRaport").ToString))
        Next
        Assert.Equal("C7:10 euro C8:10 euro C9:10 euro", String.Join(" ", preturi))
    End Sub

    ''' <summary>
    ''' The contents of a dossier (8001), built as the dossier's "Deschide Raport" builds it, with a report of a
    ''' structure whose name is blank: listed by the report's name.
    ''' </summary>
    <Fact>
    Public Sub Cuprins_RaportAlUneiStructuriFaraDenumire_ListatDupaDenumireaRaportului()
        proiectCuObiect(9220)
        Dim dosar As New dsDosarRaportare.dtDosarRaportareDataTable
        dosar.AdddtDosarRaportareRow(9220, 8001, "Cuprins", "Bloc C1", True, True, 1, "1", "1", 2, 0, "", "", 0, "", "1")
        dosar.AdddtDosarRaportareRow(9221, 5, "C5 - Lista cuprinzand cantitatile de lucrari", " ", True, True, 2, "2", "1", 3, 0, "C5", "", 1, "", "2")
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = New utilsRapoarte(1, 9220, 9220, 50, False, "", -1, False, False).getCuprins(dosar, "Bloc C1"))
        Dim fisier As String = Path.Combine(Path.GetTempPath(), "Cuprins_" & Guid.NewGuid.ToString("N") & ".pdf")
        Try
            rezultat.Raport.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, fisier)
            Assert.Contains("Lista cuprinzand cantitatile de lucrari - ", File.ReadAllText(fisier))
        Finally
            File.Delete(fisier)
        End Try
    End Sub

End Class

''' <summary>
''' The general estimate's reports (DO, F2) of a project whose general estimate (HG 28.2008) has only chapter
''' 4.5 (equipment, the reports' main chapter III) filled: no main chapter I or II.
''' </summary>
Public Class RapoarteDevizGeneralTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
        If CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codStructura = 9200")) > 0 Then Exit Sub
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9200, 0, 100, 1, 'Sala sport', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9202, 9200, 1010, 2, 'Deviz general HG 28.2008', 'DG', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO DevizGeneralStructura (codDevizGeneral, codStructura, Denumire, StrPozitie, codParinte, Nivel, PozitieInParinte) VALUES " & _
                    "(92001, 9202, 'Investitia de baza', '4', 0, 1, 1), (92002, 9202, 'Dotari', '4.5', 92001, 2, 1)")
        For Each capitol As Long In {92001, 92002}
            Dim valori As String() = If(capitol = 92001, {"", "", "", "", ""}, {"1000", "200", "190", "1190", "238"})
            _db.Executa("INSERT INTO CampuriDGStructura (codDevizGeneral, codStructura, denumire, Simbol, Continut, Tip, IndexCamp) VALUES " & _
                        "(" & capitol & ", 9202, 'Valoare', 'Valoare', '" & valori(0) & "', '1', 1), (" & capitol & ", 9202, 'ValEuro', 'ValEuro', '" & valori(1) & "', '1', 2), " & _
                        "(" & capitol & ", 9202, 'ValTVA', 'ValTVA', '" & valori(2) & "', '1', 3), (" & capitol & ", 9202, 'ValInclusivTVA lei', 'ValInclusivTVA lei', '" & valori(3) & "', '1', 4), " & _
                        "(" & capitol & ", 9202, 'ValInclusivTVA euro', 'ValInclusivTVA euro', '" & valori(4) & "', '1', 5), (" & capitol & ", 9202, 'CM', 'CM', 'Nu', '2', 6), " & _
                        "(" & capitol & ", 9202, 'din care CM', 'din care CM', '', '1', 7), (" & capitol & ", 9202, 'Sumar', 'Sumar', 'Nu', '2', 8)")
        Next
    End Sub

    ''' <summary>The report's rows of the given table, as Tip:Denumire.</summary>
    Private Shared Function randuri(ByVal codFisier As Long, ByVal simbol As String, ByVal tabel As String) As String
        Dim rezultat As utilsRapoarte.RezultatRaport = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() rezultat = utilsRapoarte.getRaport(1, codFisier, 9200, 9200, True, False, False, simbol, 1, False, False))
        Assert.True(rezultat IsNot Nothing AndAlso rezultat.Raport IsNot Nothing, String.Join(" | ", mesaje))
        Return String.Join(" | ", rezultat.DataSource.Tables(tabel).Rows.Cast(Of DataRow).Select(Function(r) r("Tip").ToString & ":" & r("Denumire").ToString.Trim))
    End Function

    ''' <summary>DO starts with chapter III's heading: no empty "TOTAL I" before it.</summary>
    <Fact>
    Public Sub DO_FaraCapitolulI_IncepeCuCapitolulSau()
        Assert.StartsWith("capitol:III. Procurare | detalii capitol:Dotari | total:TOTAL III.: | ", randuri(12, "DO.rpt", "Tabel_DO2008"))
    End Sub

    ''' <summary>F2 likewise: no empty "TOTAL I" and its VAT row before chapter III.</summary>
    <Fact>
    Public Sub F2_FaraCapitolulI_IncepeCuCapitolulSau()
        ' F2 without its objects' details (F1), as the options window sets it.
        _db.Executa("INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare, Pozitie) VALUES (32, 221, 9200, 'False', 221)")
        Assert.StartsWith("capitol:III. Procurare | detalii capitol:Dotari | total:TOTAL III | totalTVApartial:", randuri(32, "F2.rpt", "Tabel_F2"))
    End Sub

End Class
