' Builds a small general-estimate template straight into the fixture's database, attaches it to an
' investment, and computes it with frmEditareDevizGeneral's shared methods in the order the DG
' report uses, checking the computed cells. Other tests clone the template and try to add a field
' whose name another field already has. Every test of the class uses one BazaDateFixture, so the
' template rows persist between tests.
Imports GarneTo.DataSourceComponents
Imports GarneTo.DevizGeneral

''' <summary>
''' A general estimate attached to an investment from a template, then loaded and computed the way
''' the DG report (010 utilsRapoarte.FILL_DG) and the DG editor do it.
''' </summary>
Public Class DGDinSablonTests
    Implements IClassFixture(Of BazaDateFixture)

    ''' <summary>
    ''' The one shared database for all tests of the class.
    ''' </summary>
    Private ReadOnly _bd As BazaDateFixture

    Public Sub New(ByVal bd As BazaDateFixture)
        _bd = bd
        ' xUnit makes a new instance for each test, so sablonTest runs before each one. Its guard
        ' on template 1 stops the rows from being inserted twice.
        sablonTest()
    End Sub

    Private Sub sablonTest()
        ' Template 1: chapter 1 with 1.1 and 1.2, chapter 2 worth 10% of chapter 1, under the
        ' hidden chapter that holds the field definitions. Fields: Valoare (entered), Euro
        ' (computed, [Valoare]/[curs]), CM and Sumar (yes/no: chapter 1 sums its rows) and "din
        ' care CM" (the C+M part); parameter curs = 5.
        If CInt(_bd.Valoare("SELECT COUNT(*) FROM SablonDevizGeneral WHERE codSablonDevizGeneral = 1")) > 0 Then Exit Sub
        ' Template 1, the one every test below uses.
        _bd.Executa("INSERT INTO SablonDevizGeneral (codSablonDevizGeneral, Denumire, codParinte, ReadOnly) VALUES (1, 'Sablon test', 10, 0)")
        ' Node 100 has parent -99. Nodes 101 and 104 sit at the root (0), and 102 and 103 sit
        ' under 101, as 1.1 and 1.2.
        _bd.Executa("INSERT INTO StructuraSablonDevizGeneral (codDevizGeneral, Denumire, codParinte, PozitieInParinte, codSablonDevizGeneral, Nivel, StrPozitie) VALUES " & _
                    "(100, 'Cap invizibil', -99, 1, 1, 1, '1'), (101, 'Capitolul 1', 0, 1, 1, 1, '1'), (102, 'Cap 1.1', 101, 1, 1, 2, '1.1'), " & _
                    "(103, 'Cap 1.2', 101, 2, 1, 2, '1.2'), (104, 'Capitolul 2', 0, 2, 1, 1, '2')")
        ' Field codes run five per node: 100 gets 1–5, 101 gets 6–10, and so on up to 21–25 for
        ' 104.
        Dim cod As Integer = 1
        ' Each pair is {node, Valoare}. A value of 0 means Valoare is left empty, and -1 means it
        ' gets a formula.
        For Each capitol As Long() In New Long()() {New Long() {100, 0}, New Long() {101, 0}, New Long() {102, 1000}, New Long() {103, 500}, New Long() {104, -1}}
            ' For example, 104 gives "[1]*10/100", 102 gives "1000", and 101 gives "".
            Dim valoare As String = If(capitol(1) = -1, "[1]*10/100", If(capitol(1) = 0, "", capitol(1).ToString))
            ' Tip is '1' for Valoare, '0' for Euro and "din care CM", and '2' for the yes/no CM
            ' and Sumar. CM is "Da" only on 102, and Sumar only on 101.
            _bd.Executa("INSERT INTO CampuriDG (codCampDevizGeneral, codDevizGeneral, Denumire, Simbol, Continut, Tip, IndexCamp) VALUES " & _
                        "(" & cod & ", " & capitol(0) & ", 'Valoare', 'Valoare', '" & valoare & "', '1', 1), " & _
                        "(" & cod + 1 & ", " & capitol(0) & ", 'Euro', 'Euro', '[Valoare]/[curs]', '0', 2), " & _
                        "(" & cod + 2 & ", " & capitol(0) & ", 'CM', 'CM', '" & If(capitol(0) = 102, "Da", "Nu") & "', '2', 3), " & _
                        "(" & cod + 3 & ", " & capitol(0) & ", 'Sumar', 'Sumar', '" & If(capitol(0) = 101, "Da", "Nu") & "', '2', 4), " & _
                        "(" & cod + 4 & ", " & capitol(0) & ", 'din care CM', 'din care CM', '', '0', 5)")
            cod += 5
        Next
        ' curs goes in the numeric Valoare column and titlu in ValoareString, so both parameter
        ' kinds are read back.
        _bd.Executa("INSERT INTO ParametriSablonDevizGeneral (codSablonDevizGeneral, Simbol, Denumire, Valoare) VALUES (1, 'curs', 'Curs Euro', 5)")
        _bd.Executa("INSERT INTO ParametriSablonDevizGeneral (codSablonDevizGeneral, Simbol, Denumire, ValoareString) VALUES (1, 'titlu', 'Titlu', 'DEVIZ GENERAL')")
        ' Investment 50, to which the template is attached.
        _bd.Executa("INSERT INTO Structura (codStructura, Nivel, Denumire, codParinte, Pozitie, TipColectie) VALUES (50, 100, 'Investitia test', NULL, 1, 9)")
    End Sub

    <Fact>
    Public Sub DGDinSablonCalculeazaValorile()
        ' Copies template 1 onto investment 50 and returns the new estimate's code.
        Dim codDG As Long = UtilDG.ataseazaSablonLaInvestitie(50, 1, "DG conf. test")
        Assert.True(codDG > 0)
        Assert.Equal("DEVIZ GENERAL", UtilDG.GetValoareParametrii("titlu", codDG).ToString)
        Dim gasit As Boolean
        ' curs is resolved from investment 50 as 5, and gasit reports that it was found.
        Assert.Equal(5D, UtilDG.GetValoare("curs", gasit, 50, Nothing, Nothing, Nothing))
        Assert.True(gasit)

        ' As utilsRapoarte.FILL_DG builds and computes it.
        Dim dtTree As New DSDate.TreeViewSourceDataTable
        Dim dtProp As New DataTable
        Dim dtValori As New DataTable
        Dim tipuri As New Dictionary(Of Integer, enum_TipCampDG)
        ' Follows FILL_DG's order: the tree, the fields, level 0 properties, field values, values
        ' filled from the root, levels 1 and 2, then the formulas over the visible columns.
        frmEditareDevizGeneral.fillTblTree(dtTree, codDG, 50)
        Dim dtCampuri As DataTable = frmEditareDevizGeneral.getDtCampuri(codDG)
        frmEditareDevizGeneral.getDtProprietati(0, dtProp, dtCampuri, dtValori, dtTree, tipuri)
        dtValori = frmEditareDevizGeneral.getDtValoriCampuri(codDG)
        ' The root is the tree row whose codParinte is -1.
        Dim radacina As DSDate.TreeViewSourceRow = CType(dtTree.Select(dtTree.codParinteColumn.ColumnName & " = -1")(0), DSDate.TreeViewSourceRow)
        frmEditareDevizGeneral.fillTblValoriCampuri(radacina, dtProp, dtValori)
        frmEditareDevizGeneral.getDtProprietati(1, dtProp, dtCampuri, dtValori, dtTree, tipuri)
        frmEditareDevizGeneral.getDtProprietati(2, dtProp, dtCampuri, dtValori, dtTree, tipuri)
        frmEditareDevizGeneral.calculFormulaCelule(codDG, dtProp, dtCampuri, radacina, frmEditareDevizGeneral.getLstColVizibile(dtProp))

        ' Gives the first dtProp row of a node. Each column is named after its field plus
        ' "_Calculat".
        Dim rand = Function(codNod As Long) dtProp.Select("codDevizGeneral = " & codNod)(0)
        Assert.Equal(1000D, CDec(rand(102)("Valoare_Calculat")))
        ' 1000 / curs 5 = 200.
        Assert.Equal(200D, CDec(rand(102)("Euro_Calculat")))
        ' Chapter 1 sums its rows; chapter 2 is 10% of chapter 1.
        Assert.Equal(1500D, CDec(rand(101)("Valoare_Calculat")))
        ' [1]*10/100 = 1500 × 10 / 100 = 150, and 150 / 5 = 30 Euro.
        Assert.Equal(150D, CDec(rand(104)("Valoare_Calculat")))
        Assert.Equal(30D, CDec(rand(104)("Euro_Calculat")))
        ' Only 1.1 is ticked CM.
        Assert.Equal(1000D, CDec(rand(102)("din care CM_Calculat")))
        ' Row 1.2, not ticked CM, has no C+M part at all, rather than 0.
        Assert.True(IsDBNull(rand(103)("din care CM_Calculat")))
    End Sub

    <Fact>
    Public Sub CloneazaSablonul()
        ' The clone runs on its own connection and transaction, and is committed before the
        ' fixture reads the copies.
        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction
        Dim codNou As Long = UtilDG.cloneazaSablon(1, "Sablon copie", cnn, tran)
        tran.Commit()
        cnn.Close()

        ' The copy gets a new code, not template 1's.
        Assert.NotEqual(1L, codNou)
        Assert.Equal("Sablon copie", _bd.Valoare("SELECT Denumire FROM SablonDevizGeneral WHERE codSablonDevizGeneral = " & codNou))
        ' Five nodes are copied.
        Assert.Equal(5, CInt(_bd.Valoare("SELECT COUNT(*) FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = " & codNou)))
        ' The copied chapters hang under the copies of their parents, with the same positions.
        Assert.Equal("Capitolul 1", _bd.Valoare("SELECT P.Denumire FROM StructuraSablonDevizGeneral C INNER JOIN StructuraSablonDevizGeneral P ON C.codParinte = P.codDevizGeneral " & _
                                               "WHERE C.codSablonDevizGeneral = " & codNou & " AND C.StrPozitie = '1.2' AND P.codSablonDevizGeneral = " & codNou))
        ' 5 nodes × 5 fields = 25 copied fields.
        Assert.Equal(25, CInt(_bd.Valoare("SELECT COUNT(*) FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & _
                                          "WHERE SSDG.codSablonDevizGeneral = " & codNou)))
        ' The numeric parameter curs is copied with its value.
        Assert.Equal(5D, CDec(_bd.Valoare("SELECT Valoare FROM ParametriSablonDevizGeneral WHERE Simbol = 'curs' AND codSablonDevizGeneral = " & codNou)))
        ' The original keeps its own rows.
        Assert.Equal(5, CInt(_bd.Valoare("SELECT COUNT(*) FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = 1")))
    End Sub

    <Fact>
    Public Sub CampNouCuDenumireaUnuiCampExistentEsteRefuzat()
        ' Counts template 1's "Euro" fields, one per node, before and after the refused add.
        Dim numar As String = "SELECT COUNT(*) FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & _
                              "WHERE SSDG.codSablonDevizGeneral = 1 AND CDG.Denumire = 'Euro'"
        Dim inainte As Integer = CInt(_bd.Valoare(numar))
        ' Opens the field editor on template 1.
        Using frm As New frmAddModifCampuriDG(1)
            frm.Show()
            ' An entered number field named like the template's computed "Euro", with a new symbol.
            frm.txtDenumire.Text = "Euro"
            frm.txtSimbol.Text = "E2"
            frm.rbtnEditabil.Checked = True
            frm.rbtnFctCap.Checked = True
            ' btnOk is not public, so it is read by reflection as a property, the way VB exposes
            ' designer controls.
            CType(GetType(frmAddModifCampuriDG).GetProperty("btnOk", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(frm, Nothing), Windows.Forms.Button).PerformClick()
            ' The form stays open with no result, which marks the refusal.
            Assert.Equal(Windows.Forms.DialogResult.None, frm.DialogResult)
        End Using
        ' No field was added.
        Assert.Equal(inainte, CInt(_bd.Valoare(numar)))
    End Sub

End Class
