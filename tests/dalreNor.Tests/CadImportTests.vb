Imports System.Data
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports dalreNor

' The form sets the CAD control's shared property grid: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' frmCadImport builds a quantity's calculation string from a DXF drawing the test writes: the
''' dimensions of a layer, those found by their symbol, entities picked one by one or in a
''' rectangle, and the row it adds to the calculation's dtSir.
''' </summary>
Public Class CadImportTests
    Implements IDisposable

    Private ReadOnly _fisier As String = Path.Combine(Path.GetTempPath(), "cad_" & Guid.NewGuid().ToString("N") & ".dxf")
    Private ReadOnly _culturaVeche As CultureInfo = Thread.CurrentThread.CurrentCulture
    Private ReadOnly _ds As New DataSet()
    Private _frm As frmCadImport
    ' The "last operator before the next value" option, which the form reads as it is made: the
    ' tests take it on, as it is for a new user, and the user's own value is put back.
    Private Const caleOptiuni As String = "Software\GarneTo\ISDP\Optiuni de configurare\OptiuniAplicatie"
    Private ReadOnly _operatorVechi As Object = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(caleOptiuni).GetValue("cadInsertUltimOperator")

    Public Sub New()
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(caleOptiuni).SetValue("cadInsertUltimOperator", "True")
        ' Values go into the text in the current culture's number format.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Dim dt As DataTable = _ds.Tables.Add("dtSir")
        dt.Columns.Add("Tip", GetType(Integer))
        dt.Columns.Add("Pozitie", GetType(Integer))
        dt.Columns.Add("TipExplicat", GetType(String))
        dt.Columns.Add("Sir", GetType(String))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If _frm IsNot Nothing Then _frm.Dispose()
        File.Delete(_fisier)
        Thread.CurrentThread.CurrentCulture = _culturaVeche
        Using cheie As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(caleOptiuni)
            If _operatorVechi Is Nothing Then cheie.DeleteValue("cadInsertUltimOperator", False) Else cheie.SetValue("cadInsertUltimOperator", _operatorVechi)
        End Using
    End Sub

#Region " The drawing "

    Private Shared Function Dxf(ByVal ParamArray entitati() As String) As String
        Return "0" & vbLf & "SECTION" & vbLf & "2" & vbLf & "ENTITIES" & vbLf & String.Concat(entitati) & "0" & vbLf & "ENDSEC" & vbLf & "0" & vbLf & "EOF" & vbLf
    End Function

    Private Shared Function Grupuri(ByVal ParamArray perechi() As Object) As String
        Dim s As New System.Text.StringBuilder()
        For i As Integer = 0 To perechi.Length - 1 Step 2
            s.Append(perechi(i)).Append(vbLf).Append(Convert.ToString(perechi(i + 1), CultureInfo.InvariantCulture)).Append(vbLf)
        Next
        Return s.ToString()
    End Function

    Private Shared Function Linie(ByVal layer As String, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double) As String
        Return Grupuri(0, "LINE", 8, layer, 10, x1, 20, y1, 11, x2, 21, y2)
    End Function

    ''' <summary>A dimension between (x1, 0) and (x2, 0), with its text, or only its measurement when text is empty.</summary>
    Private Shared Function Cota(ByVal layer As String, ByVal text As String, ByVal masura As Double, ByVal x1 As Double, ByVal x2 As Double) As String
        Return Grupuri(0, "DIMENSION", 8, layer, 10, x2, 20, 1, 11, (x1 + x2) / 2, 21, 1, 70, 32, 1, text, 42, masura, 13, x1, 23, 0, 14, x2, 24, 0)
    End Function

    Private Shared Function PoliliniaInchisa(ByVal layer As String, ByVal ParamArray xy() As Double) As String
        Dim s As String = Grupuri(0, "LWPOLYLINE", 8, layer, 90, xy.Length \ 2, 70, 1)
        For i As Integer = 0 To xy.Length - 1 Step 2
            s &= Grupuri(10, xy(i), 20, xy(i + 1))
        Next
        Return s
    End Function

    Private Shared Function Text(ByVal layer As String, ByVal x As Double, ByVal y As Double, ByVal inaltime As Double, ByVal valoare As String) As String
        Return Grupuri(0, "TEXT", 8, layer, 10, x, 20, y, 40, inaltime, 1, valoare)
    End Function

    ''' <summary>Shows the form with the drawing loaded, as frmCalculCantitate docks it.</summary>
    Private Sub Incarca(ByVal dxf As String)
        File.WriteAllText(_fisier, dxf)
        _frm = New frmCadImport(_ds)
        _frm.LoadFile(_fisier)
        _frm.Show()
        Application.DoEvents()
        Imagine().Refresh()
    End Sub

#End Region

#Region " The form's controls "

    Private Function Imagine() As Control
        Return _frm.Controls.Find("cadImagine", True)(0)
    End Function

    Private Function Element(ByVal nume As String) As ToolStripItem
        For Each bara As String In {"tsbLinii", "tsbbcontrol"}
            Dim ts As ToolStrip = DirectCast(_frm.Controls.Find(bara, True)(0), ToolStrip)
            If ts.Items.ContainsKey(nume) Then Return ts.Items(nume)
        Next
        Throw New ArgumentException(nume)
    End Function

    Private Function Calcul() As String
        Return Element("txtUltimaValoare").Text
    End Function

    ''' <summary>The screen point of a drawing point, for a drawing whose entities span (0, 0) to (10, 10).</summary>
    Private Function PeEcran(ByVal x As Double, ByVal y As Double) As Point
        Dim r As RectangleF = _frm.ImageRectangleF
        Return New Point(CInt(r.Left + x / 10 * r.Width), CInt(r.Top + (10 - y) / 10 * r.Height))
    End Function

    Private Sub Mouse(ByVal eveniment As String, ByVal p As Point, ByVal clicuri As Integer)
        GetType(Control).GetMethod(eveniment, BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(Imagine(), New Object() {New MouseEventArgs(MouseButtons.Left, clicuri, p.X, p.Y, 0)})
        Application.DoEvents()
    End Sub

    Private Sub DubluClic(ByVal x As Double, ByVal y As Double)
        Mouse("OnMouseDoubleClick", PeEcran(x, y), 2)
    End Sub

#End Region

    ' Lines (0,0)-(3,4) and (0,5)-(2,5), a closed 2x2 square at (6,6), a line (10,0)-(10,10) and a text.
    Private Shared ReadOnly Plan As String = Dxf(
        Linie("Pereti", 0, 0, 3, 4),
        Linie("Pereti", 0, 5, 2, 5),
        PoliliniaInchisa("Pereti", 6, 6, 8, 6, 8, 8, 6, 8),
        Linie("Pereti", 10, 0, 10, 10),
        Text("Texte", 4, 1, 0.5, "abc"))

    <Fact>
    Public Sub CautaFaraSimbol_AdunaCotelePeLayer_SiAdaugaRandul()
        ' A dimension's own measurement, a text on "Cote @2" (read as "Cote"), another layer and a
        ' line on the layer.
        Incarca(Dxf(
            Cota("Cote", "", 2.5, 0, 2.5),
            Cota("Cote @2", "1.25", 1.25, 3, 4.25),
            Cota("Alt", "9", 9, 0, 9),
            Linie("Cote", 0, 0, 10, 10)))
        Dim cbLayere As ToolStripComboBox = DirectCast(Element("cbLayere"), ToolStripComboBox)
        Assert.Equal(New Object() {"Cote", "Cote @2", "Alt"}, cbLayere.Items.Cast(Of Object)().ToArray())
        cbLayere.SelectedItem = "Cote"
        Element("txtCauta").Text = "Cautare dupa simbolul dimensiunii"

        Element("btnCauta").PerformClick()
        Assert.Equal("3.75", Calcul())

        Dim adaugat As DataRow = Nothing
        AddHandler _frm.RandAdaugat, Sub(ByRef dr As DataRow) adaugat = dr
        Element("tsbAddLiniePlus").PerformClick()
        Dim rand As DataRow = _ds.Tables("dtSir").Rows(0)
        Assert.Same(rand, adaugat)
        Assert.Equal({"0", "1", "+", "3.75"}, {rand("Tip").ToString(), rand("Pozitie").ToString(), rand("TipExplicat").ToString(), rand("Sir").ToString()})
        Assert.Equal("", Calcul())

        ' OK writes a new string over the row just added.
        Element("txtUltimaValoare").Text = "2*3"
        Element("btnOKSet").PerformClick()
        Assert.Equal("2*3", rand("Sir"))
        Assert.Equal(1, _ds.Tables("dtSir").Rows.Count)
    End Sub

    <Fact>
    Public Sub CautaDupaSimbol_IaCoteleCeIncepCuEl()
        ' "\A1;" is a formatting prefix the search drops; "12.50" does not start with "2".
        Incarca(Dxf(
            Cota("Cote", "2.50", 2.5, 0, 2.5),
            Cota("Cote", "12.50", 12.5, 0, 12.5),
            Cota("Cote", "\A1;2.10", 2.1, 0, 2.1),
            Cota("Alt", "2.75", 2.75, 0, 2.75)))
        DirectCast(Element("cbLayere"), ToolStripComboBox).SelectedItem = "Cote"
        Element("txtCauta").Text = "2"

        Element("btnCauta").PerformClick()

        Assert.Equal("4.6", Calcul())
    End Sub

    <Fact>
    Public Sub EntitatiAlese_SeScriuCuOperatorul()
        Incarca(Plan)

        DubluClic(1.5, 2)
        Assert.Equal("5", Calcul())
        Element("tsbPlus").PerformClick()
        Assert.Equal("5+", Calcul())
        ' The square's edge: a closed polyline counts its closing side too.
        DubluClic(7, 6)
        Assert.Equal("5+8", Calcul())
        ' After a number the last operator goes before the next value.
        DubluClic(4.4, 1.25)
        Assert.Equal("5+8+abc", Calcul())
    End Sub

    <Fact>
    Public Sub DreptunghiDeSelectie_AdunaEntitatileCuprinse()
        Incarca(Plan)

        ' A rectangle from (-0.5, 5.5) to (3.5, -0.1) holds the two lines at the left, 5 and 2 long.
        DubluClic(-0.5, 5.5)
        Mouse("OnMouseMove", PeEcran(3.5, -0.1), 0)
        Mouse("OnMouseUp", PeEcran(3.5, -0.1), 1)

        Assert.Equal("7", Calcul())
    End Sub

    <Fact>
    Public Sub LiteraCuShift_SeScrie()
        Incarca(Plan)

        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(Imagine(), New Object() {New KeyEventArgs(Keys.A Or Keys.Shift)})

        Assert.Equal("A", Calcul().ToUpperInvariant())
    End Sub
End Class
