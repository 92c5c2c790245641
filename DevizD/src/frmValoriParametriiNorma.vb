' Lets the user keep one or more named sets of values for a composite norm's parameters, either
' when the norm is added to an estimate or when an estimate position is recalculated. On Load,
' fillParametrii reads the parameter definitions into _dtParametrii, which dgvParam shows.
' fillGridParametrii then builds dgvParametrii with one column per parameter and a formula row,
' and either creates a first set or reads the stored ones. Each set is both a column of
' _dtParametrii named after it and a group of _dtSetValori rows keyed by codParametruNC and
' DenumireSet, and dgvParam_CellEndEdit keeps the two in step while recomputing formula
' parameters. On accept, proceseazaParametrii evaluates every set, builds SirulCalculNC and writes
' a calculation text for each article; in recalculation modes salveazaSeturiValori also replaces
' the stored values. Option Compare Text makes the = and <> string operators below ignore letter
' case.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Validare

Imports Garneto.ExprParser

Public Class frmValoriParametriiNorma


    ''' <summary>
    ''' Only the first constructor sets this. fillParametrii uses it in add mode, and fillContinut
    ''' uses it to select the articles whose calculation text is written.
    ''' </summary>
    Private _codNormaCompusa As Long
    ''' <summary>
    ''' Backs dgvParametrii with one string column per parameter, named "Denumire [Simbol] [UM]",
    ''' and a first row holding each parameter's formula. WithEvents lets
    ''' _dtParametriiGrid_ColumnChanging screen every value written to it.
    ''' </summary>
    Private WithEvents _dtParametriiGrid As DataTable
    ''' <summary>
    ''' Holds the parameter definitions read by fillParametrii, plus one string column per value
    ''' set, named after the set. Several handlers pass a dgvParam column index as an ordinal of
    ''' this table, so the two column orders must line up.
    ''' </summary>
    Public _dtParametrii As dsNormeCompuse.ParametriiNCDataTable
    ''' <summary>
    ''' One row per parameter and set (codParametruNC, DenumireSet, Valoare). This is the copy
    ''' salveazaSeturiValori writes. dgvParam_CellEndEdit, realizeazaModificari, redenumireUnitate
    ''' and stergereSetParametri keep it in step with the set columns of _dtParametrii.
    ''' </summary>
    Public _dtSetValori As dsNormeCompuse.Valori_ParametriNCDataTable
    ''' <summary>
    ''' Maps a bracketed symbol such as "[L]" to the text typed in its initial-value box.
    ''' tb_TextChanged fills it, and calculFormule substitutes it into a formula.
    ''' </summary>
    Dim _listaSimboluri As Hashtable
    ''' <summary>
    ''' Articles of the composite norm, refilled by fillContinut each time refacereSir runs.
    ''' </summary>
    Private WithEvents _ContinutNormaCompusa As New dsNormeCompuse.ContinutNormaCompusaDataTable

    ''' <summary>
    ''' Per-set listing built by refacereSir and exposed through SirulCalculNC.
    ''' </summary>
    Dim sirCalculNC As String
    Dim _destinatieParametrii As enum_DestinatieParametrii

    ''' <summary>
    ''' Lets the caller read the set values after the dialog. fillParametrii replaces this table on
    ''' every load, so earlier references go stale.
    ''' </summary>
    Public ReadOnly Property SetValori() As dsNormeCompuse.Valori_ParametriNCDataTable
        Get

            Return _dtSetValori
        End Get
    End Property

    ''' <summary>
    ''' Selects the table fillParametrii reads and the path btnAccepta_Click follows.
    ''' AdaugareInDeviz reads the norm's own definitions; the other two read the copies kept for an
    ''' estimate position or a settlement.
    ''' </summary>
    Public Enum enum_DestinatieParametrii
        AdaugareInDeviz = 0
        RecalculareDeviz = 1
        RecalculareDecont = 2
    End Enum

    Private _codDeviz As Long
    Private _codGrupResursa As Long
    Private _PozitieInDeviz As Long
    Private _codDecont As Long

    ''' <summary>
    ''' Row of dgvParametrii taken as the current set. Row 0 holds the formulas, so sets start at 1.
    ''' The same number is shown after the name in tbDenUnit.
    ''' </summary>
    Private _indexSetParam As Integer = 1
    ''' <summary>
    ''' Name read in the constructor. PrefixUnit takes its first word for new set names.
    ''' </summary>
    Private _denumireNC As String

    ''' <summary>
    ''' Maps set name to symbol to evaluated value, as text. proceseazaParametrii fills it, and
    ''' refacereSir evaluates each article quantity against every set in it.
    ''' </summary>
    Private _paramCalculati As Dictionary(Of String, Dictionary(Of String, String))

    ''' <summary>
    ''' Lets a caller read or replace the evaluated sets. proceseazaParametrii overwrites it on each
    ''' run.
    ''' </summary>
    Public Property ParametriiCalculati As Dictionary(Of String, Dictionary(Of String, String))
        Get
            Return _paramCalculati
        End Get
        Set(value As Dictionary(Of String, Dictionary(Of String, String)))
            _paramCalculati = value
        End Set
    End Property

    Public ReadOnly Property SirulCalculNC() As String
        Get
            Return sirCalculNC
        End Get
    End Property

    ''' <summary>
    ''' Maps set name to a Hashtable of symbol to formula, with the brackets replaced by values.
    ''' Only symbols whose text contains "[" appear, which is how refacereSir tells formula
    ''' parameters from plain ones.
    ''' </summary>
    Dim _paramCalculatiSirCalcul As Hashtable

    ''' <summary>
    ''' Maps set name to symbol to either the typed value (for a parameter without formula) or the
    ''' formula text. proceseazaParametrii rebuilds it in Pozitie order.
    ''' </summary>
    Dim h As New Dictionary(Of String, Dictionary(Of String, String))
    ''' <summary>
    ''' Names of the value sets in the order proceseazaParametrii processes them. Each name must
    ''' also be a column of _dtParametrii, since that column is read for every parameter.
    ''' </summary>
    Public NumeSeturiValori As New List(Of String)
    ''' <summary>
    ''' Ordinal threshold that btnAccepta_Click uses in recalculation modes: columns past it count
    ''' as value sets. It starts at 7, and fillGridParametrii adds one for each key column it hides,
    ''' so with all six present it becomes 13.
    ''' </summary>
    Public numarColoaneFixe As Integer = 7


    ''' <summary>
    ''' Add-to-estimate mode. Reads the norm's name for tbDenUnit and the set prefix; the grids are
    ''' filled later, on Load.
    ''' </summary>
    Public Sub New(ByVal codNormaCompusa As Long)

        ' Acest apel este cerut de Windows Form Designer.
        InitializeComponent()
        formatareGrid()
        Me._codNormaCompusa = codNormaCompusa
        Me._destinatieParametrii = enum_DestinatieParametrii.AdaugareInDeviz

        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim strSql As String = "SELECT Denumire FROM NormaCompusa WHERE codNormaCompusa=" & codNormaCompusa
        _denumireNC = utilDB.executeScalar(strSql, conn).ToString
        tbDenUnit.Text = _denumireNC & " " & _indexSetParam

        _indexSetParam = 1
        ' Adaugă orice iniţializare după apelul InitializeComponent().

        _listaSimboluri = New Hashtable
    End Sub

    ''' <summary>
    ''' Recalculation of one estimate position, identified by estimate, resource group and position.
    ''' The name comes from that GrupResursa row, and the stored sets are read on Load.
    ''' </summary>
    Public Sub New(ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long)

        ' Acest apel este cerut de Windows Form Designer.
        InitializeComponent()
        formatareGrid()
        Me._codDeviz = codDeviz
        Me._codGrupResursa = codGrupResursa
        Me._PozitieInDeviz = PozitieInDeviz
        Me._destinatieParametrii = enum_DestinatieParametrii.RecalculareDeviz


        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim strSql As String = "SELECT Denumire FROM GrupResursa WHERE codDeviz=" & codDeviz & " AND codGrupResursa = " & codGrupResursa & " AND PozitieInDeviz=" & PozitieInDeviz
        _denumireNC = utilDB.executeScalar(strSql, conn).ToString
        tbDenUnit.Text = _denumireNC & " " & _indexSetParam


        ' Adaugă orice iniţializare după apelul InitializeComponent().
        _listaSimboluri = New Hashtable
    End Sub

    Private Sub formatareGrid()
        SetariFormatare.FormateazaDataGridViewExport(dgvParam)
    End Sub

    ''' <summary>
    ''' First whitespace-separated word of the name, used as the prefix of new set names. For
    ''' example, "Wall brick" gives "Wall", so sets become "Wall1", "Wall2" and so on. An empty name
    ''' gives "Unit".
    ''' </summary>
    Private ReadOnly Property PrefixUnit() As String
        Get
            If _denumireNC.Length > 0 Then
                Return _denumireNC.Split()(0)
            End If

            Return "Unit"

        End Get
    End Property


    ''' <summary>
    ''' Reloads everything for the current mode. The three tables are created anew, so any sets held
    ''' before are dropped, and fillGridParametrii then builds both grids and the first sets.
    ''' </summary>
    Public Sub fillParametrii()
        _dtParametrii = New dsNormeCompuse.ParametriiNCDataTable
        _dtParametriiGrid = New DataTable
        _dtSetValori = New dsNormeCompuse.Valori_ParametriNCDataTable
        Dim strSql As String = ""
        Select Case _destinatieParametrii
            Case enum_DestinatieParametrii.AdaugareInDeviz
                ' ISNULL turns a missing formula into an empty string, which the many
                ' Formula.Equals(String.Empty) tests rely on. DenumireLista joins name, symbol and
                ' unit for display.
                strSql = "SELECT    codNormaCompusa, codParametruNC, " & _
                "   Denumire, Simbol, UM, ISNULL(Formula, '') AS Formula, Denumire +'   ['+ISNULL(Simbol,'') + ']' + '   (' + ISNULL(UM,'') +')' AS DenumireLista" & vbCrLf & _
                "FROM ParametriiNC" & vbCrLf & _
                "WHERE codNormaCompusa=" & Me._codNormaCompusa & vbCrLf & _
                "ORDER BY Pozitie"
            Case enum_DestinatieParametrii.RecalculareDecont
                strSql = "SELECT    codDecont, codDeviz, codGrupResursa, codParametruNC, PozitieInDeviz, " & _
                "   Denumire, Simbol, UM, ISNULL(Formula, '') AS Formula, Denumire +'   ['+ISNULL(Simbol,'') + ']' + '   (' + ISNULL(UM,'') +')' AS DenumireLista" & vbCrLf & _
                "FROM ParametriiNC_GrupResursaDecont" & vbCrLf & _
                "WHERE codDecont=" & _codDecont & " AND codDeviz = " & _codDeviz & " AND codGrupResursa=" & _codGrupResursa & _
                "   AND PozitieInDeviz = " & _PozitieInDeviz & vbCrLf & _
                "ORDER BY Pozitie"
            Case enum_DestinatieParametrii.RecalculareDeviz
                strSql = "SELECT    codDeviz, codGrupResursa, codParametruNC, PozitieInDeviz, " & _
                "   Denumire, Simbol, UM, ISNULL(Formula, '') AS Formula, Denumire +'   ['+ISNULL(Simbol,'') + ']' + '   (' + ISNULL(UM,'') +')' AS DenumireLista" & vbCrLf & _
                "FROM ParametriiNC_GrupResursa" & vbCrLf & _
                "WHERE codDeviz = " & _codDeviz & " AND codGrupResursa=" & _codGrupResursa & _
                "   AND PozitieInDeviz = " & _PozitieInDeviz & vbCrLf & _
                "ORDER BY Pozitie"
        End Select
        Dim daParam As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        daParam.Fill(_dtParametrii)

        ' Sorting the view by Pozitie makes dgvParam list the parameters in their defined order.
        _dtParametrii.DefaultView.Sort = "Pozitie"

        ' The handler is detached while dgvParametrii is rebound, so filling the grid does not
        ' call realizeazaModificari for rows that have no set name yet. It is attached only here,
        ' not through Handles, so the first RemoveHandler does nothing.
        RemoveHandler dgvParametrii.CellValueChanged, AddressOf dgvParametrii_CellValueChanged
        fillGridParametrii()
        AddHandler dgvParametrii.CellValueChanged, AddressOf dgvParametrii_CellValueChanged

    End Sub

    ''' <summary>
    ''' Binds dgvParam to the parameter view, hides the key columns, and builds dgvParametrii with
    ''' one column per parameter whose first row shows the formulas. In add mode it then creates the
    ''' first set; in estimate mode it reads the stored sets and adds a first one when none exist.
    ''' </summary>
    Private Sub fillGridParametrii()
        Dim rows() As DataRow
        rows = _dtParametrii.Select()

        ' For an empty parameter table GetUpperBound(0) is -1, which gives empty arrays and a
        ' formula row with no cells.
        Dim numeParamAdd(rows.GetUpperBound(0)) As Object
        Dim strFormulaAdd(rows.GetUpperBound(0)) As Object
        Dim stSetValAdd(rows.GetUpperBound(0)) As Object
        Dim codParam(rows.GetUpperBound(0)) As Long

        Me.dgvParam.DataSource = _dtParametrii.DefaultView

        ' Each hidden key column raises numarColoaneFixe by one.
        If Me.dgvParam.Columns.Contains("codNormaCompusa") Then
            Me.dgvParam.Columns("codNormaCompusa").Visible = False
            numarColoaneFixe += 1
        End If
        If Me.dgvParam.Columns.Contains("codParametruNC") Then
            Me.dgvParam.Columns("codParametruNC").Visible = False
            numarColoaneFixe += 1
        End If
        If Me.dgvParam.Columns.Contains("codDecont") Then
            Me.dgvParam.Columns("codDecont").Visible = False
            numarColoaneFixe += 1
        End If
        If Me.dgvParam.Columns.Contains("codDeviz") Then
            Me.dgvParam.Columns("codDeviz").Visible = False
            numarColoaneFixe += 1
        End If
        If Me.dgvParam.Columns.Contains("codGrupResursa") Then
            Me.dgvParam.Columns("codGrupResursa").Visible = False
            numarColoaneFixe += 1
        End If

        If Me.dgvParam.Columns.Contains("PozitieInDeviz") Then
            Me.dgvParam.Columns("PozitieInDeviz").Visible = False
            numarColoaneFixe += 1
        End If

        If Me.dgvParam.Columns.Contains("DenumireLista") Then
            Me.dgvParam.Columns("DenumireLista").Visible = False

        End If

        If Me.dgvParam.Columns.Contains("ValoareDeTest") Then
            Me.dgvParam.Columns("ValoareDeTest").Visible = False
        End If
        If Me.dgvParam.Columns.Contains("Pozitie") Then
            Me.dgvParam.Columns("Pozitie").Visible = False
        End If

        With Me.dgvParam
            With .Columns("Denumire")
                .DisplayIndex = 0
                .ReadOnly = True
                .DefaultCellStyle.BackColor = Color.LightGray
            End With
            With .Columns("Simbol")
                .DisplayIndex = 1
                .ReadOnly = True
                .DefaultCellStyle.BackColor = Color.LightGray
                .DefaultCellStyle.Font = New System.Drawing.Font("Courier New", 8, FontStyle.Regular)
            End With
            With .Columns("UM")
                .DisplayIndex = 2
                .ReadOnly = True
                .DefaultCellStyle.BackColor = Color.LightGray
            End With
            With .Columns("Formula")
                .DisplayIndex = 3
                .ReadOnly = True
                .DefaultCellStyle.BackColor = Color.LightGray
                .DefaultCellStyle.Font = New System.Drawing.Font("Courier New", 8, FontStyle.Regular)
            End With
        End With

        Dim dr As DataGridViewRow

        For Each dr In dgvParam.Rows
            ' A parameter with a formula is computed, so its whole row is locked.
            If Not dr.Cells("Formula").Value.ToString.Equals(String.Empty) Then
                dr.ReadOnly = True
            End If
        Next


        For i As Integer = 0 To rows.GetUpperBound(0)
            Dim drParametru As DataRow
            drParametru = rows(i)
            ' The column name is "Denumire [Simbol] [UM]". Two parameters with the same three
            ' values would give the same name, which DataColumnCollection.Add rejects with
            ' DuplicateNameException. tb_TextChanged later reads the first bracket pair of this
            ' name as the symbol.
            _dtParametriiGrid.Columns.Add(drParametru("Denumire").ToString & " [" & drParametru("Simbol").ToString & "] [" & drParametru("UM").ToString & "]", Type.GetType("System.String"))

            numeParamAdd(i) = drParametru("Formula").ToString()
            stSetValAdd(i) = ""
            codParam(i) = CLng(drParametru("codParametruNC"))
        Next
        ' numeParamAdd holds the formulas, so this single row becomes formula row 0.
        _dtParametriiGrid.Rows.Add(numeParamAdd)
        dgvParametrii.DataSource = Nothing
        dgvParametrii.DataSource = _dtParametriiGrid
        _indexSetParam = 1
        For Each col As DataGridViewColumn In dgvParametrii.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            ' Tag keeps codParametruNC, matched by position, so the grid columns must follow the
            ' order of the parameter rows. dgvParametrii_CellValueChanged reads the Tag back.
            col.Tag = codParam(col.Index)
        Next
        If dgvParametrii.Rows.Count >= 1 Then
            Dim dgvHeaderCell As New DataGridViewRowHeaderCell
            dgvHeaderCell.Value = "Formula"
            dgvParametrii.Rows(0).HeaderCell = dgvHeaderCell
        End If

        If _destinatieParametrii = enum_DestinatieParametrii.AdaugareInDeviz Then
            ' Example: a norm named "Wall brick" starts with one set, "Wall1", whose plain
            ' parameters are all 1.
            adaugaSetValori(PrefixUnit & "1")
        ElseIf _destinatieParametrii = enum_DestinatieParametrii.RecalculareDeviz Then
            citesteSeturiValori()
            If _dtSetValori.Rows.Count = 0 Then
                adaugaSetValori(PrefixUnit & "1")
            End If
        End If

        dgvParametrii.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        For Each col As DataGridViewColumn In dgvParam.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub
    ''' <summary>
    ''' Starts at the first set, loads both grids and their sets, then writes the caption.
    ''' </summary>
    Private Sub frmValoriParametriiNorma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _indexSetParam = 1
        fillParametrii()

        creeazaTitlu()
    End Sub

    ''' <summary>
    ''' Loads the stored sets of this estimate position. Each distinct set name becomes a column of
    ''' _dtParametrii, filled from the matching Valoare rows. The set cells of formula parameters
    ''' are then locked and greyed.
    ''' </summary>
    Private Sub citesteSeturiValori()
        _dtSetValori = getDtSetValori(_codDeviz, _codGrupResursa, _PozitieInDeviz)

        Dim dtSeturiValori As DataTable = getDenumiriSeturi(_codDeviz, _codGrupResursa, _PozitieInDeviz)
        For Each dr As DataRow In dtSeturiValori.Select()

            Dim denumireSet As String = dr("DenumireSet").ToString
            _dtParametrii.Columns.Add(denumireSet, GetType(String))
            ' Mono's bound grid generates no column for it (as in adaugaSetValori).
            If Not dgvParam.Columns.Contains(denumireSet) Then dgvParam.Columns.Add(New DataGridViewTextBoxColumn With {.Name = denumireSet, .DataPropertyName = denumireSet, .HeaderText = denumireSet})
            Me.NumeSeturiValori.Add(denumireSet)


            For Each dRow As DataRow In _dtParametrii.Select()
                Try
                    ' Select returns an empty array when no value is stored for this parameter and
                    ' set, so indexing it throws the IndexOutOfRangeException handled below.
                    dRow(denumireSet) = _dtSetValori.Select("codParametruNC=" & dRow("codParametruNC").ToString & " AND DenumireSet = '" & denumireSet & "'")(0)("Valoare")
                Catch ex As System.IndexOutOfRangeException
                    ' A missing plain value defaults to 1. A missing formula value is recomputed
                    ' for the whole column by dgvParam_CellEndEdit, which receives the table's
                    ' column and row positions as grid indices.
                    If (String.IsNullOrEmpty(dRow("formula").ToString())) Then
                        dRow(denumireSet) = 1
                    ElseIf (String.IsNullOrEmpty(dRow(denumireSet).ToString())) Then
                        dgvParam_CellEndEdit(dgvParam, New System.Windows.Forms.DataGridViewCellEventArgs(_dtParametrii.Columns.IndexOf(denumireSet), (dRow.Table.Rows.IndexOf(dRow))))
                    End If
                End Try
            Next

        Next

        For Each dgvr As DataGridViewRow In dgvParam.Rows
            If (Not String.IsNullOrEmpty(dgvr.Cells("formula").Value.ToString())) Then
                For Each dgvc As DataGridViewColumn In dgvParam.Columns
                    If dgvc.Index > dgvParam.Columns("Formula").Index Then
                        dgvr.Cells(dgvc.Index).ReadOnly = True
                        dgvr.Cells(dgvc.Index).Style.BackColor = Color.LightGray
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads every stored value row for one estimate position, all sets together.
    ''' </summary>
    Public Shared Function getDtSetValori(ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long) As dsNormeCompuse.Valori_ParametriNCDataTable
        Dim dtValori As New dsNormeCompuse.Valori_ParametriNCDataTable
        Dim strSql As String = "SELECT * FROM Valori_ParametriNC WHERE codGrupResursa = " & codGrupResursa & vbCrLf & _
                               "   AND codDeviz = " & codDeviz & " AND PozitieInDeviz = " & PozitieInDeviz
        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        da.Fill(dtValori)
        Return dtValori
    End Function
    ''' <summary>
    ''' Distinct set names stored for one estimate position. No ORDER BY is given, so the database
    ''' fixes the order.
    ''' </summary>
    Public Shared Function getDenumiriSeturi(ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long) As DataTable
        Dim strSql As String = "SELECT DISTINCT DenumireSet FROM Valori_ParametriNC WHERE codGrupResursa = " & codGrupResursa & vbCrLf & _
                               "   AND codDeviz = " & codDeviz & " AND PozitieInDeviz = " & PozitieInDeviz
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        da.Fill(dt)

        Return dt
    End Function
    ''' <summary>
    ''' Same result computed in memory: one row per distinct DenumireSet, in the order first seen.
    ''' AdaugareUnSetValori uses it so that sets not yet saved also count as taken names.
    ''' </summary>
    Public Shared Function getDenumiriSeturi(ByVal dtSeturiValori As DataTable) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("DenumireSet")
        For Each dr0 As DataRow In dtSeturiValori.Select()
            If dt.Select("DenumireSet = '" & dr0("DenumireSet").ToString & "'").Length = 0 Then
                Dim dr As DataRow = dt.NewRow
                dr("DenumireSet") = dr0("DenumireSet").ToString
                dt.Rows.Add(dr)
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Searches each panel in flpPInit one level down and returns the initial-value text box that
    ''' has focus, or Nothing when none does.
    ''' </summary>
    Public Function TextBoxCuFocus() As TextBox
        For Each c As Control In flpPInit.Controls
            For Each c0 As Control In c.Controls
                If c0.Focused Then
                    If TypeOf c0 Is TextBox Then
                        Return CType(c0, TextBox)
                    End If
                End If
            Next
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' Creates a set: one _dtSetValori row per parameter with value 1, a matching column in
    ''' _dtParametrii, and a recompute of the formula parameters for that column.
    ''' </summary>
    Private Sub adaugaSetValori(ByVal denumireSet As String)

        Dim valori(_dtParametrii.Rows.Count - 1) As Object
        Dim index As Integer = 0

        For Each dr0 As DataRow In _dtParametrii.Select()

            Dim codValoareParam As Long = 1
            If _dtSetValori.Rows.Count > 0 Then
                ' Each new row takes the current maximum plus one, so with an empty table three
                ' parameters get codes 1, 2 and 3. salveazaSeturiValori only sorts by these codes
                ' and does not write them.
                codValoareParam = CLng(_dtSetValori.Compute("MAX(codValoareParametru)", "")) + 1
            End If
            _dtSetValori.AddValori_ParametriNCRow(_codDeviz, _codGrupResursa, CLng(dr0("codParametruNC")), codValoareParam, denumireSet, _PozitieInDeviz, 1)
            valori(index) = 1
            index = index + 1

        Next

        _dtParametrii.Columns.Add(denumireSet, GetType(String))
        ' This relies on the bound grid having generated the new column as soon as the table
        ' column was added; Mono's grid generates none, so the column is added as it would be.
        If Not dgvParam.Columns.Contains(denumireSet) Then dgvParam.Columns.Add(New DataGridViewTextBoxColumn With {.Name = denumireSet, .DataPropertyName = denumireSet, .HeaderText = denumireSet})
        formatareDgCol(dgvParam.Columns(denumireSet))

        For Each dr As DataRow In _dtParametrii.Select()
            If String.IsNullOrEmpty(dr("Formula").ToString()) Then
                dr(denumireSet) = 1
            Else
                ' Formula parameters keep value 1 in _dtSetValori until the recompute below
                ' overwrites it.
                realizeazaModificari(CLng(dr("codParametruNC")), denumireSet, 1)
            End If
        Next

        ' One call of dgvParam_CellEndEdit recomputes every formula row of the column, so the loop
        ' stops at the first plain parameter. With no plain parameter, the formula cells stay
        ' empty. The grid column index is used as the table ordinal.
        For i As Integer = 0 To _dtParametrii.Rows.Count - 1
            If String.IsNullOrEmpty(_dtParametrii.Rows(i)("Formula").ToString()) Then
                dgvParam_CellEndEdit(New Object, New System.Windows.Forms.DataGridViewCellEventArgs(dgvParam.Columns(denumireSet).Index, i))
                Exit For
            End If

        Next

        ' Refreshes the formula result in the current dgvParametrii row.
        calculFormule()
        Me.NumeSeturiValori.Add(denumireSet)
    End Sub

    ''' <summary>
    ''' Evaluates one formula shown in the calculated-parameters panel with the current initial
    ''' values. The result goes into dgvParametrii row _indexSetParam, in the column whose formula
    ''' row matches the formula text.
    ''' </summary>
    Private Sub calculFormule()
        Dim formula As String = String.Empty

        Dim textboxCalcul As TextBox = Nothing

        For Each ctrl As Control In flpPCalc.Controls
            For Each child As Control In ctrl.Controls
                If TypeOf child Is TextBox Then
                    ' The loop keeps overwriting formula, so the text of the last matching box
                    ' wins.
                    If CType(child, TextBox).Name.EndsWith("Val") Then Continue For
                    formula = CType(child, TextBox).Text
                End If
            Next
        Next

        If dgvParametrii.RowCount > 0 Then
            For Each dgvcell As DataGridViewCell In dgvParametrii.Rows(0).Cells
                ' Example: formula "[L]*[H]" with [L]=2 and [H]=3 becomes "2*3" before mcCalc
                ' evaluates it. An evaluation error leaves the cell unchanged, and only the first
                ' matching column is updated.
                If dgvcell.Value.ToString.Equals(formula) Then
                    For Each nume As String In _listaSimboluri.Keys
                        formula = formula.Replace(nume, _listaSimboluri(nume).ToString)
                    Next
                    Dim calc As New mcCalc()
                    Try
                        Dim rezultat As Double = calc.evaluate(formula)
                        dgvParametrii.Rows(_indexSetParam).Cells(dgvcell.ColumnIndex).Value = rezultat.ToString
                    Catch ex As Exception
                    End Try
                    Return
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds both side panels from dgvParametrii. Each formula column gets a read-only box
    ''' showing its formula; each other column gets an editable box holding the current set's value.
    ''' It also locks the last grid row and tags the current row with its header text.
    ''' </summary>
    Private Sub modificaSetValori()
        flpPCalc.Controls.Clear()
        flpPInit.Controls.Clear()
        For Each col As DataGridViewColumn In dgvParametrii.Columns
            ' daca unitatea respectiva are in prima linie o formula
            If (dgvParametrii.Rows(0).Cells(col.Index).Value.ToString() <> "") Then
                dgvParametrii.Rows(dgvParametrii.Rows.Count - 1).Cells(col.Index).ReadOnly = True
                dgvParametrii.Rows(dgvParametrii.Rows.Count - 1).Cells(col.Index).Style.BackColor = System.Drawing.Color.LightGray
                ' partea de calcul cu formule
                Dim flp As New FlowLayoutPanel
                flp.Size = New System.Drawing.Size(150, 50)
                Dim lblNumeParam As New Label
                lblNumeParam.AutoSize = False
                lblNumeParam.Width = 190
                lblNumeParam.Text = col.Name & ":"
                lblNumeParam.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Dim tbValoare As New TextBox
                tbValoare.Width = 130
                tbValoare.Name = col.Name
                tbValoare.Text = dgvParametrii.Rows(0).Cells(col.Index).Value.ToString()
                tbValoare.ReadOnly = True
                tbValoare.BackColor = SystemColors.Info
                tbValoare.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                flp.Controls.Add(lblNumeParam)
                flp.Controls.Add(tbValoare)
                flpPCalc.Controls.Add(flp)


            Else
                ' Plain columns get the editable colour, which dgvParametrii_SelectionChanged uses
                ' to spot empty values.
                dgvParametrii.Rows(dgvParametrii.Rows.Count - 1).Cells(col.Index).ReadOnly = True
                dgvParametrii.Rows(dgvParametrii.Rows.Count - 1).Cells(col.Index).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                ' partea cu parametrii initiali
                Dim flp As New FlowLayoutPanel
                flp.Size = New System.Drawing.Size(150, 50)
                Dim lblNumeParam As New Label
                lblNumeParam.AutoSize = False
                lblNumeParam.Width = 100
                lblNumeParam.Text = col.Name & ":"
                lblNumeParam.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Dim tbValoare As New TextBox
                tbValoare.Width = 140
                ' The box is named after the column, e.g. "Length [L] [m]", and tb_TextChanged
                ' takes "[L]" from that name as the symbol key.
                tbValoare.Name = col.Name
                tbValoare.Text = dgvParametrii.Rows(_indexSetParam).Cells(tbValoare.Name).Value.ToString()
                tbValoare.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                AddHandler tbValoare.Enter, AddressOf tb_Enter
                AddHandler tbValoare.TextChanged, AddressOf tb_TextChanged
                flp.Controls.Add(lblNumeParam)
                flp.Controls.Add(tbValoare)
                flpPInit.Controls.Add(flp)
            End If
        Next col

        ' The header text becomes the row's Tag, which dgvParametrii_CellValueChanged passes on as
        ' the set name.
        Me.dgvParametrii.Rows(_indexSetParam).Tag = dgvParametrii.Rows(_indexSetParam).HeaderCell.Value

    End Sub

    ''' <summary>
    ''' Styles a set column: bold monospace, right-aligned, with a two-decimal number format.
    ''' </summary>
    Private Sub formatareDgCol(ByVal dgcol As DataGridViewColumn)
        With dgcol.DefaultCellStyle
            .Font = New System.Drawing.Font("Courier New", 8, FontStyle.Bold)
            .Alignment = DataGridViewContentAlignment.TopRight
            .Format = "{0:N2}"
        End With
    End Sub


    ''' <summary>
    ''' Every value written into the dgvParametrii table must be numeric. Other text brings a
    ''' message, and the proposed value is replaced by the current one, so the cell keeps its old
    ''' value. Numbers are normalised by Optim.FormatareNumar.
    ''' </summary>
    Private Sub _dtParametriiGrid_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtParametriiGrid.ColumnChanging
        Dim valoare As String = e.ProposedValue.ToString
        If Not IsNumeric(valoare) Then
            MessageBox.Show("Trebuie introdus un numar!")
            e.ProposedValue = e.Row(e.Column.ColumnName)
        Else
            e.ProposedValue = Optim.FormatareNumar(e.ProposedValue.ToString)
        End If

    End Sub

    ''' <summary>
    ''' Turns the set columns into the symbol maps in h and evaluates them into _paramCalculati and
    ''' _paramCalculatiSirCalcul. It then builds the calculation text; refacereSir reads both maps,
    ''' so they must be set first.
    ''' </summary>
    Sub proceseazaParametrii()
        h.Clear()
        For Each col As String In NumeSeturiValori
            Dim dictionar1 As New Dictionary(Of String, String)()
            For Each dr As DataRow In _dtParametrii.Select(String.Empty, "Pozitie")
                If dr("Formula").ToString().Trim().Equals(String.Empty) Then
                    ' A duplicate symbol among the parameters would make Dictionary.Add throw
                    ' ArgumentException.
                    dictionar1.Add(dr("Simbol"), dr(col))
                Else
                    dictionar1.Add(dr("Simbol"), dr("Formula"))
                End If
            Next
            h.Add(col, dictionar1)
        Next
        _paramCalculati = calculeazaParametrii(h)
        _paramCalculatiSirCalcul = calculeazaParametriiSirCalcul(h)

        sirCalculNC = refacereSir()
    End Sub

    ''' <summary>
    ''' Reads the articles linked to the norm with their quantities, adding this estimate and
    ''' position and fixed zeros for the remaining columns. The table is cleared first, so repeated
    ''' calls do not pile up rows.
    ''' </summary>
    Private Sub fillContinut()
        'PENTRU TOATE ARTICOLELE DIN NORMA COMPUSA FOLOSIND DATELE DIN LINKUL NORMA COMPUSA
        Dim strSql As String = ""
        strSql &= "SELECT " & Me._codDeviz & " AS codDeviz, " & Me._PozitieInDeviz & " AS PozitieInDeviz, " & _
        "LNCV.codNormaCompusa, " & _
        "LNCV.codVarianta AS codResursa, " & _
        "LNCV.Pozitie, " & _
        "CAST(LNCV.Pozitie AS varchar) +'.' AS PozitieStr, " & _
        "V.Simbol AS Simbol, " & _
        "V.Denumire AS Denumire," & vbCrLf & vbTab & _
        "V.UM, " & _
        "LNCV.Cantitate, " & _
        0L & " AS Tip, " & _
         "0 AS Reteta, " & _
         "0 AS PozitieReteta, " & _
         "0 AS codParinte, " & _
        "LNCV.CereMaterialLista " & vbCrLf & _
        "FROM Link_NormaCompusa_Variante LNCV INNER JOIN Variante V ON LNCV.codVarianta = V.codVarianta " & vbCrLf & _
        "WHERE LNCV.codNormaCompusa=" & Me._codNormaCompusa & vbCrLf

        Dim daCont As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        Me._ContinutNormaCompusa.Clear()

        daCont.Fill(_ContinutNormaCompusa)
    End Sub

    ''' <summary>
    ''' Builds two texts. The returned one lists, per set, each symbol with its value, or with its
    ''' formula and result. For each article it also builds a block that evaluates the article's
    ''' quantity against every set and totals the results, then stores that block through
    ''' AdaugareSirCalculArticoleNorma.
    ''' </summary>
    Public Function refacereSir() As String
        Dim rez As New StringBuilder
        Dim rezCalcul As Decimal = 0
        Dim strNume, formula As String
        strNume = String.Empty
        formula = String.Empty
        Dim rez1 As Decimal = 0
        Dim listaParam As New ArrayList()
        Dim listaParam2 As New ArrayList()

        For Each s As String In h.Keys
            listaParam.Add(s)
        Next

        For Each s As String In listaParam
            rez.Append(s)
            rez.Append(": ")
            listaParam2.Clear()
            For Each p1 As String In h(s).Keys
                listaParam2.Add(p1)
            Next
            'adaugarea formulelor
            For Each p2 As String In listaParam2
                ' Only formula parameters have an entry in _paramCalculatiSirCalcul. Its value is
                ' the formula with values substituted, evaluated here as a Decimal, or 0 when it
                ' cannot be parsed.
                If CType(_paramCalculatiSirCalcul(s), Hashtable)(p2) IsNot Nothing Then
                    strNume = CType(_paramCalculatiSirCalcul(s), Hashtable)(p2).ToString()

                    Try
                        Dim RPNParserr As New Garneto.ExprParser.RPNParser
                        Dim arlist2 As ArrayList = RPNParserr.GetPostFixNotation(strNume, Type.GetType("System.Decimal"), False)
                        rez1 = CDec(RPNParserr.EvaluateRPN(arlist2, Type.GetType("System.Decimal"), Nothing))
                    Catch
                        rez1 = 0
                    End Try
                    formula = h(s)(p2).ToString()

                    ' Appends a tab-indented "[p] = formula = result". RoundIfDecimal leaves
                    ' non-numeric text, such as the formula, as it is.
                    rez.Append("" & vbTab & vbTab & vbTab & "[" & p2 & "]" & " = " & RoundIfDecimal(formula) & " = " & RoundIfDecimal(rez1))
                    rezCalcul += rez1
                    rez.Append("; ")
                Else
                    formula = h(s)(p2).ToString()

                    rez.Append("" & vbTab & vbTab & vbTab & "[" & p2 & "]" & " = " & RoundIfDecimal(formula))
                    rez.Append("; ")
                End If
            Next
            rez.Append(Environment.NewLine)
        Next
        ' Reloaded here so the article blocks use the current links.
        fillContinut()

        Dim nrZero As Integer
        Dim nrZeroalt As Integer
        Dim nrSpatii As Integer
        Dim totalRow As New StringBuilder

        For Each rowNC As DataRow In Me._ContinutNormaCompusa.Rows

            rezCalcul = 0
            totalRow.Remove(0, totalRow.Length)
            ' The article quantity may contain bracketed symbols; each set substitutes its values
            ' into it below.
            strNume = rowNC("Cantitate").ToString
            totalRow.Append("Cantitatea articolului = " & RoundIfDecimal(strNume))
            totalRow.Append(Environment.NewLine)

            listaParam.Clear()

            For Each numeSet As String In _paramCalculati.Keys
                listaParam.Add(numeSet)
            Next
            'sortam Setul ca sa applyim formulele sa fie calculate de la Unit3 la Unit1  pentru ca formulele scrise in general iau valorile  sau Unit3 sa fie Unit1 repalce Unit2 dupa UnitN replece Unit(N-1)
            listaParam.Reverse()
            For Each setCalcul As String In listaParam

                Dim valid As Boolean = True
                ' Brackets are replaced by the set's computed values. An unknown symbol yields a
                ' message text instead, which then fails to parse and counts as 0.
                Dim formulaCalculata As String = inlocuiesteParamCuValori(strNume, _paramCalculati(setCalcul), valid)

                Try
                    Dim RPNParserr As New Garneto.ExprParser.RPNParser
                    Dim arlist2 As ArrayList = RPNParserr.GetPostFixNotation(formulaCalculata, Type.GetType("System.Decimal"), False)
                    rez1 = CDec(RPNParserr.EvaluateRPN(arlist2, Type.GetType("System.Decimal"), Nothing))
                Catch
                    rez1 = 0
                End Try

                totalRow.Append(formulaCalculata)
                ' Pads the expression to 101 characters. A 20-character expression gets 81 spaces,
                ' so " = " starts in the same column on every line; an expression longer than 100
                ' characters gets none.
                For i As Integer = 0 To 100 - formulaCalculata.Length
                    totalRow.Append(" ")
                Next
                rezCalcul += rez1
                totalRow.Append(" = " & RoundIfDecimal(rez1))
                totalRow.Append(Environment.NewLine)
            Next
            'totaluri
            For nrZero = 0 To 100
                ' Draws a rule of 101 "=" characters, then the total aligned under the results.
                ' The 98 spaces before "ROT" also make 101 characters, so the second total lines
                ' up too.
                totalRow.Append("=")
            Next
            totalRow.Append(Environment.NewLine)
            For nrZeroalt = 0 To 100
                totalRow.Append(" ")
            Next
            totalRow.Append(" = " & RoundIfDecimal(rezCalcul))
            totalRow.Append(Environment.NewLine)
            For nrSpatii = 0 To 97
                totalRow.Append(" ")
            Next
            totalRow.Append("ROT")
            totalRow.Append(" = " & RoundIfDecimal(rezCalcul))

            ' Each article gets its own UPDATE and transaction.
            AdaugareSirCalculArticoleNorma(totalRow.ToString, CLng(rowNC("codNormaCompusa")), _
                CLng(rowNC("codResursa")), CInt(rowNC("Pozitie")))

        Next

        Return rez.ToString
    End Function

    ''' <summary>
    ''' Rounds numeric text with frmOptiuniRorunjire.ValoareRotunjita and returns any other text
    ''' unchanged.
    ''' </summary>
    Private Function RoundIfDecimal(ByVal valoare As String) As String
        If IsNumeric(valoare) Then
            Return frmOptiuniRorunjire.ValoareRotunjita(valoare)
        Else
            Return valoare
        End If
    End Function

    ''' <summary>
    ''' Stores one article's calculation text in its Link_NormaCompusa_Variante row, passing the
    ''' text as a parameter. On failure the transaction is rolled back and the exception rethrown;
    ''' the connection is closed either way.
    ''' </summary>
    Private Sub AdaugareSirCalculArticoleNorma(ByVal sirCalculArt As String, ByVal codNormaCompusa As Long, ByVal codVarianta As Long, ByVal pozitie As Integer)
        Dim conex As New SqlConnection(utilDB.dataBaseConnectionString)

        Dim comand As SqlCommand = conex.CreateCommand()
        Dim NumeTabela As String = String.Empty
        conex.Open()

        Dim tran As SqlTransaction = conex.BeginTransaction("AdaugareSirCalculArticleNorma")

        Try
            comand.Transaction = tran
            NumeTabela = "UPDATE Link_NormaCompusa_Variante SET sirCalcul = @sirCalcul WHERE codNormaCompusa = " & codNormaCompusa & " AND codVarianta = " & codVarianta & " AND Pozitie = " & pozitie
            comand.CommandText = NumeTabela

            comand.Parameters.Clear()

            comand.Parameters.Add("@sirCalcul", SqlDbType.NVarChar).Value = sirCalculArt.ToString

            comand.ExecuteNonQuery()
            tran.Commit()

            ' Setting DialogResult closes the form when it is shown modally, so any
            ' proceseazaParametrii run with at least one article ends with result OK.
            DialogResult = DialogResult.OK

        Catch ex As Exception

            tran.Rollback()
            Throw ex

        Finally
            conex.Close()
        End Try
    End Sub

    ''' <summary>
    ''' For each set, evaluates every entry with calculParam against that set's own map and stores
    ''' the Decimal as text. The per-entry valid flag is discarded.
    ''' </summary>
    Private Function calculeazaParametrii(ByVal SeturiParametriiCuFormule As Dictionary(Of String, Dictionary(Of String, String))) As Dictionary(Of String, Dictionary(Of String, String))
        Dim SeturiParametriiCalculati As New Dictionary(Of String, Dictionary(Of String, String))
        For Each denumireSet As String In SeturiParametriiCuFormule.Keys
            Dim parametriiCuFormule As Dictionary(Of String, String) = SeturiParametriiCuFormule(denumireSet)
            Dim parametriiCalculati As New Dictionary(Of String, String)

            For Each denumire As String In parametriiCuFormule.Keys
                Dim valid As Boolean = True
                parametriiCalculati.Add(denumire, calculParam(parametriiCuFormule(denumire).ToString, parametriiCuFormule, valid))
            Next

            SeturiParametriiCalculati.Add(denumireSet, parametriiCalculati)

        Next

        Return SeturiParametriiCalculati
    End Function

    ''' <summary>
    ''' Works like calculeazaParametrii but keeps the substituted expression text, and only for
    ''' entries containing "[".
    ''' </summary>
    Private Function calculeazaParametriiSirCalcul(ByVal SeturiParametriiCuFormule As Dictionary(Of String, Dictionary(Of String, String))) As Hashtable
        Dim SeturiParametriiCalculati As New Hashtable
        For Each denumireSet As String In SeturiParametriiCuFormule.Keys
            Dim parametriiCuFormule As Dictionary(Of String, String) = SeturiParametriiCuFormule(denumireSet)
            Dim parametriiCalculati As New Hashtable

            For Each denumire As String In parametriiCuFormule.Keys
                Dim valid As Boolean = True
                If parametriiCuFormule(denumire).ToString.Contains("[") Then
                    parametriiCalculati.Add(denumire, calculParamSirCalcul(parametriiCuFormule(denumire).ToString, parametriiCuFormule, valid))
                End If
            Next

            SeturiParametriiCalculati.Add(denumireSet, parametriiCalculati)

        Next

        Return SeturiParametriiCalculati
    End Function

    ''' <summary>
    ''' Adds up one formula evaluated in each set. For example, a quantity "[L]" with L=2 in one set
    ''' and L=5 in another gives 7.
    ''' </summary>
    Public Shared Function calculFormulaCant(ByVal formula As String, ByVal hash As Dictionary(Of String, Dictionary(Of String, String)), Optional ByVal valid As Boolean = True) As Decimal
        Dim valoare As Decimal = 0

        For Each nume As String In hash.Keys
            valoare = valoare + calculParam(formula, hash(nume), valid)
        Next

        Return valoare
    End Function

    ''' <summary>
    ''' Shared by three buttons. In recalculation modes, every set column must give a value to each
    ''' parameter without formula; the sets are then processed and saved, and the form closes with
    ''' OK. In add mode, sets with any missing value are dropped and the rest processed, and only
    ''' the button whose text is "OK" sets the result.
    ''' </summary>
    Private Sub btnAccepta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccepta.Click, btnOK.Click, btnAdaugare.Click
        If dgvParam.Columns.Count <= 4 Then
            MessageBox.Show("Trebuie sa introduceti un set de valori!")
            Exit Sub
        End If
        ' validarea celulelor care sunt goale si nu au formula denumirea tabelei si linia


        If Me._destinatieParametrii <> enum_DestinatieParametrii.AdaugareInDeviz Then
            For Each col As DataColumn In _dtParametrii.Columns
                ' Ordinals past numarColoaneFixe are taken as set columns.
                If col.Ordinal > numarColoaneFixe Then
                    For Each r As DataRow In _dtParametrii.Rows
                        If r("Formula").ToString.Equals(String.Empty) AndAlso r(col.Ordinal).ToString.Equals(String.Empty) Then
                            MessageBox.Show("Trebuie sa completati toate campurile de text din zona parametrii initiali!", "", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            Exit Sub
                        End If
                    Next
                End If
            Next
            proceseazaParametrii()
            salveazaSeturiValori()

            DialogResult = DialogResult.OK

        ElseIf _destinatieParametrii = enum_DestinatieParametrii.AdaugareInDeviz Then
            Dim listaSetValori As New List(Of DataColumn)
            Dim exista As Boolean
            For Each col As DataColumn In _dtParametrii.Columns
                ' In add mode, set columns are taken as those past ordinal 5.
                If col.Ordinal > 5 Then
                    exista = True
                    For Each r As DataRow In _dtParametrii.Rows
                        If r("Formula").ToString.Equals(String.Empty) AndAlso r(col.Ordinal).ToString.Equals(String.Empty) Then
                            exista = False
                        End If
                    Next
                    If exista = False Then
                        listaSetValori.Add(col)
                    End If
                End If
            Next

            ' Sets are removed after the scan, since removing a column while enumerating the
            ' collection would throw InvalidOperationException.
            For Each colId As DataColumn In listaSetValori
                stergereSetParametri(colId)
            Next
            proceseazaParametrii()
            If CType(sender, Button).Text.Equals("OK") Then
                Me.DialogResult = DialogResult.OK
            Else
                ' For the other two buttons, the value of the first parameter without formula in
                ' the first set column is cleared, and the handler returns.
                For Each col As DataColumn In _dtParametrii.Columns
                    If col.Ordinal > 5 Then
                        For Each r As DataRow In _dtParametrii.Rows
                            If r("Formula").ToString.Equals(String.Empty) Then
                                r(col.Ordinal) = String.Empty
                                Exit Sub
                            End If
                        Next
                    End If
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Evaluates a formula for one set. UtilInv.ParseExpresieNumaiVal first expands it until no
    ''' known "[symbol]" remains, and mcCalc evaluates the result. The formula is then rebuilt
    ''' through inlocuiesteParamCuValori and, when every symbol was found, evaluated again as a
    ''' Decimal by the RPN parser, whose result is returned. Formulas must not refer to themselves,
    ''' directly or through others, or the expansion never ends.
    ''' </summary>
    Public Shared Function calculParam(ByVal formula As String, ByVal Parametrii As Dictionary(Of String, String), ByRef valid As Boolean) As Decimal
        Dim dec1 As Decimal = 0

        'In cazul in care in Formula exista param fara formula facem urmatoarele
        Dim formulaParsata As String = UtilInv.ParseExpresieNumaiVal(formula, Parametrii)

        While Parametrii.Any(Function(c) formulaParsata.Contains("[" & c.Key & "]"))
            formulaParsata = UtilInv.ParseExpresieNumaiVal(formulaParsata, Parametrii)
        End While

        Dim val As Double
        Dim calc As New mcCalc
        val = calc.evaluateMessageboxError(formulaParsata)
        dec1 = CDec(val)

        Dim str As String = inlocuiesteParamCuValori(formula, Parametrii, valid)

        ' With an unknown symbol, valid is False and the mcCalc result from above is returned
        ' instead.
        If valid = True Then

            Try

                Dim RPNParserr As New Garneto.ExprParser.RPNParser
                Dim arlist2 As ArrayList = RPNParserr.GetPostFixNotation(str, Type.GetType("System.Decimal"), False)
                dec1 = CDec(RPNParserr.EvaluateRPN(arlist2, Type.GetType("System.Decimal"), Nothing))

            Catch
                ' A parse failure gives 0 and marks the formula invalid for the caller.
                valid = False
                Return 0
            End Try
        End If
        Return dec1
    End Function

    ''' <summary>
    ''' Returns the formula text with symbols replaced by their computed values, or the not-found
    ''' message.
    ''' </summary>
    Public Shared Function calculParamSirCalcul(ByVal formula As String, ByVal Parametrii As Dictionary(Of String, String), ByRef valid As Boolean) As String
        Dim str As String = String.Empty
        str = inlocuiesteParamCuValori(formula, Parametrii, valid)
        Return str
    End Function

    ''' <summary>
    ''' Repeatedly takes the text from the first "[" to the first "]", computes that symbol's value
    ''' with calculParam (recursing through nested formulas) and replaces every occurrence of it.
    ''' Example: "[L]*[H]" with L="2" and H="[L]+1" becomes "2*[H]" and then "2*3". If the first "]"
    ''' comes before the first "[", Substring gets a negative length and throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function inlocuiesteParamCuValori(ByVal formula As String, ByVal Parametrii As Dictionary(Of String, String), ByRef valid As Boolean) As String
        Dim strReturn As String = formula
        While strReturn.IndexOf("[") >= 0
            Dim numeParantezat As String = strReturn.Substring(strReturn.IndexOf("["), strReturn.IndexOf("]") - strReturn.IndexOf("[") + 1)
            Dim numeParam As String = numeParantezat.Substring(1)
            numeParam = numeParam.Substring(0, (numeParam.Length() - 1))
            Dim valoare As Decimal
            If Parametrii.ContainsKey(numeParam) Then

                valoare = calculParam(Parametrii(numeParam).ToString, Parametrii, valid)
            Else
                ' An unknown symbol ends the loop with a message in place of the formula, and
                ' valid is False.
                valid = False
            End If
            If Not valid Then
                Return "parametrul " & "[" & numeParantezat & "] nu a fost gasit in lista de parametrii!"
            Else
                strReturn = strReturn.Replace(numeParantezat, valoare.ToString())
            End If
        End While
        ' Reaching this point means every symbol was resolved.
        valid = True
        Return strReturn
    End Function

    ''' <summary>
    ''' Row index under the last right-click in either grid.
    ''' </summary>
    Dim rand As Integer

    ''' <summary>
    ''' On right-click, makes the cell under the pointer current and selected, so the context menu
    ''' acts on it.
    ''' </summary>
    Private Sub dgvParametrii_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvParametrii.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim info As DataGridView.HitTestInfo
            info = dgvParametrii.HitTest(e.X, e.Y)
            rand = info.RowIndex

            If info.RowIndex > -1 AndAlso info.ColumnIndex > -1 Then
                dgvParametrii.CurrentCell = dgvParametrii.Rows(info.RowIndex).Cells(info.ColumnIndex)
                dgvParametrii.CurrentCell.Selected = True
            End If

        End If


    End Sub

    ''' <summary>
    ''' The menu item and the button both add a set.
    ''' </summary>
    Public Sub tsmiAdaugaSetDeValori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugaSetDeValori.Click, btnAddSet.Click
        AdaugareUnSetValori()
    End Sub


    ''' <summary>
    ''' Picks the lowest free name of the form prefix plus number among the sets held in memory; for
    ''' example, with "Unit1" and "Unit3" it takes "Unit2". It then adds the set, greys the rows of
    ''' formula parameters again, and returns the new name.
    ''' </summary>
    Public Function AdaugareUnSetValori() As String

        Dim dtSeturiParam As DataTable = getDenumiriSeturi(_dtSetValori)
        Dim denumireSet As String = PrefixUnit
        For i As Integer = 1 To Integer.MaxValue
            If dtSeturiParam.Select("DenumireSet = '" & PrefixUnit & i.ToString & "'").Length = 0 Then
                denumireSet = PrefixUnit & i.ToString
                Exit For
            End If
        Next
        adaugaSetValori(denumireSet)

        Dim dr As DataGridViewRow

        For Each dr In dgvParam.Rows
            If Not dr.Cells("Formula").Value.ToString.Equals(String.Empty) Then
                dr.ReadOnly = True
                dr.DefaultCellStyle.BackColor = Color.LightGray
            End If
        Next

        Return denumireSet
    End Function


    Public Sub salveazaSeturiValori()
        Dim cnVal As New SqlConnection(utilDB.dataBaseConnectionString)
        cnVal.Open()
        Dim tran As SqlTransaction = cnVal.BeginTransaction
        Dim cmVal As New SqlCommand("", cnVal, tran)

        Try
            ' The stored sets are replaced as a whole: a delete, then the inserts, inside one
            ' transaction. On any error both are rolled back, and the error is passed on to the
            ' caller.
            cmVal.CommandText = "DELETE FROM Valori_ParametriNC WHERE codDeviz = " & Me._codDeviz & " AND codGrupResursa = " & Me._codGrupResursa & " AND PozitieInDeviz = " & Me._PozitieInDeviz
            cmVal.ExecuteNonQuery()
            ' Select() leaves out rows marked deleted by stergereSetParametri, so removed sets are
            ' not written back. Rows go in codValoareParametru order.
            For Each drVal As dsNormeCompuse.Valori_ParametriNCRow In _dtSetValori.Select("", "codValoareParametru")
                ' Each inserted row takes a fresh code from clsGetCod inside the same transaction,
                ' not its in-memory code.
                Dim codValoareParam As Long = New clsGetCod("Valori_ParametriNC", "codValoareParametru", cnVal, tran).getCodMax()

                cmVal.CommandText = "INSERT INTO Valori_ParametriNC (codDeviz, codGrupResursa, codParametruNC, codValoareParametru, DenumireSet, PozitieInDeviz, Valoare)" & vbCrLf & _
                "VALUES (" & Me._codDeviz.ToString & ", " & Me._codGrupResursa.ToString & ", " & drVal.codParametruNC.ToString & _
                ", " & codValoareParam.ToString & ", '" & utilDB.OptimizareStrForSql(drVal.DenumireSet, True) & "', " & Me._PozitieInDeviz.ToString & _
                 ", " & utilDB.VirgulaInPunctDec(drVal.Valoare) & ")"
                cmVal.ExecuteNonQuery()
            Next
            tran.Commit()
        Catch
            tran.Rollback()
            Throw
        Finally
            cnVal.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Attached in fillParametrii. The column's Tag gives codParametruNC and the row's Tag gives
    ''' the set name, which modificaSetValori sets. The edited value updates _dtSetValori and then
    ''' the caption.
    ''' </summary>
    Private Sub dgvParametrii_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If e.RowIndex > -1 And e.ColumnIndex > -1 Then
            realizeazaModificari(CLng(dgvParametrii.Columns(e.ColumnIndex).Tag),
                                dgvParametrii.Rows(e.RowIndex).Tag.ToString(),
                                Optim.getDecimalValue(dgvParametrii.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
            creeazaTitlu()
        End If
    End Sub

    ''' <summary>
    ''' Updates the value of one parameter in one set, and does nothing when that pair has no row.
    ''' </summary>
    Public Sub realizeazaModificari(ByVal codParametru As Long, ByVal denumireSet As String, ByVal valoare As Decimal)

        If _dtSetValori.Select("codParametruNC=" & codParametru & " AND DenumireSet='" & utilDB.OptimizareStrForSql(denumireSet, True) & "'").Length > 0 Then
            Dim dr As dsNormeCompuse.Valori_ParametriNCRow = _dtSetValori.Select("codParametruNC=" & codParametru & " AND DenumireSet='" & utilDB.OptimizareStrForSql(denumireSet, True) & "'")(0)
            dr.BeginEdit()
            dr.Valoare = valoare
            dr.EndEdit()
        End If

    End Sub

    ''' <summary>
    ''' The selected cell's grid column index is used as the _dtParametrii ordinal.
    ''' </summary>
    Private Sub tsmiRedenumesteSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRedenumesteSet.Click
        Me.redenumireUnitate(_dtParametrii.Columns(dgvParam.SelectedCells(0).ColumnIndex).ColumnName)
    End Sub

    ''' <summary>
    ''' Asks for a new set name until the user cancels or a rename succeeds; an unchanged name or
    ''' one already in use shows the dialog again. Because of Option Compare Text, changing only the
    ''' letter case counts as unchanged.
    ''' </summary>
    Public Sub redenumireUnitate(ByVal NumeUnitate As String)
        Dim valoareInitiala As String = NumeUnitate
        Dim dg As New DialogGeneral(GarneTo.Utilitare.enum_tipuriDialog.dialognp0001)
        dg.txtModificare.Text = valoareInitiala
        dg.AcceptButton = dg.btnOK
        Dim necesita_modificari As Boolean = False

        While Not necesita_modificari
            If dg.ShowDialog = Windows.Forms.DialogResult.OK Then
                If dg.txtModificare.Text <> valoareInitiala Then
                    If _dtSetValori.Select("DenumireSet='" & utilDB.OptimizareStrForSql(dg.txtModificare.Text, True) & "'").Length > 0 Then
                        MessageBox.Show("Exista deja un set cu aceasta denumire!")
                    Else
                        ' Stored rows are matched by the old name.
                        For Each dr As dsNormeCompuse.Valori_ParametriNCRow In _dtSetValori.Select("DenumireSet ='" & valoareInitiala & "'")
                            dr.BeginEdit()
                            dr.DenumireSet = utilDB.OptimizareStrForSql(dg.txtModificare.Text, True)
                            dr.EndEdit()
                        Next
                        ' Remove then Add moves the renamed set to the end of NumeSeturiValori,
                        ' and so to the end of the processing order in proceseazaParametrii.
                        Me.NumeSeturiValori.Remove(NumeUnitate)
                        Me.NumeSeturiValori.Add(dg.txtModificare.Text)

                        ' The next line finds the bound grid column under the new name.
                        _dtParametrii.Columns(NumeUnitate).ColumnName = dg.txtModificare.Text

                        formatareDgCol(dgvParam.Columns(dg.txtModificare.Text))

                        Dim drGrid As DataGridViewRow
                        Dim dgc As DataGridViewColumn
                        For Each drGrid In dgvParam.Rows

                            If Not String.IsNullOrEmpty(drGrid.Cells("formula").Value.ToString()) Then

                                For Each dgc In dgvParam.Columns
                                    If dgc.Index > dgvParam.Columns("Formula").Index Then
                                        drGrid.Cells(dgc.Index).ReadOnly = True
                                        drGrid.Cells(dgc.Index).Style.BackColor = Color.LightGray
                                    End If
                                Next

                            End If

                        Next
                        necesita_modificari = True
                    End If
                End If
            Else
                necesita_modificari = True
            End If
        End While
    End Sub

    ''' <summary>
    ''' The selected column's DataPropertyName names the table column to remove.
    ''' </summary>
    Private Sub tsmiStergeSetDeValori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergeSetDeValori.Click
        stergereSetParametri(_dtParametrii.Columns(dgvParam.Columns(dgvParam.SelectedCells(0).ColumnIndex).DataPropertyName))
    End Sub

    ''' <summary>
    ''' Same as the menu command, but for a grid the caller passes in.
    ''' </summary>
    Public Sub stergereUnitate(ByVal grid As DataGridView)
        stergereSetParametri(_dtParametrii.Columns(grid.Columns(grid.SelectedCells(0).ColumnIndex).DataPropertyName))
    End Sub

    ''' <summary>
    ''' Deletes the set's rows from _dtSetValori, then its column and its name. Deleted rows stay in
    ''' the table marked Deleted, which Select leaves out, so the loop ends once all of them are
    ''' marked.
    ''' </summary>
    Private Sub stergereSetParametri(ByVal coloana As DataColumn)
        Dim denumireSet As String = _dtParametrii.Columns(coloana.Ordinal).ColumnName
        While _dtSetValori.Select("DenumireSet='" & denumireSet & "'").Length > 0
            _dtSetValori.Select("DenumireSet='" & denumireSet & "'")(0).Delete()
        End While

        _dtParametrii.Columns.RemoveAt(coloana.Ordinal)
        Me.NumeSeturiValori.Remove(denumireSet)
    End Sub

    ''' <summary>
    ''' Keeps the column-header menu open after an item is clicked, so several columns can be shown
    ''' or hidden in one go.
    ''' </summary>
    Private Sub cmsAntet_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsAntet.Closing
        If (e.CloseReason = ToolStripDropDownCloseReason.ItemClicked) Then e.Cancel = True
    End Sub

    'generaza titlul pornind de la valorile parametrilor initiali

    Private Sub creeazaTitlu()
        ' Lists each dgvParametrii column with the sum of its values in rows from index 2 on.
        ' Empty cells count as 0, and with two rows or fewer every sum is 0.
        Dim sirTitlu As String = _denumireNC & " cu : "
        Dim col As DataGridViewColumn
        Dim val As Decimal
        For Each col In dgvParametrii.Columns
            sirTitlu &= col.Name & "="
            val = 0
            If dgvParametrii.Rows.Count > 2 Then
                For r As Integer = 2 To dgvParametrii.Rows.Count - 1
                    Dim dr As DataGridViewRow
                    dr = dgvParametrii.Rows(r)
                    If dr.Cells(col.Index).Value.ToString = "" Then
                        val += 0
                    Else
                        val += Optim.getDecimalValue(dr.Cells(col.Index).Value)
                    End If
                Next
            End If
            sirTitlu &= val.ToString & ";"
        Next
        lbltitlu.Text = sirTitlu
    End Sub

    ''' <summary>
    ''' Both cancel buttons end the dialog with Cancel.
    ''' </summary>
    Private Sub btnAnuleaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnuleaza.Click, btnCancel.Click

        DialogResult = DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' Position of the last clicked dgvParam cell, shared by btnCalc_Click, tbFormula_TextChanged
    ''' and dgvParam_CellClick. Both start at 0.
    ''' </summary>
    Public indexRand As Integer
    Public indexColoana As Integer


    ''' <summary>
    ''' Opens the input console beside the form and loads tbFormula with the remembered cell's text;
    ''' clicking again while the console is open closes it. Setting tbFormula.Text also writes the
    ''' same text back to that cell through tbFormula_TextChanged.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        If (dgvParam.CurrentCell.ReadOnly) Then
            MessageBox.Show("Selectati o celula editabila din grid!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        tbFormula.Text = dgvParam.Rows(indexRand).Cells(indexColoana).Value.ToString


        dgvParam.CurrentCell = dgvParam.Rows(indexRand).Cells(indexColoana)


        If calc Is Nothing OrElse calc.Visible = False Then
            calc = New frmConsolaInput(Me)
            calc.Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
            calc.Show()
        Else
            calc.Close()
            calc = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Last initial-value box that received focus.
    ''' </summary>
    Public tbActiv As TextBox
    Private Sub tb_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' setam ce textbox este in focus
        tbActiv = CType(sender, TextBox)

    End Sub

    ''' <summary>
    ''' Input console window. While it is not Nothing, cell clicks mirror the cell into tbFormula.
    ''' </summary>
    Dim calc As frmConsolaInput

    ''' <summary>
    ''' Stores the box's value under its bracketed symbol, with empty text counting as "0"; for
    ''' example, a box named "Length [L] [m]" stores under "[L]". It then recomputes the formula.
    ''' </summary>
    Private Sub tb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tb As TextBox = CType(sender, TextBox)

        Dim valoare As String = tb.Text
        If valoare.Equals(String.Empty) Then valoare = "0"
        _listaSimboluri(tb.Name.Substring(tb.Name.IndexOf("["), tb.Name.IndexOf("]") - tb.Name.IndexOf("[") + 1)) = valoare
        calculFormule()
    End Sub

    ''' <summary>
    ''' Closes the input console together with the form.
    ''' </summary>
    Private Sub frmValoriParametriiNorma_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If calc Is Nothing = False AndAlso calc.Visible = True Then
            calc.Close()
            calc = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The selected row becomes the current set. If any of its editable cells is empty, the
    ''' initial-value boxes are set to "1" with their handler detached, so no recompute runs.
    ''' Otherwise the panels are rebuilt, except for row 0, the formula row.
    ''' </summary>
    Private Sub dgvParametrii_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvParametrii.SelectionChanged
        If Me.dgvParametrii.SelectedRows.Count > 0 Then
            _indexSetParam = Me.dgvParametrii.SelectedRows(0).Index
            tbDenUnit.Text = _denumireNC & " " & _indexSetParam
            Dim r As Boolean = False
            For Each d As DataGridViewCell In dgvParametrii.SelectedRows(0).Cells
                If d.Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil AndAlso d.Value.ToString.Trim.Equals(String.Empty) Then

                    r = True
                    Exit For
                End If
            Next
            If (Not r) Then
                If _indexSetParam > 0 Then

                    modificaSetValori()


                End If
            Else
                For Each c As Control In flpPInit.Controls
                    For Each c0 As Control In c.Controls
                        If TypeOf c0 Is TextBox Then
                            RemoveHandler CType(c0, TextBox).TextChanged, AddressOf tb_TextChanged
                            CType(c0, TextBox).Text = "1"
                            AddHandler CType(c0, TextBox).TextChanged, AddressOf tb_TextChanged
                        End If
                    Next
                Next
            End If

        End If
    End Sub


    ''' <summary>
    ''' Checks edits to editable cells only, reading commas as decimal points. Invalid numbers and
    ''' empty text cancel the edit, the latter with a message; text classed as Altceva passes
    ''' unchanged.
    ''' </summary>
    Private Sub dgvParam_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvParam.CellValidating
        If Not dgvParam.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Then
            Dim inEditare As Boolean = dgvParam.IsCurrentCellInEditMode
            Dim answ As RaspunsNumeric = isDecimal(e.FormattedValue.ToString.Replace(",", "."))
            Select Case answ
                Case RaspunsNumeric.NumarNatural, RaspunsNumeric.NumarZecimal, RaspunsNumeric.ZecimalFaraZero
                Case RaspunsNumeric.Altceva
                Case RaspunsNumeric.SirNumericInvalid
                    dgvParam.CancelEdit()
                Case RaspunsNumeric.StringVid
                    dgvParam.CancelEdit()
                    MessageBox.Show("Sunt acceptate doar valori numerice.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
            ' Mono's CancelEdit ends the edit without putting the old value back, and its commit then
            ' stores the refused text: the commit is cancelled, the cell keeping its value.
            If inEditare AndAlso Not dgvParam.IsCurrentCellInEditMode Then e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Right-click picks the menu: the column menu on headers, the grid menu on cells (with rename
    ''' and delete only for columns past index 5), and none elsewhere.
    ''' </summary>
    Private Sub dgvParam_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvParam.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim info As DataGridView.HitTestInfo
            info = Me.dgvParam.HitTest(e.X, e.Y)
            rand = info.RowIndex

            Select Case info.Type

                Case DataGridViewHitTestType.ColumnHeader
                    dgvParam.ContextMenuStrip = cmsAntet

                Case DataGridViewHitTestType.Cell
                    dgvParam.ContextMenuStrip = cmsGrid
                    If info.ColumnIndex > 5 Then
                        tsmiAdaugaSetDeValori.Visible = True
                        tsmiRedenumesteSet.Visible = True
                        tsmiStergeSetDeValori.Visible = True
                    Else
                        tsmiAdaugaSetDeValori.Visible = True
                        tsmiRedenumesteSet.Visible = False
                        tsmiStergeSetDeValori.Visible = False
                    End If
                    If info.RowIndex > -1 Then
                        dgvParam.CurrentCell = dgvParam.Rows(info.RowIndex).Cells(info.ColumnIndex)
                        dgvParam.CurrentCell.Selected = True
                    End If
                Case Else
                    dgvParam.ContextMenuStrip = Nothing
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Runs after an edit. It formats the cell to at most two decimals, fills empty plain values of
    ''' that column with 1, recomputes every formula row of the column, and copies all set values
    ''' back into _dtSetValori. The grid column index is used as the _dtParametrii ordinal.
    ''' </summary>
    Private Sub dgvParam_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvParam.CellEndEdit

        If Not IsDBNull(dgvParam.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
            ' "{0:0.##}" keeps at most two decimals: 3.14159 gives 3.14 and 2.0 gives 2, with the
            ' culture's decimal separator.
            dgvParam.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = String.Format("{0:0.##}", CDbl(dgvParam.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        End If

        For Each dr As DataRow In _dtParametrii.Rows
            If dr("Formula").Equals(String.Empty) AndAlso dr(e.ColumnIndex).ToString.Trim.Equals(String.Empty) Then
                dr(e.ColumnIndex) = 1
            End If
        Next

        For Each dr As DataRow In _dtParametrii.Rows
            If Not dr("Formula").Equals(String.Empty) Then
                Dim formulaParam As String
                formulaParam = dr("Formula").ToString
                For Each drParam As DataRow In _dtParametrii.Rows
                    If drParam("Formula").Equals(String.Empty) Then
                        ' Only symbols of parameters without formula are replaced, so a bracket
                        ' naming another formula parameter stays in the text given to mcCalc.
                        formulaParam = formulaParam.Replace("[" & drParam("Simbol").ToString & "]", drParam(e.ColumnIndex).ToString)
                    End If
                Next
                Dim calc As New mcCalc
                ' aici se modifica celula dupa aceasta valoare

                Try
                    Dim rez As Double
                    ' Commas become dots for mcCalc; if evaluation throws, the cell keeps its
                    ' previous value.
                    rez = calc.evaluate(formulaParam.Replace(",", "."))
                    dr(e.ColumnIndex) = rez.ToString
                Catch ex As Exception
                End Try
            End If

        Next
        ' Refreshes every set, not only the edited one, by looking up each row's parameter and set
        ' column. Rows whose set has no column are left alone.
        For Each dr2 As dsNormeCompuse.Valori_ParametriNCRow In _dtSetValori.Select()
            If _dtParametrii.Columns.Contains(dr2.DenumireSet) Then
                dr2.Valoare = Optim.getDecimalValue(_dtParametrii.Select("codParametruNC=" & dr2.codParametruNC)(0)(dr2.DenumireSet))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the grid from showing its default error
    ''' dialog.
    ''' </summary>
    Private Sub dgvParam_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvParam.DataError

    End Sub

    ''' <summary>
    ''' Writes the console's text into the remembered cell, so typing in tbFormula edits that cell
    ''' directly.
    ''' </summary>
    Private Sub tbFormula_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbFormula.TextChanged
        dgvParam.Rows(indexRand).Cells(indexColoana).Value = tbFormula.Text
    End Sub

    ''' <summary>
    ''' Remembers the clicked position, which is -1 for headers. Once the console exists, the cell
    ''' text is copied into tbFormula, which writes it back to the same cell.
    ''' </summary>
    Private Sub dgvParam_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvParam.CellClick
        indexRand = e.RowIndex
        indexColoana = e.ColumnIndex
        If calc IsNot Nothing Then
            If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then
                tbFormula.Text = dgvParam.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
            End If
        End If
    End Sub

    Private Sub dgvParam_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvParam.CellLeave

        If calc IsNot Nothing Then
            Dim dat As String = tbFormula.Text
            Dim cval As New mcCalc
            If Not tbFormula.Text.Equals(String.Empty) Then


                If e.ColumnIndex > 5 Then

                    Try

                    Catch ex As Exception
                    End Try
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Relocks and greys the set cells of formula rows before each row is painted, so columns added
    ''' later get the same treatment.
    ''' </summary>
    Private Sub dgvParam_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvParam.RowPrePaint
        Dim dr As DataGridViewRow
        Dim dgc As DataGridViewColumn
        If e.RowIndex >= 0 Then
            dr = dgvParam.Rows(e.RowIndex)
            If Not String.IsNullOrEmpty(dr.Cells("formula").Value.ToString()) Then
                For Each dgc In dgvParam.Columns
                    If dgc.Index > dgvParam.Columns("Formula").Index Then
                        dr.Cells(dgc.Index).ReadOnly = True
                        dr.Cells(dgc.Index).Style.BackColor = Color.LightGray
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The four check items of the header menu each show or hide the matching column.
    ''' </summary>
    Private Sub tsmiDenumire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDenumire.CheckedChanged
        If dgvParam.Columns.Contains("Denumire") Then
            Me.dgvParam.Columns("Denumire").Visible = tsmiDenumire.Checked
        End If
    End Sub

    Private Sub tsmiSimbol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSimbol.CheckedChanged
        If dgvParam.Columns.Contains("Simbol") Then
            Me.dgvParam.Columns("Simbol").Visible = tsmiSimbol.Checked
        End If
    End Sub

    Private Sub tsmiUM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiUM.CheckedChanged
        If dgvParam.Columns.Contains("UM") Then
            Me.dgvParam.Columns("UM").Visible = tsmiUM.Checked
        End If

    End Sub

    Private Sub tsmiFormula_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFormula.CheckedChanged
        If dgvParam.Columns.Contains("Formula") Then
            Me.dgvParam.Columns("Formula").Visible = tsmiFormula.Checked
        End If
    End Sub

End Class
