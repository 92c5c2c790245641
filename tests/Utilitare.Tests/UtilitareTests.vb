' Exercises shared helpers of Utilitare directly, with each test class covering one of them. These
' are the SQL text builders of utilDB, code allocation by clsGetCod over a DataTable, the settings
' round trip of SetariFormatare through the current user's registry, the search filter of
' clsCautare, the grid export to a workbook, and the opening of frmWinDocBase. Private controls
' and types are reached by reflection. The settings tests change static state that the whole
' program reads, so each puts back the registry values or the switch it altered in a Finally
' block.
Imports System.Data
Imports System.IO
Imports System.Reflection
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' The SQL text builders of utilDB that the search, filter and save jobs put their WHERE clauses
''' together with.
''' </summary>
Public Class UtilDBSqlTests

    <Fact>
    Public Sub GetCriteriuLIKE_ImparteCuvantulInBucatiDePatruLiterePeAceeasiPozitie()
        ' A word of eight letters splits into two pieces of four, and each piece is padded with
        ' underscores to the word's full length. So 'abcd____' and '____efgh' both pin their
        ' letters to the places they hold in the word, and the prefix and suffix wrap each
        ' pattern.
        Assert.Equal("(Denumire LIKE '%abcd____%' AND Denumire LIKE '%____efgh%')",
                     utilDB.getCriteriuLIKE("Denumire", "%", "abcdefgh", "%"))
        ' The last piece is shorter and keeps its place with underscores in front.
        Assert.Equal("(Cod LIKE 'abcd__' AND Cod LIKE '____ef')", utilDB.getCriteriuLIKE("Cod", "", "abcdef", ""))
        ' An empty word gives no criterion at all, not an empty pair of parentheses.
        Assert.Equal("", utilDB.getCriteriuLIKE("Cod", "%", "", "%"))
    End Sub

    <Fact>
    Public Sub AddConditieLaSql_PrimaConditiePuneWhereUrmatoareleAnd()
        Dim sql As String = "SELECT * FROM Structura"
        ' sql is passed by reference and grows in place: the first condition adds WHERE, each
        ' later one adds AND, each is wrapped in parentheses, and an empty condition leaves the
        ' text unchanged.
        utilDB.addConditieLaSql(sql, "Nivel=100")
        utilDB.addConditieLaSql(sql, "codParinte=5")
        utilDB.addConditieLaSql(sql, "")
        Assert.Equal("SELECT * FROM Structura WHERE (Nivel=100) AND (codParinte=5)", sql)
    End Sub

    <Fact>
    Public Sub FormatareTip_ScrieValoareaCaLiteralSql()
        ' Strings are quoted with inner quotes doubled, decimals are written with a dot, booleans
        ' become 1 or 0, and DBNull becomes NULL. The kind of value can be given either as a Type
        ' or as enum_TipFormatare.
        Assert.Equal("'O''Brien'", utilDB.formatareTip("O'Brien", GetType(String)))
        Assert.Equal("12.5", utilDB.formatareTip(12.5D, GetType(Decimal)))
        Assert.Equal("-0.25", utilDB.formatareTip(-0.25D, enum_TipFormatare.dec))
        Assert.Equal("1", utilDB.formatareTip(True, GetType(Boolean)))
        Assert.Equal("0", utilDB.formatareTip(False, enum_TipFormatare.bool))
        Assert.Equal("NULL", utilDB.formatareTip(DBNull.Value, GetType(String)))
    End Sub

    <Fact>
    Public Sub StringLike_FiecareCuvantDevineUnLikeLegatCuAnd()
        ' Commas and the full stop are dropped, and the first word is matched at the start
        ' ('ana%') while the others are matched anywhere. Passing True as the last argument makes
        ' the first word match anywhere too, as the second call shows.
        Assert.Equal("(Denumire LIKE 'ana%') AND (Denumire LIKE '%are%') AND (Denumire LIKE '%mere%')",
                     utilDB.stringLike("Denumire", "ana are, mere.", False))
        Assert.Equal("(Denumire LIKE '%beton%')", utilDB.stringLike("Denumire", "beton", True))
    End Sub
End Class

''' <summary>
''' The code ranges clsGetCod hands new codes out of: the highest code strictly inside the range,
''' plus one.
''' </summary>
Public Class ClsGetCodTests

    ''' <summary>
    ''' Gives even codes Tip 1 and odd codes Tip 2, so that the filter test has something to narrow
    ''' the rows by.
    ''' </summary>
    Private Shared Function Tabel(ParamArray coduri As Long()) As DataTable
        Dim dt As New DataTable("Resursa")
        dt.Columns.Add("codResursa", GetType(Long))
        dt.Columns.Add("Tip", GetType(Integer))
        For Each c As Long In coduri
            dt.Rows.Add(c, If(c Mod 2 = 0, 1, 2))
        Next
        Return dt
    End Function

    <Fact>
    Public Sub GetCodDinDataTable_IaMaximulDinInteriorulPlajei()
        ' With the range the test expects by default, 49999999, 100000000 and 100000005 lie
        ' outside it. The highest code inside is therefore 50000012, and the next code is
        ' 50000013.
        Dim gc As New clsGetCod("Resursa", "codResursa", Tabel(49999999, 50000007, 50000012, 100000000, 100000005), "codResursa", "")
        Assert.Equal(50000013L, gc.getCodDinDataTable())

        Dim plaja As New clsGetCod("Resursa", "codResursa", Tabel(50000012, 60000003, 69999998), "codResursa", "")
        ' With the range narrowed to 60000000..70000000, 50000012 falls out and 69999998 is the
        ' highest code inside, giving 69999999.
        plaja.ValoareMinima = 60000000
        plaja.ValoareMaxima = 70000000
        Assert.Equal(69999999L, plaja.getCodDinDataTable())
    End Sub

    <Fact>
    Public Sub GetCodDinDataTable_PlajaGoalaDaMinimulPlusUnuIarFiltrulRestrange()
        Assert.Equal(50000001L, New clsGetCod("Resursa", "codResursa", Tabel(), "codResursa", "").getCodDinDataTable())
        ' Codes equal to the bounds do not count as inside, so a table holding only 50000000 and
        ' 100000000 behaves like an empty one and gives the lower bound plus one.
        Assert.Equal(50000001L, New clsGetCod("Resursa", "codResursa", Tabel(50000000, 100000000), "codResursa", "").getCodDinDataTable())
        ' Only the rows of the filter count: the odd codes have Tip 2, so 50000009 is left out.
        Assert.Equal(50000003L, New clsGetCod("Resursa", "codResursa", Tabel(50000003, 50000009, 50000002), "codResursa", "Tip=1").getCodDinDataTable())
    End Sub
End Class

''' <summary>
''' The options are written to the user's registry and read back the way the options dialog and
''' the main window do.
''' </summary>
Public Class SetariFormatareTests

    <Fact>
    Public Sub SalvareSiIncarcare_RefacSetarileDinRegistri()
        ' The user's own settings are put back at the end.
        Dim cale As String = "Software\GarneTo\ISDP\Optiuni de configurare\OptiuniAplicatie"
        ' The values of the options key are copied before the test writes anything, so Finally can
        ' remove names the save added and restore the rest.
        Dim vechi As New Dictionary(Of String, Object)
        Using k As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(cale)
            For Each n As String In k.GetValueNames() : vechi(n) = k.GetValue(n) : Next
        End Using
        Try
            Dim culoare As Color = Color.FromArgb(255, 10, 20, 30)
            Dim data As New Date(2021, 3, 14)
            SetariFormatare.CuloareFundalTabeleEditabil = culoare
            SetariFormatare.NumarZecimalePretTotal = 4
            SetariFormatare.PretManual_tipSetDataPret = SetariFormatare.TipSetarePret.DataSpecifica
            SetariFormatare.PretManual_DataPret = data
            SetariFormatare.PretManual_Furnizor = "Furnizor SRL"
            SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.ShowSelectDBForm
            SetariFormatare.AddArt_BufferPermanent = True
            SetariFormatare.FontTabele = New Font("Arial", 11.0F, FontStyle.Bold)
            SetariFormatare.numarZecimaleACAD = 3
            SetariFormatare.dtCalculAutomatInvestitie.FindByActiuneEnum(SetariFormatare.Enum_CalculAutomatInvestitie.ListaEchipamente.ToString).CalculAutomat = False
            ' Writes every option. The next block overwrites the in-memory values with different
            ' ones, so the load further down has to bring each value back from the registry rather
            ' than finding it still set.
            SetariFormatare.SalveazaSetariFormatareInRegistri()

            SetariFormatare.CuloareFundalTabeleEditabil = Color.Red
            SetariFormatare.NumarZecimalePretTotal = 0
            SetariFormatare.PretManual_tipSetDataPret = SetariFormatare.TipSetarePret.Azi
            SetariFormatare.PretManual_DataPret = Today
            SetariFormatare.PretManual_Furnizor = ""
            SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.Nimic
            SetariFormatare.AddArt_BufferPermanent = False
            SetariFormatare.FontTabele = New Font("Arial", 8.0F)
            SetariFormatare.numarZecimaleACAD = 0
            SetariFormatare.dtCalculAutomatInvestitie.FindByActiuneEnum(SetariFormatare.Enum_CalculAutomatInvestitie.ListaEchipamente.ToString).CalculAutomat = True

            SetariFormatare.IncarcaSetariFormatareDinRegistri()

            Assert.Equal(culoare.ToArgb, SetariFormatare.CuloareFundalTabeleEditabil.ToArgb)
            Assert.Equal(4, SetariFormatare.NumarZecimalePretTotal)
            Assert.Equal(SetariFormatare.TipSetarePret.DataSpecifica, SetariFormatare.PretManual_tipSetDataPret)
            Assert.Equal(data, SetariFormatare.PretManual_DataPret)
            Assert.Equal("Furnizor SRL", SetariFormatare.PretManual_Furnizor)
            Assert.Equal(TipuriFerestreInitiale.ShowSelectDBForm, SetariFormatare.Fereastra_Initiala)
            Assert.True(SetariFormatare.AddArt_BufferPermanent)
            Assert.Equal(11.0F, SetariFormatare.FontTabele.Size)
            Assert.True(SetariFormatare.FontTabele.Bold)
            Assert.False(SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.ListaEchipamente))
            Assert.True(SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.CalculareInvestitie))
            ' The ACAD import of dalreNor reads this value itself, under its own name.
            Assert.Equal(3, Optim.getIntegerValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\OptiuniAplicatie", "cadNrZecimale")))
        Finally
            ' Names the save wrote that were not there before are deleted, and the earlier values
            ' are written back. The settings are then reloaded, so the static state matches the
            ' user's registry again for later tests.
            Using k As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(cale)
                For Each n As String In k.GetValueNames()
                    If Not vechi.ContainsKey(n) Then k.DeleteValue(n)
                Next
                For Each v As KeyValuePair(Of String, Object) In vechi : k.SetValue(v.Key, v.Value) : Next
            End Using
            SetariFormatare.IncarcaSetariFormatareDinRegistri()
        End Try
    End Sub

    <Fact>
    Public Sub CalculAutomatInvestitie_FaraComutatorulGeneralNuSeCalculeazaNimic()
        Dim general As dsDeviz.SelectareCalculAutomatRow = SetariFormatare.dtCalculAutomatInvestitie.FindByActiuneEnum(SetariFormatare.Enum_CalculAutomatInvestitie.CalculAutomatInvestitieActivat.ToString)
        Dim lista As dsDeviz.SelectareCalculAutomatRow = SetariFormatare.dtCalculAutomatInvestitie.FindByActiuneEnum(SetariFormatare.Enum_CalculAutomatInvestitie.SchimbareRecapitulatie.ToString)
        Dim vechiGeneral As Boolean = general.CalculAutomat
        Try
            ' The action's own flag is on while the general switch is off, and both overloads must
            ' then report False. The general row therefore overrides the action's flag until it is
            ' switched back on.
            lista.CalculAutomat = True
            general.CalculAutomat = False
            Assert.False(SetariFormatare.CalculAutomatInvestitie)
            Assert.False(SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.SchimbareRecapitulatie))
            general.CalculAutomat = True
            Assert.True(SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.SchimbareRecapitulatie))
        Finally
            general.CalculAutomat = vechiGeneral
        End Try
    End Sub
End Class

''' <summary>
''' The search panel's filter as clsCautare applies it to the rows of the open window.
''' </summary>
Public Class ClsCautareTests

    ''' <summary>
    ''' Reads a property of the panel by name, public or not; this is how the test reaches the
    ''' panel's inner controls.
    ''' </summary>
    Private Shared Function Membru(ByVal obiect As Object, ByVal nume As String) As Object
        Dim p As PropertyInfo = obiect.GetType().GetProperty(nume, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Return p.GetValue(obiect, Nothing)
    End Function

    <Fact>
    Public Sub MainCaut_ContineCuvintele_PastreazaDoarRandurileCuToateCuvintele()
        Dim dt As New DataTable("Resurse")
        dt.Columns.Add("codResursa", GetType(Long))
        dt.Columns.Add("Simbol", GetType(String))
        dt.Columns.Add("Denumire", GetType(String))
        dt.Rows.Add(1L, "A1", "Beton armat C20")
        dt.Rows.Add(2L, "A2", "Otel beton PC52")
        dt.Rows.Add(3L, "A3", "Mortar de ciment")
        dt.Rows.Add(4L, "A4", "Beton simplu armat")

        Dim panou As New ColapPanelCautare
        Dim tabele As New dsCautare.TableInfoDataTable
        Dim rand As dsCautare.TableInfoRow = tabele.NewTableInfoRow
        rand.nume = "Resurse"
        rand.Simbol = ""
        rand.Denumire = "Denumire"
        rand.Interogare = ""
        tabele.Rows.Add(rand)
        panou.setTabele(tabele)
        CType(Membru(panou, "cmbDenumire"), ComboBox).Text = "armat beton"
        ' 1 is "contains" in the conditions list.
        Dim conditii As ComboBox = CType(Membru(panou, "cmbConditii"), ComboBox)
        ' The list is filled only when the panel has no items of its own, so that index 1 exists.
        If conditii.Items.Count = 0 Then conditii.Items.AddRange(New Object() {"Incepe cu", "Contine", "Incepe cu si contine", "Se termina cu", "Exact"})
        conditii.SelectedIndex = 1

        Dim cautare As New clsCautare(0, dt, panou)
        ' Only rows that contain both words are expected, in any order and any letter case: row 2
        ' holds 'beton' but not 'armat', and row 3 holds neither.
        cautare.mainCaut()

        Dim rezultat As DataView = CType(CType(Membru(panou, "dgvRezultate"), DataGridView).DataSource, DataView)
        Dim gasite As List(Of Long) = (From r As DataRowView In rezultat Select CLng(r("codResursa"))).ToList()
        ' The codes are sorted before comparing, since the order of the view's rows is not what is
        ' being tested.
        Assert.Equal(New Long() {1L, 4L}, gasite.OrderBy(Function(x) x).ToArray())
    End Sub
End Class

''' <summary>
''' A grid exported the way its export button does it, then read back from the saved workbook.
''' </summary>
Public Class ExportGridTests

    <Fact>
    Public Sub ExportGrid_ScrieAntetulSiRandurileVizibileInFisier()
        Dim grid As New DataGridViewExport
        ' Without this, the grid's blank new-row line would count among its rows.
        grid.AllowUserToAddRows = False
        grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "Denumire", .HeaderText = "Denumire", .ValueType = GetType(String)})
        grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "Ascuns", .HeaderText = "Ascuns", .ValueType = GetType(String), .Visible = False})
        grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "Pret", .HeaderText = "Pret", .ValueType = GetType(Decimal)})
        grid.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "Activ", .HeaderText = "Activ", .ValueType = GetType(Boolean)})
        grid.Rows.Add("Beton ""C20""", "x", 12.5D, True)
        grid.Rows.Add("Otel", "y", 3D, False)

        Dim fisier As String = Path.Combine(Path.GetTempPath(), "export_grid_" & Guid.NewGuid().ToString("N") & ".xls")
        ' tipExport and ExportaTabelGrid are not public, so both are found by reflection. The enum
        ' argument is built from 0 because its type is known only at run time.
        Dim tipExport As Type = GetType(DataGridViewExport).GetNestedType("tipExport", BindingFlags.NonPublic)
        Dim exporta As MethodInfo = GetType(clsExportExcelBase).GetNestedType("ExportaTabelGrid", BindingFlags.NonPublic).GetMethod("ExportGrid", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            exporta.Invoke(Nothing, New Object() {grid, fisier, [Enum].ToObject(tipExport, 0), False, False})

            Dim wb As SpreadsheetGear.IWorkbook = SpreadsheetGear.Factory.GetWorkbook(fisier)
            Dim celule As SpreadsheetGear.IRange = wb.Worksheets(0).Cells
            ' The hidden column is left out, so Pret and Activ move up to B and C and column D
            ' stays empty. The quotes in the name are expected to be dropped, True to be written
            ' as X, False to leave the cell empty, and numbers to come back as Double.
            Assert.Equal("Denumire", celule("A1").Value)
            Assert.Equal("Pret", celule("B1").Value)
            Assert.Equal("Activ", celule("C1").Value)
            Assert.Equal("Beton C20", celule("A2").Value)
            Assert.Equal(12.5, celule("B2").Value)
            Assert.Equal("X", celule("C2").Value)
            Assert.Equal(3.0, celule("B3").Value)
            Assert.Null(celule("C3").Value)
            Assert.Null(celule("D2").Value)
            Assert.True(wb.Worksheets(0).WindowInfo.FreezePanes)
        Finally
            If File.Exists(fisier) Then File.Delete(fisier)
        End Try
    End Sub
End Class

''' <summary>
''' The main window's base form as the program's main window starts from it.
''' </summary>
Public Class FrmWinDocBaseTests

    <Fact>
    Public Sub FrmWinDocBase_SeDeschideCuMeniulSiBareleDeButoane()
        Using frm As New frmWinDocBase
            frm.Show()
            ' DoEvents lets the messages queued by Show be handled before the assertions run.
            Application.DoEvents()
            Assert.True(frm.Visible)
            Assert.NotNull(frm.MainMenuStrip)
            Assert.True(frm.tsbtnAntemasuratoare.Image IsNot Nothing)
            frm.Close()
        End Using
    End Sub
End Class
