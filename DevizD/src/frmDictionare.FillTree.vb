' Shows the terms of the SQL-backed dictionaries in a grid, with a tree of dictionaries above it,
' each with six resource-category child nodes. Constructors are private, so callers go through
' getInstance: one overload keeps a shared list of forms keyed by resource symbol, and the other
' keeps a single form. MySetup fills the tree, loads the terms into _dtTermeni, adds a computed
' type abbreviation and binds the grid. When a resource symbol is set, the form switches to a
' single-resource view. Option Compare Text makes the string comparisons here case-insensitive,
' including the symbol lookup in getInstance.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmDictionare
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cached forms, one per resource symbol. A disposed form stays in the list until a later
    ''' getInstance call for the same symbol finds it and replaces it.
    ''' </summary>
    Private Shared aaa As New List(Of frmDictionare)

    Public ReadOnly Property SimbolResursa() As String
        Get
            Return _simbolResursa
        End Get
    End Property

    Public ReadOnly Property codTermen() As Int64
        Get
            ' Reads the codTermen cell of the grid's current row, or returns -1 when no row is
            ' current.
            If dgvAliasuri.CurrentRow IsNot Nothing Then Return CType(dgvAliasuri.CurrentRow.Cells("codTermen").Value, Int64)
            Return -1
        End Get
    End Property

    Private _simbolResursa As String = ""
    Private _codResursa As Int64 = -1
    ''' <summary>
    ''' Filled in each constructor with the grid columns that are visible right after
    ''' InitializeComponent and Formatare, in grid column order.
    ''' </summary>
    Private _lstColoane As New List(Of DataGridViewColumn)
    ''' <summary>
    ''' Declared WithEvents so its ColumnChanging handler is wired at creation; fillTermeniDictionar
    ''' detaches it temporarily.
    ''' </summary>
    Private WithEvents _dtTermeni As New dsDictionare.TermeniDataTable


    ''' <summary>
    ''' Used for a single-resource form. The symbol is stored after Formatare runs, so formatting
    ''' does not depend on it.
    ''' </summary>
    Private Sub New(ByVal SimbolResursa As String, ByVal tipresursa As enum_TipResursaSelectat)
        MyBase.New()
        InitializeComponent()
        Formatare()
        _simbolResursa = SimbolResursa
        _tipResursa = tipresursa


        ' Also records each visible column's current header text in _dictHeaderColoane; this loop
        ' is repeated in every constructor.
        For Each coloana As DataGridViewColumn In dgvAliasuri.Columns
            If coloana.Visible Then
                _lstColoane.Add(coloana)
                _dictHeaderColoane.Add(coloana, coloana.HeaderText)
            End If
        Next

    End Sub
    Private Sub New(ByVal tipresursa As enum_TipResursaSelectat)
        MyBase.New()
        InitializeComponent()
        Formatare()
        _tipResursa = tipresursa


        For Each coloana As DataGridViewColumn In dgvAliasuri.Columns
            If coloana.Visible Then
                _lstColoane.Add(coloana)
                _dictHeaderColoane.Add(coloana, coloana.HeaderText)
            End If
        Next

    End Sub

    Private Sub New()
        MyBase.New()
        InitializeComponent()
        Formatare()


        For Each coloana As DataGridViewColumn In dgvAliasuri.Columns
            If coloana.Visible Then
                _lstColoane.Add(coloana)
                _dictHeaderColoane.Add(coloana, coloana.HeaderText)
            End If
        Next

    End Sub

    Private Sub Formatare()
        trvDictionare.Font = SetariFormatare.FontTabele
        txtDenumireOriginala.Font = SetariFormatare.FontTabele
        txtAlias.Font = SetariFormatare.FontTabele
        SetariFormatare.FormateazaDataGridViewExport(dgvAliasuri)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtDenumireOriginala.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtAlias.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly

    End Sub

    ''' <summary>
    ''' Looks up an existing form by symbol only, so a later call with the same symbol but a
    ''' different tipresursa returns the form created with the first type. An empty symbol matches a
    ''' cached form whose symbol is also empty.
    ''' </summary>
    Public Overloads Shared Function getInstance(ByVal simbolResursa As String, ByVal tipresursa As enum_TipResursaSelectat) As frmDictionare
        Dim ceva As frmDictionare = Nothing
        For Each cevame As frmDictionare In aaa
            If cevame.SimbolResursa = simbolResursa Then
                ceva = cevame
                Exit For
            End If
        Next
        If ceva Is Nothing Then
            If simbolResursa = "" Then
                ceva = New frmDictionare(tipresursa)
                aaa.Add(ceva)
            Else
                ceva = New frmDictionare(simbolResursa, tipresursa)
                aaa.Add(ceva)
            End If
        ElseIf ceva.IsDisposed Then
            aaa.Remove(ceva)
            ceva = New frmDictionare(simbolResursa, tipresursa)
            aaa.Add(ceva)
        End If

        Return ceva
    End Function
    ''' <summary>
    ''' Keeps a separate single form in _instanta, apart from the symbol-keyed list, and recreates
    ''' it once it is disposed.
    ''' </summary>
    Public Overloads Shared Function getInstance() As frmDictionare
        If _instanta Is Nothing OrElse _instanta.IsDisposed Then
            _instanta = New frmDictionare()
        End If
        Return _instanta
    End Function

    Private Sub fillTermeniDictionar()
        Dim sqlString As String = ""
        Dim sqlMaterial As String = utilDictionar.getSQLDictionarMateriale
        Dim sqlManopera As String = utilDictionar.getSQLDictionarManopera()
        Dim sqlUtilaj As String = utilDictionar.getSQLDictionarUtilaj()
        Dim sqlTransport As String = utilDictionar.getSQLDictionarTransport()
        Dim sqlVariante As String = utilDictionar.getSQLDictionarVariante()
        Dim sqlNormaCompusa As String = utilDictionar.getSQLDictionarNormaCompusa()

        ' With no symbol, all six category queries are joined with UNION ALL, so their select
        ' lists must line up in column count and type. With a symbol, only the query for
        ' _tipResursa is used, filtered on that query's own table alias.
        If _simbolResursa = "" Then
            sqlString = sqlVariante & vbNewLine & _
                        vbNewLine & vbNewLine & _
                        "UNION ALL " & vbNewLine & _
                        vbNewLine & _
                        vbNewLine & _
                        sqlNormaCompusa & vbNewLine & _
                        vbNewLine & vbNewLine & _
                        "UNION ALL " & vbNewLine & _
                        vbNewLine & _
                        vbNewLine & _
                        sqlMaterial & vbNewLine & _
                        vbNewLine & vbNewLine & _
                        "UNION ALL " & vbNewLine & _
                        vbNewLine & _
                        vbNewLine & _
                        sqlManopera & vbNewLine & _
                        vbNewLine & vbNewLine & _
                        "UNION ALL " & vbNewLine & _
                        vbNewLine & _
                        vbNewLine & _
                        sqlUtilaj & vbNewLine & _
                        vbNewLine & vbNewLine & _
                        "UNION ALL " & vbNewLine & _
                        vbNewLine & _
                        vbNewLine & _
                        sqlTransport

        Else
            Select Case _tipResursa
                Case enum_TipResursaSelectat.variante
                    sqlString = sqlVariante & " WHERE TV.Simbol=@simbol"
                Case enum_TipResursaSelectat.norme_compuse
                    sqlString = sqlNormaCompusa & " WHERE TNC.Simbol=@simbol"

                Case enum_TipResursaSelectat.material
                    sqlString = sqlMaterial & " WHERE MT.codEx=@simbol"
                Case enum_TipResursaSelectat.manopera
                    sqlString = sqlManopera & " WHERE M.codEx=@simbol"
                Case enum_TipResursaSelectat.utilaj
                    sqlString = sqlUtilaj & " WHERE U.codEx=@simbol"
                Case enum_TipResursaSelectat.transport
                    sqlString = sqlTransport & " WHERE T.codEx=@simbol"
            End Select

        End If
        Dim da As New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        ' The parameter is added only in symbol mode, matching the @simbol filter added above.
        If _simbolResursa <> "" Then da.SelectCommand.Parameters.AddWithValue("@simbol", _simbolResursa)
        ' Clearing first stops rows from piling up when the terms are loaded more than once.
        _dtTermeni.Clear()
        da.Fill(_dtTermeni)

        ' The handler is detached so that writing the strResursaNull placeholder into null Resursa
        ' cells does not run the ColumnChanging logic. It is reattached after the loop.
        RemoveHandler _dtTermeni.ColumnChanging, AddressOf _dtTermeni_ColumnChanging
        For Each dr As dsDictionare.TermeniRow In _dtTermeni.Select
            If dr.IsResursaNull Then dr.Resursa = strResursaNull
        Next
        AddHandler _dtTermeni.ColumnChanging, AddressOf _dtTermeni_ColumnChanging
    End Sub

    ''' <summary>
    ''' Builds a root node "Dictionare" with one child per Dictionar row, tagged with its
    ''' codDictionar. Under each child it adds six category nodes, each tagged with its
    ''' enum_TipResursaSelectat value.
    ''' </summary>
    Private Sub fillTree()
        Dim sqlString As String = "SELECT codDictionar, Denumire  FROM Dictionar"
        Dim da As New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        Dim dtDictionare As New DataTable
        da.Fill(dtDictionare)
        trvDictionare.Nodes.Clear()
        Dim D As TreeNode
        Dim N1, N2, N3, N4, N5 As TreeNode

        Dim trn As TreeNode = trvDictionare.Nodes.Add("Dictionare")
        For Each dr As DataRow In dtDictionare.Select
            D = New TreeNode(dr("Denumire").ToString)
            D.Tag = dr("codDictionar")

            N5 = New TreeNode("Norme")
            N5.Tag = enum_TipResursaSelectat.variante
            D.Nodes.Add(N5)

            N4 = New TreeNode("Norme compuse")
            N4.Tag = enum_TipResursaSelectat.norme_compuse
            D.Nodes.Add(N4)

            N1 = New TreeNode("Material")
            N1.Tag = enum_TipResursaSelectat.material
            D.Nodes.Add(N1)

            N2 = New TreeNode("Manopera")
            N2.Tag = enum_TipResursaSelectat.manopera
            D.Nodes.Add(N2)

            N3 = New TreeNode("Utilaj")
            N3.Tag = enum_TipResursaSelectat.utilaj
            D.Nodes.Add(N3)

            ' N4 is reused here; the "Norme compuse" node was already added, so reassigning the
            ' variable does not affect it.
            N4 = New TreeNode("Transport")
            N4.Tag = enum_TipResursaSelectat.transport
            D.Nodes.Add(N4)


            trn.Nodes.Add(D)
        Next
        ' Selecting the root starts the tree at the full list instead of one dictionary or
        ' category.
        trvDictionare.SelectedNode = trn
    End Sub

    Private _dictHeaderColoane As New Dictionary(Of DataGridViewColumn, String)

    ''' <summary>
    ''' Order matters: terms are loaded before the TipStr expression is set and before the grid is
    ''' bound to _dtTermeni.
    ''' </summary>
    Private Sub MySetup()
        fillTree()

        fillTermeniDictionar()

        ' Nested IIFs map each Tip value to a short label. For example, a row whose Tip equals
        ' enum_TipCodTermen.material shows 'mat', and a Tip matching none of the six listed values
        ' shows 'norma'.
        _dtTermeni.TipStrColumn.Expression = "IIF(Tip=" & enum_TipCodTermen.material & ", 'mat', IIF(Tip=" & enum_TipCodTermen.manopera & ", 'man', IIF(Tip=" & enum_TipCodTermen.utilaj & ", 'uti', IIF(Tip=" & enum_TipCodTermen.transport & ", 'tra', IIF(Tip=" & enum_TipCodTermen.variante & ", 'var', IIF(Tip=" & enum_TipCodTermen.norme_compuse & ", 'lista', 'norma'))))))"

        ' AutoGenerateColumns is off, so only the designer's columns are shown and they bind
        ' through their DataPropertyName.
        dgvAliasuri.AutoGenerateColumns = False
        dgvAliasuri.DataSource = _dtTermeni

        ' In single-resource mode the tree is hidden, and the Resursa, TipStr and Simbol columns
        ' are hidden because every row belongs to the same resource. The Dictionar column and the
        ' bottom panel are shown instead.
        If _simbolResursa <> "" Then
            trvDictionare.Visible = False
            dgvtbc_Dictionar.Visible = True
            pnlBottom.Visible = True
            dgvtbc_Resursa.Visible = False
            dgvtbc_TipStr.Visible = False
            dgvtbc_Simbol.Visible = False
        End If
        ' Attached only after DataSource is set, so the binding itself runs without this handler.
        AddHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged

        umpleCmsCapTabel()
        ' The Denumire column takes up the width left over by the other columns.
        dgvtbc_Denumire.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Dim filtre As New Dictionary(Of String, String)
    Public Sub afiseazaResurse(ByVal tip As enum_TipResursaSelectat)

    End Sub


End Class
