Imports System.Reflection
Imports System.Windows.Forms
Imports GarneTo.Utilitare
Imports NPOI.SS.UserModel

''' <summary>
''' Prices taken from a workbook into the price-base window's grid through frmPreluareDateDinExcel,
''' opened from the window's own button on a database at 493; the workbooks are written here.
''' </summary>
Public Class PreluareExcelTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    Private Shared Sub Apasa(ByVal f As Object, ByVal handler As String)
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {Nothing, EventArgs.Empty})
    End Sub

    Private Shared Sub ScrieRegistru(ByVal cale As String, ByVal wb As IWorkbook, ByVal antet As String(), ByVal randuri As List(Of Object()))
        Dim foaie As ISheet = wb.CreateSheet("Resurse")
        For i As Integer = 0 To randuri.Count
            Dim rand As IRow = foaie.CreateRow(i)
            Dim valori As Object() = If(i = 0, antet, randuri(i - 1))
            For j As Integer = 0 To valori.Length - 1
                If TypeOf valori(j) Is Decimal Then
                    rand.CreateCell(j).SetCellValue(CDbl(valori(j)))
                Else
                    rand.CreateCell(j).SetCellValue(CStr(valori(j)))
                End If
            Next
        Next
        Using fs As FileStream = File.Create(cale)
            wb.Write(fs)
        End Using
    End Sub

    <Fact>
    Public Sub PreluareDinExcel_XlsxSiXlsCitite_FisierulCareNuERegistruPrimesteMesajulProgramului()
        Dim cod As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=-777 AND Nivel=100 AND TipColectie=" & CInt(enum_tipuriColectii.Deviz)))
        Dim folder As String = Path.Combine(Path.GetTempPath(), "preluareExcel" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        ' u works the import window; r, on its own timer, answers the windows that it opens.
        Using u As New UtilizatorFereastra, r As New UtilizatorFereastra With {.Actiune = Sub(f)
                                                                                        End Sub}
            ' The window as the investments tree creates it, on its materials page bound to rows of
            ' the table FillMaterial fills: its start timer's fill stops at 493 (the sample project
            ' holds no estimate), so the page is filled here as FillMaterial does.
            Dim lista As frmLista_2012 = frmLista_2012.getInstanceInvestitie(cod, False, False)
            Dim dgv As DataGridViewExport = CType(lista.Controls.Find("dgv_Material", True)(0), DataGridViewExport)
            lista.Show()
            CType(lista.GetType.GetProperty("TimerStart", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(lista), Timer).Enabled = False
            lista.GetType.GetMethod("SetGridVizibil", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(lista, Nothing)
            Assert.True(utilListePreturi_2012.FillTabeleColoaneResurse(False))
            Dim dt As New dsLista_2012.MaterialDataTable
            For Each simbol As String In New String() {"M1", "M2"}
                Dim rand As dsLista_2012.MaterialRow = dt.NewMaterialRow
                rand.Simbol = simbol : rand.CantitateFaraSpor = 1D : rand.Pret = 1D : rand.Moneda = "lei" : rand.CursEuro = 5D
                dt.AddMaterialRow(rand)
            Next
            dgv.DataSource = dt
            utilListePreturi_2012.GenerareColoane(dgv, utilListePreturi_2012.tipTabel.Material, enum_TipEditor.Deviz_2012, enum_tipDecont.Neactualizat)
            Dim pret As String = dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = "Pret").HeaderText
            Dim antet As String() = {"Cod", pret, "Denumire"}

            Dim xlsx As String = Path.Combine(folder, "preturi.xlsx")
            ScrieRegistru(xlsx, New NPOI.XSSF.UserModel.XSSFWorkbook(), antet, New List(Of Object()) From {New Object() {"M1", 11.5D, "a"}, New Object() {"M2", 22.25D, "b"}, New Object() {"M9", 99D, "c"}})
            Dim xls As String = Path.Combine(folder, "preturi.xls")
            ScrieRegistru(xls, New NPOI.HSSF.UserModel.HSSFWorkbook(), antet, New List(Of Object()) From {New Object() {"M1", 7D, "a"}, New Object() {"M2", 8.5D, "b"}})
            Dim text As String = Path.Combine(folder, "preturi.txt")
            File.WriteAllText(text, "Cod;" & pret & vbLf & "M1;1")

            Dim comune As New List(Of String)
            u.Actiune = Sub(f)
                            If TypeOf f Is frmPreluareDateDinExcel Then
                                For Each cale As String In New String() {xlsx, xls}
                                    r.Raspunsuri.Enqueue(cale)
                                    Apasa(f, "btnBrowse_Click")
                                    comune.Add(String.Join(",", CType(f.Controls.Find("lstColoaneComune", True)(0), ListBox).Items.Cast(Of Object)))
                                Next
                                r.Raspunsuri.Enqueue(text)
                                Apasa(f, "btnBrowse_Click")
                            End If
                            f.DialogResult = DialogResult.Cancel
                        End Sub
            Apasa(lista, "tsbtnImportDinExcel_Click")
            lista.Close()

            ' Both workbooks are read (each opened again after the binary reader refused it); the
            ' price is the editable column they share with the page.
            Assert.Equal(New String() {"[ " & pret & " ]", "[ " & pret & " ]"}, comune.ToArray)
            Assert.Equal(New String() {"Excelul nu contine coloane comune cu extrasul de resurse din BP!"}, r.Mesaje.ToArray)
        End Using
        Directory.Delete(folder, True)
    End Sub

End Class
