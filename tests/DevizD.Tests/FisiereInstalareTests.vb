Imports System.IO
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' The workbooks that the windows read from the program folder (010_DevizD\src\Instalare, copied
''' beside the program: the test runner here), read by the windows' own code.
''' </summary>
Public Class FisiereInstalareTests

    Shared Sub New()
        Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        For Each fisier As String In Directory.GetFiles(Path.Combine(radacina, "010_DevizD", "src", "Instalare"))
            File.Copy(fisier, Path.Combine(Application.StartupPath, Path.GetFileName(fisier)), True)
        Next
    End Sub

    <Fact>
    Public Sub Investitii_FiecareFereastra_IsiCitesteMeniulLaCreare()
        ' The kinds the main window and getInstance open the tree for.
        For Each tip As enum_TipFereastraInvestitii In New enum_TipFereastraInvestitii() {
                enum_TipFereastraInvestitii.Oferte, enum_TipFereastraInvestitii.Contracte,
                enum_TipFereastraInvestitii.Antemasuratoare, enum_TipFereastraInvestitii.DevizGeneral}
            Using frm As New frmInvestitii_2011(tip)
                Dim iesire As Reflection.FieldInfo = GetType(frmInvestitii_2011).GetField("_ExitNecesarDinConstructor", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Assert.False(CBool(iesire.GetValue(frm)), tip.ToString)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub BazaDePret_Materiale_ColoaneSiValoriDinMeniuBazaPret()
        ' As frmLista_2012 fills its materials page for a price base: the column sets, the grid's
        ' columns, then the expressions over the rows the query brought.
        Assert.True(utilListePreturi_2012.FillTabeleColoaneResurse(True))
        Dim dt As New dsLista_2012.MaterialDataTable
        Dim r As dsLista_2012.MaterialRow = dt.NewMaterialRow
        r.Simbol = "M1" : r.CantitateFaraSpor = 2D : r.SporConsum = 50D : r.Pret = 10D : r.Moneda = "euro" : r.CursEuro = 5D
        dt.AddMaterialRow(r)
        Dim r2 As dsLista_2012.MaterialRow = dt.NewMaterialRow
        r2.Simbol = "M2" : r2.CantitateFaraSpor = 1D : r2.Pret = 30D : r2.Moneda = "lei" : r2.CursEuro = 5D
        dt.AddMaterialRow(r2)

        Dim dgv As New DataGridViewExport With {.DataSource = dt}
        utilListePreturi_2012.GenerareColoane(dgv, utilListePreturi_2012.tipTabel.Material, enum_TipEditor.BazaPret, enum_tipDecont.Neactualizat)
        utilListePreturi_2012.SetareExpresiiMaterial(dt, "lei", enum_TipEditor.BazaPret, enum_tipDecont.Neactualizat)

        Dim coloane = dgv.Columns.Cast(Of DataGridViewColumn)().ToDictionary(Function(c) c.DataPropertyName)
        Assert.False(coloane("Pret").ReadOnly)
        Assert.True(coloane("ValoareIn").ReadOnly)
        Assert.False(coloane.ContainsKey("Decontare_Pret"))
        ' 2 x (1 + 50%) = 3 at 10 euro = 50 lei: 150 lei; 1 at 30 lei: 30 lei; weights of 180.
        Assert.Equal(150D, CDec(r("ValoareIn")))
        Assert.Equal(30D, CDec(r2("ValoareIn")))
        Assert.Equal(Math.Round(150D * 100 / 180, 4), Math.Round(CDec(r("Pondere")), 4))
    End Sub

End Class
