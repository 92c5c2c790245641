Imports GarneTo.DataSourceComponents
Imports GarneTo.DevizGeneral

''' <summary>
''' The formula engine of the general estimate, as frmEditareDevizGeneral.parcurgereRanduriCopii
''' calls it for each cell: the row's field symbols and contents, then the parameters.
''' </summary>
Public Class UtilDGTests

    Private Shared Function calcul(ByVal formula As String, ByVal simboluri As String(), ByVal valori As String(), _
                                   Optional ByVal simbolCamp As String = "Tot", Optional ByVal curs As Decimal = 1D, _
                                   Optional ByVal tree As DSDate.TreeViewSourceDataTable = Nothing, _
                                   Optional ByVal cache As Dictionary(Of Long, Decimal) = Nothing) As Decimal
        Return UtilDG.calculCampDG(7, 10, simbolCamp, New List(Of String)(simboluri), New List(Of String)(valori), formula, _
                                   tree, curs, Nothing, Nothing, If(cache, New Dictionary(Of Long, Decimal)))
    End Function

    <Fact>
    Public Sub CalculeazaAritmeticaPesteCampuriSiParametri()
        ' Val and Cant are fields of the row, curs and TVA parameters appended after them.
        Dim simboluri() As String = {"Val", "Cant", "Tot", "curs", "TVA"}
        Dim valori() As String = {"100", "[Val]*2", "", "4,5", "19"}
        Assert.Equal(107.1D, calcul("[Val]*(1+[TVA]/100)*[curs]/(2+3)", simboluri, valori))
        ' Cant is itself a formula over Val; precedence, unary minus and "," or "." decimals.
        Assert.Equal(-190D, calcul("-[Cant]+10", simboluri, valori))
        Assert.Equal(2.5D, calcul("1,5+1.0", simboluri, valori))
        ' A plain value as the grid shows it is taken as a number.
        Assert.Equal(1234.5D, calcul(1234.5D.ToString("#,##0.00"), simboluri, valori))
        ' Without a curs parameter the estimate's exchange rate is used; [CM] counts 0 until
        ' the C+M totals are put in.
        Assert.Equal(20D, calcul("[Val]/[curs]+[CM]", {"Val"}, {"100"}, curs:=5D))
    End Sub

    <Fact>
    Public Sub ConditiaAlegeDupaCampulDaNu()
        Dim simboluri() As String = {"Val", "Bifa", "Tot"}
        Assert.Equal(10D, calcul("([Bifa];10;5)", simboluri, {"3", "Da", ""}))
        Assert.Equal(8D, calcul("([Bifa];10;[Val]+5)", simboluri, {"3", "nu", ""}))
        ' A yes/no field may only be a condition, and a condition must be a yes/no field.
        Assert.Throws(Of ArgumentException)(Function() calcul("[Bifa]+1", simboluri, {"3", "Da", ""}))
        Assert.Throws(Of ArgumentException)(Function() calcul("([Val];1;2)", simboluri, {"3", "Da", ""}))
    End Sub

    <Fact>
    Public Sub FormulaGresitaDaEroare()
        Dim simboluri() As String = {"Val", "A", "B", "Tot"}
        Dim valori() As String = {"1", "[B]", "[A]", ""}
        For Each formula As String In New String() {"[Val]+*2", "([Val]+2", "[Val", "[Nimic]*2", "[Val]/0", "[Tot]+1", "[A]"}
            Assert.Throws(Of ArgumentException)(Function() calcul(formula, simboluri, valori))
        Next
        ' The check the grids run before saving: the text of the first error, or "" when the
        ' formula reads.
        Assert.Equal("", UtilDG.verificaFormula(moduriEditare.Investitie, 7, 10, "2*(3+4)/[curs]", False))
        Assert.Contains("'*'", UtilDG.verificaFormula(moduriEditare.Investitie, 7, 10, "2+*3", False))
        Assert.Contains("paranteza", UtilDG.verificaFormula(moduriEditare.Sablon, 7, 10, "(2+3", False))
        Assert.Contains("[CM]", UtilDG.verificaFormula(moduriEditare.Investitie, 7, 10, "[CM]*0.1", True))
        Assert.False(UtilDG.verificaContinutCampDGInvestitie(7, "Val", "[Val]*2", enum_TipCampDG.editabil))
        Assert.False(UtilDG.verificaContinutCampDG(7, "Sumar", "poate", enum_TipCampDG.bool))
        Assert.True(UtilDG.verificaContinutCampDG(7, "Sumar", "Da", enum_TipCampDG.bool))
    End Sub

    <Fact>
    Public Sub CapitolulInsumeazaDevizeleAtasate()
        ' Chapter 2 (node 20) holds chapter 2.1 (node 21), which has two attached estimates with
        ' their values; [2] in the Valoare field is the sum below chapter 2.
        Dim tree As New DSDate.TreeViewSourceDataTable
        tree.Columns.Add("StrPozitie", GetType(String))
        tree.Columns.Add("codStructura", GetType(Long))
        Dim adauga = Sub(cod As Long, parinte As Long, pozitie As String, codStructura As Object, valoareNod As Decimal)
                         Dim r As DSDate.TreeViewSourceRow = tree.AddTreeViewSourceRow(cod, parinte, pozitie, pozitie, "Black", 26, 26, True, 0, "", True, 1, _
                                                                                       False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, valoareNod)
                         r("StrPozitie") = pozitie
                         r("codStructura") = codStructura
                     End Sub
        adauga(0, -1, "", DBNull.Value, 0D)
        adauga(20, 0, "2", DBNull.Value, 0D)
        adauga(21, 20, "2.1", DBNull.Value, 0D)
        adauga(100000001, 21, "", 501L, 300D)
        adauga(100000002, 21, "", 502L, 200D)
        Dim campuri As New DataTable
        campuri.Columns.Add("Denumire", GetType(String))
        campuri.Columns.Add("Simbol", GetType(String))
        campuri.Rows.Add("Valoare", "Val")
        Dim cache As New Dictionary(Of Long, Decimal)

        Dim valoare As Decimal = UtilDG.calculCampDG(7, 30, "Val", New List(Of String)({"Val", "curs"}), New List(Of String)({"", "5"}), _
                                                     "[2]*3/100/[curs]", tree, 1D, Nothing, campuri, cache)
        Assert.Equal(3D, valoare)
        Assert.Equal(500D, cache(20 * 1000))
        ' An unknown chapter is an error.
        Assert.Throws(Of ArgumentException)(Function() UtilDG.calculCampDG(7, 30, "Val", New List(Of String)({"Val"}), New List(Of String)({""}), _
                                                                           "[3]", tree, 1D, Nothing, campuri, cache))
    End Sub

End Class
