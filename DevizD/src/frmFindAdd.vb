' Implements one lookup dialog that works in many modes, picked by the enum_SursaFindAdd value
' given to a constructor. Each constructor stores its inputs and then calls Mysetup, which shows
' or hides panels for that mode and either loads a fixed list, searches at once, or waits for
' input. Filtrare copies the combo text into _criteriu and hands off to a per-mode Cauta routine.
' That routine uses existaCodEx, filtruCodEx or filtruDenumire and adapterCuParametri to build a
' parameterised SELECT, then binds the new _tabFind to dgvRezultate. A double-click runs
' setareRezultatAles, which copies hidden key columns into the fields behind the read-only
' properties and sets the result to OK; the equipment mode instead writes entered quantities to
' the caller's table and the database when OK is pressed. Option Compare Text makes VB string
' comparisons in this file case-insensitive, including the checkbox-name tests.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports System.ComponentModel
Imports GarneTo.Utilitare

Public Class frmFindAdd
    ''' <summary>
    ''' Mysetup, Filtrare and setareRezultatAles each branch on this value, so a new member needs a
    ''' case in every one of them. parteneri, cautareoferta, resurse and clasecaen share one
    ''' behaviour. The istoric*, coduritehnologice, consultarepreturitransportmateriale and
    ''' consultarepreturiechipatasat members have no Filtrare case and show only the list loaded in
    ''' Mysetup.
    ''' </summary>
    Public Enum enum_SursaFindAdd
        parteneri
        cautareoferta
        resurse
        clasecaen
        conexiunimateriale
        addmateriallistaanexa
        bazapretmaterial
        bazapretutilaj
        addutilajlista
        bazapretmanopera
        bazaprettransport
        consultareofertemateriale
        istoricpreturimanopera
        istoricpreturiutilaj
        istoricpreturitransport
        consultareofertematerialelistaanexe
        consultareoferteutilajelistautilaje
        coduritehnologice
        consultarepreturitransportmateriale
        addechipamentlistaechipamenteatasata
        consultarepreturiechipatasat
        utilajefavorite
    End Enum

    ''' <summary>
    ''' Set by the constructor before Mysetup runs and never changed afterwards; every later
    ''' dispatch reads it.
    ''' </summary>
    Private _sursa As enum_SursaFindAdd
    ''' <summary>
    ''' Result table bound to dgvRezultate. Each search replaces it with a new instance, so the
    ''' grid's columns always match the latest query. In equipment mode it is also the editable list
    ''' whose Cantitate values adaugaEchipamenteLista reads and whose DefaultView filter implements
    ''' the search.
    ''' </summary>
    Private _tabFind As DataTable
    ''' <summary>
    ''' Search text. Filtrare refreshes it from cmbFiltrare before each search, and existaCodEx,
    ''' filtruCodEx, filtruDenumire and setDescriere read it through Criteriu.
    ''' </summary>
    Private _criteriu As String
    ''' <summary>
    ''' Used as both input and output. As input, set by the second constructor, it is the key for
    ''' the history queries, the offer filters and the equipment price list; in CautaOferteMateriale
    ''' the value -1 selects the unfiltered branch, and the checkbox handler treats 0 as a missing
    ''' material. As output, setareRezultatAles overwrites it with the selected row's key.
    ''' </summary>
    Private _codResursa As Long
    ''' <summary>
    ''' Output only: the price-row key of the selected result, written by setareRezultatAles.
    ''' </summary>
    Private _codPretResursa As Long
    ''' <summary>
    ''' Both CAEN/CPSA codes come from the third constructor and are read only by the
    ''' coduritehnologice query.
    ''' </summary>
    Private _codCAEN As Long
    Private _codCPSA As Long
    ''' <summary>
    ''' Output. For consultareoferteutilajelistautilaje it holds codUtilajOferta, not a material
    ''' offer key.
    ''' </summary>
    Private _codMaterialOferta As Long
    ''' <summary>
    ''' Filled only by the offer modes and by addutilajlista; every other mode leaves these at their
    ''' previous values.
    ''' </summary>
    Private _umResursa As String
    Private _denumireResursa As String
    ''' <summary>
    ''' Inserted verbatim inside NOT IN (...) in the equipment query, so it must be a non-empty,
    ''' comma-separated list of numbers or the SQL will not parse.
    ''' </summary>
    Private _coduriEchipamente As String
    ''' <summary>
    ''' The caller's table. adaugaEchipamenteLista appends rows to this same object, so the caller
    ''' sees the new rows once the dialog closes.
    ''' </summary>
    Private _dtEchipamente As dsEchipamente.EchipamenteAtasateDataTable
    ''' <summary>
    ''' Written into codStructura of every equipment row added to the list and to the database.
    ''' </summary>
    Private _codStructuraEchipament As Long
    ''' <summary>
    ''' Zero routes new equipment to the Echipament table and puts the quantity in one column. Any
    ''' other value routes it to EchipamentDecont, adds codDecont conditions and puts the quantity
    ''' in the decont columns.
    ''' </summary>
    Private _codDecontEchipament As Long

    ''' <summary>
    ''' Holds the cell text captured in dgvRezultate_CellBeginEdit for column index 6 in equipment
    ''' mode.
    ''' </summary>
    Private _valoareInitiala As String = ""

    Public Property Titlu() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Caller-supplied description. setDescriere overwrites it on every search except in the
    ''' parteneri mode.
    ''' </summary>
    Public Property LabelDescriere() As String
        Get
            Return Me.lblRezultat.Text
        End Get
        Set(ByVal Value As String)
            Me.lblRezultat.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter writes both the combo box and the field, so the initial search word appears in
    ''' the box; Filtrare later reads it back from the combo.
    ''' </summary>
    Public Property Criteriu() As String
        Get
            Return _criteriu
        End Get
        Set(ByVal Value As String)
            Me.cmbFiltrare.Text = Value
            _criteriu = Value
        End Set
    End Property
    ''' <summary>
    ''' True makes the first word match anywhere in the name ("Contine"); false makes it match only
    ''' at the start ("Incepe cu"). Words after the first always match anywhere.
    ''' </summary>
    Public ReadOnly Property General() As Boolean
        Get
            Return Me.ckbFind.Checked
        End Get
    End Property

    ''' <summary>
    ''' These read-only outputs are meaningful only after a selection or OK. Which ones are filled
    ''' depends on the mode; see setareRezultatAles.
    ''' </summary>
    Public ReadOnly Property CodResursa() As Long
        Get
            Return _codResursa
        End Get
    End Property
    Public ReadOnly Property CodPretResursa() As Long
        Get
            Return _codPretResursa
        End Get
    End Property
    Public ReadOnly Property CodMaterialOferta() As Long
        Get
            Return _codMaterialOferta
        End Get
    End Property
    Public ReadOnly Property UMResursa() As String
        Get
            Return _umResursa
        End Get
    End Property
    Public ReadOnly Property DenumireResursa() As String
        Get
            Return _denumireResursa
        End Get
    End Property
    ''' <summary>
    ''' Search-only constructor. InitializeComponent must run first because the Titlu,
    ''' LabelDescriere and Criteriu setters write to designer controls.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_SursaFindAdd, ByVal cuvantCautare As String, ByVal titlufrm As String, ByVal descriere As String)
        InitializeComponent()
        _sursa = sursa
        ' Set before Mysetup, so modes that search at once (conexiunimateriale and the two
        ' lista-anexe offer modes) already find their first criterion in cmbFiltrare.
        Criteriu = cuvantCautare
        Titlu = titlufrm
        LabelDescriere = descriere
        Mysetup()
    End Sub
    ''' <summary>
    ''' Constructor for modes keyed by an existing resource: price histories, offer consultation and
    ''' equipment price lists.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_SursaFindAdd, ByVal codResursa As Long, ByVal cuvantCautare As String, ByVal titlufrm As String, ByVal descriere As String)
        InitializeComponent()
        Titlu = titlufrm
        LabelDescriere = descriere
        Criteriu = cuvantCautare
        _sursa = sursa
        ' Must come before Mysetup, because several modes query with _codResursa inside Mysetup
        ' itself.
        _codResursa = codResursa
        Mysetup()
    End Sub

    ''' <summary>
    ''' Used for coduritehnologice: cod1 is the CAEN code and cod2 the CPSA code for which free
    ''' material codes are suggested.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_SursaFindAdd, ByVal cod1 As Long, ByVal cod2 As Long, ByVal titlufrm As String)
        InitializeComponent()
        _sursa = sursa
        _codCAEN = cod1
        _codCPSA = cod2
        Titlu = titlufrm
        ' For example, cod1 = 12 and cod2 = 3 give the label "...pentru codul CAEN = 12.3".
        LabelDescriere = "Primele 10 coduri disponibile pentru codul CAEN = " & cod1 & "." & cod2
        Mysetup()
    End Sub

    ''' <summary>
    ''' Private, so only code inside this class can open the equipment-list mode.
    ''' </summary>
    Private Sub New(ByVal sursa As enum_SursaFindAdd, ByVal codStructura As Long, ByVal codDecont As Long, _
            ByVal coduriEchipamente As String, ByVal dsListaEchipamente As dsEchipamente.EchipamenteAtasateDataTable, _
            ByVal titlufrm As String, ByVal descriere As String)
        InitializeComponent()
        Me._sursa = sursa
        Me._coduriEchipamente = coduriEchipamente
        Me._dtEchipamente = dsListaEchipamente
        Me._codStructuraEchipament = codStructura
        Me.Titlu = titlufrm
        LabelDescriere = descriere
        Me._codDecontEchipament = codDecont
        ' Mysetup runs last because the equipment query it triggers reads _coduriEchipamente and
        ' the other fields set above.
        Mysetup()
    End Sub


    ''' <summary>
    ''' Writes "Contine" or "Incepe cu" plus the criterion into the label, mirroring how
    ''' filtruDenumire treats the first word.
    ''' </summary>
    Private Sub setDescriere()
        ' Only parteneri keeps its caller-supplied label; cautareoferta, resurse and clasecaen
        ' still get it overwritten before the dialog closes.
        If _sursa = enum_SursaFindAdd.parteneri Then
            Exit Sub
        End If
        If Me.General = True Then
            Me.LabelDescriere = "Rezultatele cautarii dupa criteriul: Contine " & Me.Criteriu
        Else
            Me.LabelDescriere = "Rezultatele cautarii dupa criteriul: Incepe cu " & Me.Criteriu
        End If
    End Sub
    ''' <summary>
    ''' Used by CautaOferteMateriale when the CAEN or CPSA box is checked, to turn the material into
    ''' its CAEN code through Link_MaterialTehnologic_CPSA.
    ''' </summary>
    Private Function getCodCaen(ByVal codMat As Long) As Long
        Dim strCodCAEN As String
        strCodCAEN = "SELECT codCAEN FROM Link_MaterialTehnologic_CPSA WHERE codMaterial=" & codMat
        Return CLng(utilDB.executeScalar(strCodCAEN))
    End Function
    ''' <summary>
    ''' Companion to getCodCaen: reads the CPSA code from the same link table for the same material.
    ''' </summary>
    Private Function getCodCpsa(ByVal codMat As Long) As Long
        Dim strCodCPSA As String
        strCodCPSA = "SELECT codCPSA FROM Link_MaterialTehnologic_CPSA WHERE codMaterial=" & codMat
        Return CLng(utilDB.executeScalar(strCodCPSA))
    End Function
    ''' <summary>
    ''' Decides between an exact-code search and a name search by counting rows whose codEx equals
    ''' the whole criterion. For example, "1234" matching one row switches to filtruCodEx, while
    ''' "tub zinc" with no match falls back to filtruDenumire. The table name is concatenated into
    ''' the SQL, so callers pass fixed table names only.
    ''' </summary>
    Private Function existaCodEx(ByVal tabel As String) As Boolean
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM " & tabel & " WHERE codEx=@codEx", cn)
                cmd.Parameters.AddWithValue("@codEx", Me.Criteriu)
                cn.Open()
                ' A single matching row is enough to switch the whole search to exact-code mode,
                ' and words are then not matched at all.
                Return CLng(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function
    Private Function filtruCodEx(ByVal coloana As String, ByVal cmd As SqlCommand) As String
        cmd.Parameters.AddWithValue("@codEx", Me.Criteriu)
        Return " " & coloana & " =@codEx"
    End Function
    Private Function filtruDenumire(ByVal coloana As String, ByVal cmd As SqlCommand) As String
        Dim cuvinte() As String = Me.Criteriu.Split(" "c)
        Dim filtru As String = ""
        ' Consecutive spaces produce an empty word, whose pattern becomes "%%" after the first
        ' position and matches every non-null name.
        For c As Int32 = 0 To cuvinte.GetUpperBound(0)
            Dim valoare As String = cuvinte(c) & "%"
            ' Only the first word can be anchored to the start of the name; later words always get
            ' a leading %.
            If c > 0 OrElse Me.General = True Then valoare = "%" & valoare
            cmd.Parameters.AddWithValue("@cuvant" & c, valoare)
            ' IIf returns Object, hence the ToString before concatenation.
            filtru &= IIf(c = 0, " ", " AND ").ToString & coloana & " LIKE @cuvant" & c
        Next
        Return filtru
    End Function
    ''' <summary>
    ''' Attaches the SQL text and a fresh connection to a command whose parameters the filter
    ''' helpers have already added. That is why the helpers are called before this, not after.
    ''' SqlDataAdapter.Fill opens and closes the connection itself when it starts closed.
    ''' </summary>
    Private Function adapterCuParametri(ByVal sql As String, ByVal cmd As SqlCommand) As SqlDataAdapter
        cmd.CommandText = sql
        cmd.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        Return New SqlDataAdapter(cmd)
    End Function

#Region "parteneri,resurse,caen"
    ''' <summary>
    ''' Partner-style modes show only the find panel and shrink the form to 132 pixels, because no
    ''' results grid is used.
    ''' </summary>
    Private Sub ConfigureazaPentruParteneri()
        panBut.Hide()
        panFiltrareDupa.Hide()
        Me.dgvRezultate.Hide()
        Me.ckbFiltru.Hide()
        Me.ckbRepetata.Hide()
        Me.btnSetareFiltru.Hide()
        Me.panMatTeh.Hide()
        panFind.Show()
        Me.Height = 132
    End Sub
    Private Sub FiltrareParteneri()
        'filtrarea rezultatelor se face in formul WinDocBase
        DialogResult = DialogResult.OK
        ' No query runs here. The caller reads Criteriu and General after the OK result.
        Close()
    End Sub
#End Region

#Region "utilaje favorite"
    ''' <summary>
    ''' ckbFind is hidden, so in this mode the user cannot switch between prefix and contains
    ''' matching.
    ''' </summary>
    Private Sub configPentruUtilajeFavorite()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbFiltru.Visible = False
        Me.ckbRepetata.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Visible = True
        panFind.Height = 35
        Me.ckbFind.Visible = False

    End Sub
    ''' <summary>
    ''' Looks up favourite-machine candidates in Utilaj, either by exact codEx or by words of
    ''' Denumire.
    ''' </summary>
    Private Sub CautaUtilajFavorit()
        Dim whereClause As String = ""
        ' Created empty first, so the filter helpers can attach their parameters before the SQL
        ' text is known.
        Dim cmdFind As New SqlCommand()
        If existaCodEx("Utilaj") Then
            'Daca am gasit rezultatul in tabelul deviz sau in tabelul materialetehnologie = gasit dupa cod centralizator
            whereClause = filtruCodEx("codEx", cmdFind)
        Else
            whereClause = filtruDenumire("Denumire", cmdFind)
        End If
        Dim strSqlFind As String = "SELECT codUtilaj, codEx as Cod, Denumire, UM, Tip FROM Utilaj " _
                & vbCrLf & "WHERE " & whereClause
        Dim adapterFind As SqlDataAdapter = adapterCuParametri(strSqlFind, cmdFind)
        ' A new table each time ensures that columns from an earlier query are not left behind in
        ' the grid.
        _tabFind = New DataTable
        Try
            adapterFind.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        dgvRezultate.DataSource = _tabFind
        ' Hidden, but setareRezultatAles reads codUtilaj from the current row, so the column must
        ' stay in the SELECT.
        dgvRezultate.Columns("codUtilaj").Visible = False
        dgvRezultate.Columns("Denumire").Width = 300
    End Sub

#End Region

#Region "setari pentru cautare in tabelul 'MaterialeTehnologice'"
    ''' <summary>
    ''' Like the favourite-machines layout. Mysetup runs Filtrare right after this, so a constructor
    ''' criterion produces results immediately.
    ''' </summary>
    Private Sub configPentruConexiuniMateriale()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbFiltru.Visible = False
        Me.ckbRepetata.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Visible = True
        panFind.Height = 35
        Me.ckbFind.Visible = False
    End Sub
    ''' <summary>
    ''' Shared by conexiunimateriale and addmateriallistaanexa; both return codMaterial from the
    ''' hidden column.
    ''' </summary>
    Private Sub CautaMaterialTehnologic()
        Dim whereClause As String = ""
        Dim cmdFind As New SqlCommand()
        If existaCodEx("MaterialTehnologic") Then
            'Daca am gasit rezultatul in tabelul deviz sau in tabelul materialetehnologie = gasit dupa cod centralizator
            whereClause = filtruCodEx("codEx", cmdFind)
        Else
            whereClause = filtruDenumire("Denumire", cmdFind)
        End If
        Dim strSqlFind As String = "SELECT codMaterial,codEx as Cod, Denumire, Greutate, UM FROM MaterialTehnologic " _
                & vbCrLf & "WHERE " & whereClause
        Dim adapterFind As SqlDataAdapter = adapterCuParametri(strSqlFind, cmdFind)
        _tabFind = New DataTable
        Try
            adapterFind.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.dgvRezultate.DataSource = _tabFind
        Me.dgvRezultate.Columns("codMaterial").Visible = False
        Me.dgvRezultate.Columns("Denumire").Width = 300
    End Sub
#End Region

#Region "setari pentru cautare in tabelul 'MaterialeTehnologice' pentru add in listaAnexa"
    ''' <summary>
    ''' Same layout as conexiuni, but with ckbFind visible so the user can choose contains matching.
    ''' No search runs until the user triggers one.
    ''' </summary>
    Private Sub configPentruAddMatTehnListaAnexa()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbFiltru.Visible = False
        Me.ckbRepetata.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Visible = True
        panFind.Height = 35
        Me.ckbFind.Visible = True
    End Sub

#End Region

#Region "setari pentru BazaPret -- tabela 'MaterialeTehnologice' "
    ''' <summary>
    ''' Layout for choosing a material together with one of its offer prices.
    ''' </summary>
    Private Sub configPentruAddBPMaterial()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbFiltru.Visible = False
        Me.ckbRepetata.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Visible = True
        panFind.Height = 35
        Me.ckbFind.Visible = True
    End Sub
    ''' <summary>
    ''' Lists technological materials joined through their offers to every price record. A material
    ''' therefore appears once per offer price, and ORDER BY codMaterial keeps those rows together.
    ''' </summary>
    Private Sub CautaMaterialTehnologicBazaPret()

        'FILTRARE
        Dim whereClause As String = ""
        Dim cmdFind As New SqlCommand()
        ' Column names carry the MT alias because several joined tables have codEx and Denumire.
        If existaCodEx("MaterialTehnologic") Then
            'Daca am gasit rezultatul in tabelul deviz sau in tabelul materialetehnologie = gasit dupa cod centralizator
            whereClause = filtruCodEx("MT.codEx", cmdFind)
        Else
            whereClause = filtruDenumire("MT.Denumire", cmdFind)
        End If

        Dim strSqlFind As String = "SELECT MT.codEx AS Cod, MT.codMaterial, MT.Denumire, MT.Greutate, MT.UM, PMO.Data, " & _
                vbCrLf & "   PMO.Pret, PMO.Moneda, PMO.codPretMaterialOferta " & _
                vbCrLf & "FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON " & _
                vbCrLf & "   MT.codMaterial = LMTMO.codMaterial INNER JOIN MaterialOferta MO ON " & _
                vbCrLf & "   LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN PretMaterialOferta PMO ON " & _
                vbCrLf & "   MO.codMaterialOferta = PMO.codMaterialOferta " & _
                vbCrLf & "WHERE " & whereClause & vbCrLf & _
                "ORDER BY MT.codMaterial "

        Dim adapterFind As SqlDataAdapter = adapterCuParametri(strSqlFind, cmdFind)
        _tabFind = New DataTable
        Try
            adapterFind.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        With Me.dgvRezultate
            .DataSource = _tabFind
            .Columns("codMaterial").Visible = False
            .Columns("codPretMaterialOferta").Visible = False
            ' The pattern gives thousands separators and two decimals; for example, 1234.5 shows
            ' as 1,234.50 in a culture using comma and dot.
            .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns("Denumire").Width = 300
            .Columns("Greutate").Width = 60
            .Columns("UM").Width = 60
            .Columns("Data").Width = 80
            .Columns("Moneda").Width = 60
        End With
    End Sub
#End Region

#Region "setari pentru BazaPret -- tabela 'Utilaje' "
    ''' <summary>
    ''' Used for both bazapretutilaj and addutilajlista, though each runs a different search in
    ''' Filtrare.
    ''' </summary>
    Private Sub configPentruAddBPUtilaj()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbFiltru.Visible = False
        Me.ckbRepetata.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Visible = True
        panFind.Height = 35
        Me.ckbFind.Visible = True
        Me.ckbFiltru.Visible = False

    End Sub
    ''' <summary>
    ''' One row per PretUtilaj record for each matching machine; the selection returns both
    ''' codUtilaj and codPretUtilaj.
    ''' </summary>
    Private Sub CautaUtilajBazaPret()

        'FILTRARE
        Dim whereClause As String = ""
        Dim cmdFind As New SqlCommand()
        If existaCodEx("Utilaj") Then
            'Daca am gasit rezultatul in tabelul deviz sau in tabelul Utilajtehnologie = gasit dupa cod centralizator
            whereClause = filtruCodEx("U.codEx", cmdFind)
        Else
            whereClause = filtruDenumire("U.Denumire", cmdFind)
        End If

        Dim strSqlFind As String = "SELECT U.codEx AS Cod, U.codUtilaj, U.Denumire, U.UM, U.Tip, PU.codPretUtilaj, " & _
                vbCrLf & "   PU.Data, PU.Pret, PU.Moneda " & _
                vbCrLf & "FROM Utilaj U INNER JOIN PretUtilaj PU ON U.codUtilaj = PU.codUtilaj " & _
                vbCrLf & "WHERE " & whereClause & vbCrLf & _
                "ORDER BY U.codUtilaj"
        Dim adapterFind As SqlDataAdapter = adapterCuParametri(strSqlFind, cmdFind)
        _tabFind = New DataTable
        Try
            adapterFind.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        With Me.dgvRezultate
            .DataSource = _tabFind
            .Columns("codUtilaj").Visible = False
            .Columns("codPretUtilaj").Visible = False
            .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Denumire").Width = 300
            .Columns("Tip").Width = 60
            .Columns("UM").Width = 60
            .Columns("Data").Width = 80
            .Columns("Moneda").Width = 60
        End With
        ' The form is widened to 800 so the extra price columns fit.
        Me.Width = 800

    End Sub

#End Region

#Region "setari pentru ListaAnexe -- tabela 'Utilaje' "
    ''' <summary>
    ''' Search for addutilajlista: no price join, so there is one row per machine, and the selection
    ''' returns code, UM and name.
    ''' </summary>
    Private Sub cautaUtilajListaAnexe()

        'FILTRARE
        Dim whereClause As String = ""
        Dim cmdFind As New SqlCommand()
        If existaCodEx("Utilaj") Then
            'Daca am gasit rezultatul in tabelul deviz sau in tabelul materialetehnologie = gasit dupa cod centralizator
            whereClause = filtruCodEx("codEx", cmdFind)
        Else
            whereClause = filtruDenumire("Denumire", cmdFind)
        End If

        Dim strSqlFind As String = "SELECT codEx AS Cod, codUtilaj, Denumire, UM, Tip " & _
                vbCrLf & "FROM Utilaj " & _
                vbCrLf & "WHERE " & whereClause
        Dim adapterFind As SqlDataAdapter = adapterCuParametri(strSqlFind, cmdFind)
        _tabFind = New DataTable
        Try
            adapterFind.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        With Me.dgvRezultate
            .DataSource = _tabFind
            .Columns("codUtilaj").Visible = False
            .Columns("Denumire").Width = 300
            .Columns("Tip").Width = 60
            .Columns("UM").Width = 60
        End With
        Me.Width = 800

    End Sub

#End Region

#Region "setari pentru BazaPret -- tabela 'Manopera' "
    ''' <summary>
    ''' Same layout as the other price-base modes, with ckbFind visible.
    ''' </summary>
    Private Sub configPentruAddBPManopera()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbFiltru.Visible = False
        Me.ckbRepetata.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Visible = True
        panFind.Height = 35
        Me.ckbFind.Visible = True
    End Sub
    ''' <summary>
    ''' One row per PretManopera record for each matching labour item; the selection returns
    ''' codManopera and codPretManopera.
    ''' </summary>
    Private Sub CautaManoperaBazaPret()

        'FILTRARE
        Dim whereClause As String = ""
        Dim cmdFind As New SqlCommand()
        If existaCodEx("Manopera") Then
            'Daca am gasit rezultatul in tabelul deviz sau in tabelul materialetehnologie = gasit dupa cod centralizator
            whereClause = filtruCodEx("M.codEx", cmdFind)
        Else
            whereClause = filtruDenumire("M.Denumire", cmdFind)
        End If

        Dim strSqlFind As String = "SELECT M.codEx AS Cod, M.codManopera, M.Denumire, M.UM, PM.codPretManopera, " & _
                vbCrLf & "   PM.Data, PM.Pret, PM.Moneda " & _
                vbCrLf & "FROM Manopera M INNER JOIN PretManopera PM ON M.codManopera = PM.codManopera " & _
                vbCrLf & "WHERE " & whereClause & vbCrLf & _
                "ORDER BY M.codManopera "

        Dim adapterFind As SqlDataAdapter = adapterCuParametri(strSqlFind, cmdFind)
        _tabFind = New DataTable
        Try
            adapterFind.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        With Me.dgvRezultate
            .DataSource = _tabFind
            .Columns("codManopera").Visible = False
            .Columns("codPretManopera").Visible = False
            .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Denumire").Width = 300
            .Columns("UM").Width = 60
            .Columns("Data").Width = 80
            .Columns("Moneda").Width = 60
        End With
        Me.Width = 800

    End Sub
#End Region

#Region "setari pentru BazaPret -- tabela 'Transport' "
    ''' <summary>
    ''' Same layout as the other price-base modes, with ckbFind visible.
    ''' </summary>
    Private Sub configPentruAddBPTransport()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbFiltru.Visible = False
        Me.ckbRepetata.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Visible = True
        panFind.Height = 35
        Me.ckbFind.Visible = True
    End Sub
    ''' <summary>
    ''' One row per PretTransport record for each matching transport item; the selection returns
    ''' codTransport and codPretTransport.
    ''' </summary>
    Private Sub CautaTransportBazaPret()

        'FILTRARE
        Dim whereClause As String = ""
        Dim cmdFind As New SqlCommand()
        If existaCodEx("Transport") Then
            'Daca am gasit rezultatul in tabelul deviz sau in tabelul materialetehnologie = gasit dupa cod centralizator
            whereClause = filtruCodEx("T.codEx", cmdFind)
        Else
            whereClause = filtruDenumire("T.Denumire", cmdFind)
        End If

        Dim strSqlFind As String = "SELECT T.codEx AS Cod, T.codTransport, T.Denumire, T.UM, PT.codPretTransport,  " & _
                vbCrLf & vbTab & "PT.Data, PT.Pret, PT.Moneda " & _
                vbCrLf & "FROM Transport T INNER JOIN PretTransport PT ON T.codTransport = PT.codTransport  " & _
                vbCrLf & "WHERE " & whereClause & vbCrLf & _
                "ORDER BY T.codTransport" & vbTab & " "

        Dim adapterFind As SqlDataAdapter = adapterCuParametri(strSqlFind, cmdFind)
        _tabFind = New DataTable
        Try
            adapterFind.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        With Me.dgvRezultate
            .DataSource = _tabFind
            .Columns("codTransport").Visible = False
            .Columns("codPretTransport").Visible = False
            .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Denumire").Width = 300
            .Columns("UM").Width = 60
            .Columns("Data").Width = 80
            .Columns("Moneda").Width = 60
        End With
        Me.Width = 800

    End Sub
#End Region

#Region "setari pentru 'Consultare preturi oferte' "
    ''' <summary>
    ''' The only mode that shows the offer-type checkboxes. Setting ckbOfeFavorita here goes through
    ''' ckbOfeFavorita_CheckedChanged whenever the value changes, which arms timerFiltrare for the
    ''' first search or warns when _codResursa is 0.
    ''' </summary>
    Private Sub configPentruConsultareOferteMateriale()
        panBut.Visible = False
        panFiltrareDupa.Visible = True
        Me.dgvRezultate.Visible = True
        Me.ckbRepetata.Visible = False
        Me.ckbOfeFavorita.Checked = True
    End Sub
    ''' <summary>
    ''' Mode for picking a material offer; Mysetup runs Filtrare right after this.
    ''' </summary>
    Private Sub configPentruConsultareOferteMaterialeListaAnexe()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbRepetata.Visible = False
        ' If every other offer-type box is also unchecked, ckbOfeFavorita_CheckStateChanged
        ' re-checks this box at once.
        Me.ckbOfeFavorita.Checked = False
        Me.ckbFiltru.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Height = 35
    End Sub
    ''' <summary>
    ''' Same layout for machine offers; Mysetup runs Filtrare right after this.
    ''' </summary>
    Private Sub configPentruConsultareOferteUtilajeListaUtilaje()
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.dgvRezultate.Visible = True
        Me.ckbRepetata.Visible = False
        Me.ckbOfeFavorita.Checked = False
        Me.ckbFiltru.Visible = False
        Me.btnSetareFiltru.Visible = False
        panFind.Height = 35
    End Sub
    ''' <summary>
    ''' Encodes the checked offer types as digits in a fixed order: 1 favourite, 2 general, 3 CAEN,
    ''' 4 CPSA, 5 reference price. For example, favourite plus CAEN gives "13" and reference price
    ''' alone gives "5". Callers test digits with IndexOf, and only the Length = 1 test depends on
    ''' the string's length.
    ''' </summary>
    Private Function getTipFiltrareMat() As String
        Dim tipFiltrare As String = ""
        If Me.ckbOfeFavorita.Checked = True Then tipFiltrare = tipFiltrare & "1"
        If Me.ckbOfeGenerala.Checked = True Then tipFiltrare = tipFiltrare & "2"
        If Me.ckbOfeCAEN.Checked = True Then tipFiltrare = tipFiltrare & "3"
        If Me.ckbOfeCPSA.Checked = True Then tipFiltrare = tipFiltrare & "4"
        If Me.ckbOfePretRef.Checked = True Then tipFiltrare = tipFiltrare & "5"
        ' "-1" tells CautaOferteMateriale to skip the search entirely.
        If tipFiltrare = "" Then tipFiltrare = "-1"
        Return tipFiltrare
    End Function
    ''' <summary>
    ''' Searches material offers, keeping only each offer's latest price. The PretRecent subquery
    ''' finds the latest Data per offer and joins back on the same day, so several prices on that
    ''' day all appear; DISTINCT removes only identical rows. The branch below is chosen by
    ''' _codResursa and the checked offer types.
    ''' </summary>
    Private Sub CautaOferteMateriale()
        Dim sqlFilterCriteria As String
        Dim sqlFromTable As String
        Dim sqlWhere As String

        Dim tipFiltrare As String = getTipFiltrareMat()
        ' With no offer type checked, the grid keeps its previous results.
        If tipFiltrare = "-1" Then
            Exit Sub
        End If

        'FILTRARE dupa Denumire
        sqlWhere = ""
        Dim cmdFind As New SqlCommand()
        ' Searches MaterialOferta for the exact code. The name filter is built on the bare column
        ' "Denumire" and later renamed to MO.Denumire with Replace, which leaves the @cuvant
        ' parameter names and MO.codEx untouched.
        If existaCodEx("MaterialOferta") Then
            sqlWhere = filtruCodEx("MO.codEx", cmdFind)
        Else
            sqlWhere = filtruDenumire("Denumire", cmdFind)
        End If

        'FILTRARE dupa tip oferta
        If _codResursa = -1 Then
            ' Reached when _codResursa is -1: all offers except those of partner code 10, whatever
            ' boxes are checked.
            Dim whereCriteria As String

            ' Always non-empty in this branch, so the WHERE keyword is always emitted below.
            whereCriteria = " P.codPartener<>10"
            'CAUTARE dupa toate criteriile ''''''''''''''''
            Dim whereBifaFiltru As String = ""
            ' ckbFiltru limits the results to partners with BifaFiltru = 1.
            If Me.ckbFiltru.Checked = True Then
                whereBifaFiltru = " P.BifaFiltru = 1"
            End If
            ' Offers are joined to their partner, whose name is shown as Furnizor, and to their
            ' latest-day price.
            sqlFromTable = "SELECT DISTINCT MO.codMaterialOferta, MO.codEx AS Cod, MO.codPartener,MO.Denumire, P.Denumire AS Furnizor,  " _
                    & vbCrLf & vbTab & vbTab & "MO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretMaterialOferta  " _
                    & vbCrLf & "FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener  " _
                    & vbCrLf & vbTab & "INNER JOIN (" & vbTab & " " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & "SELECT PretMaterialOferta.codMaterialOferta,PretMaterialOferta.codPretMaterialOferta,  " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.Data, Pret, Moneda " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta INNER JOIN ( " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterialOferta, MAX(Data) AS Data " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GROUP BY codMaterialOferta) PretActual ON " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.codMaterialOferta = PretActual.codMaterialOferta AND " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "DATEDIFF(day,PretMaterialOferta.Data,PretActual.Data) = 0 " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & ") PretRecent ON MO.codMaterialOferta = PretRecent.codMaterialOferta " & vbCrLf
            ' The IIf chain inserts AND only between non-empty parts. For example, a name filter
            ' with ckbFiltru off yields "WHERE  MO.Denumire LIKE @cuvant0 AND  P.codPartener<>10".
            sqlFilterCriteria = sqlFromTable & _
                    IIf(sqlWhere <> "" Or whereCriteria <> "" Or whereBifaFiltru <> "", " WHERE ", "") & sqlWhere.Replace("Denumire", "MO.Denumire") & _
                    IIf(sqlWhere <> "" And whereCriteria <> "", " AND " & whereCriteria, whereCriteria) & IIf((sqlWhere <> "" Or whereCriteria <> "") And whereBifaFiltru <> "", " AND " & whereBifaFiltru, whereBifaFiltru)

            '''''''''''''''''''''''''''''''
        ElseIf tipFiltrare.IndexOf("2") > -1 Then
            'CAUTARE dupa toate criteriile ''''''''''''''''
            Dim whereCriteria As String = ""

            ' Reached when the general box is checked. Partner code 10 is excluded unless the
            ' reference-price box is also checked.
            If tipFiltrare.IndexOf("5") = -1 Then
                whereCriteria = " MO.codPartener<>10 "
            End If
            ' Same optional BifaFiltru restriction as the first branch.
            Dim whereBifaFiltru As String = ""

            If Me.ckbFiltru.Checked = True Then
                whereBifaFiltru = " P.BifaFiltru = 1 "
            End If
            ' Same select-and-latest-price shape as the first branch.
            sqlFromTable = "SELECT DISTINCT MO.codMaterialOferta, MO.codEx AS Cod, MO.codPartener,MO.Denumire, P.Denumire AS Furnizor,  " _
                    & vbCrLf & vbTab & vbTab & "MO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretMaterialOferta  " _
                    & vbCrLf & "FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener  " _
                    & vbCrLf & vbTab & "INNER JOIN (" & vbTab & " " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & "SELECT PretMaterialOferta.codMaterialOferta,PretMaterialOferta.codPretMaterialOferta,  " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.Data, Pret, Moneda " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta INNER JOIN ( " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterialOferta, MAX(Data) AS Data " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GROUP BY codMaterialOferta) PretActual ON " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.codMaterialOferta = PretActual.codMaterialOferta AND " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "DATEDIFF(day,PretMaterialOferta.Data,PretActual.Data) = 0 " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & ") PretRecent ON MO.codMaterialOferta = PretRecent.codMaterialOferta " & vbCrLf
            ' Here whereCriteria can be empty. For example, with "25" checked and ckbFiltru on,
            ' the result is "WHERE <name filter> AND  P.BifaFiltru = 1 ".
            sqlFilterCriteria = sqlFromTable & _
                    IIf(sqlWhere <> "" Or whereCriteria <> "" Or whereBifaFiltru <> "", " WHERE ", "") & sqlWhere.Replace("Denumire", "MO.Denumire") & _
                    IIf(sqlWhere <> "" And whereCriteria <> "", " AND " & whereCriteria, whereCriteria) & IIf((sqlWhere <> "" Or whereCriteria <> "") And whereBifaFiltru <> "", " AND " & whereBifaFiltru, whereBifaFiltru)


        ElseIf tipFiltrare.IndexOf("5") > -1 AndAlso tipFiltrare.Length = 1 Then 'pret referita
            'CAUTARE dupa toate criteriile ''''''''''''''''
            Dim WhereClausePartener As String = " AND P.codPartener=10"
            ' Reached when reference price is the only checked type: offers linked to material
            ' _codResursa through Link_MaterialTehnologic_MaterialOferta, restricted to partner
            ' code 10.
            sqlFilterCriteria = "SELECT DISTINCT MO.codMaterialOferta, MO.codEx AS Cod, MO.codPartener,MO.Denumire, P.Denumire AS Furnizor,  " _
                    & vbCrLf & vbTab & vbTab & "MO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretMaterialOferta  " _
                    & vbCrLf & "FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener  " _
                    & vbCrLf & vbTab & "INNER JOIN (" & vbTab & " " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & "SELECT PretMaterialOferta.codMaterialOferta,PretMaterialOferta.codPretMaterialOferta,  " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.Data, Pret, Moneda " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta INNER JOIN ( " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterialOferta, MAX(Data) AS Data " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GROUP BY codMaterialOferta) PretActual ON " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.codMaterialOferta = PretActual.codMaterialOferta AND " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "DATEDIFF(day,PretMaterialOferta.Data,PretActual.Data) = 0 " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & ") PretRecent ON MO.codMaterialOferta = PretRecent.codMaterialOferta " & vbCrLf _
                    & " INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON MO.codMaterialOferta=LMTMO.codMaterialOferta " & vbCrLf _
                    & "WHERE LMTMO.codMaterial=" & _codResursa _
                    & IIf(sqlWhere = "", "", " AND " & sqlWhere.Replace("Denumire", "MO.Denumire")) _
                    & WhereClausePartener
        Else
            'CAUTARE dupa toate criteriile ''''''''''''''''
            Dim whereCriteriaPartener As String = ""
            ' Remaining combinations of favourite, CAEN and CPSA, optionally with reference price.
            ' Partner code 10 is excluded unless 5 is present.
            If tipFiltrare.IndexOf("5") = -1 Then
                whereCriteriaPartener = " MO.codPartener<>10 "
            End If

            '''
            Dim whereBifaFiltru As String = ""

            If Me.ckbFiltru.Checked = True Then
                whereBifaFiltru = "  P.BifaFiltru = 1 "
            End If
            '''

            Dim joinLinkMaterial As String = ""
            ' Each criterion brings its own join, added only when the criterion is used, so
            ' unchecked types do not multiply the rows.
            Dim CriteriuMaterial As String = ""
            ' Favourite means the offer is linked to the material _codResursa.
            If tipFiltrare.IndexOf("1") > -1 Then 'cauta dupa materialul favorit
                CriteriuMaterial = "  LMTMO.codMaterial = " & _codResursa
                joinLinkMaterial = " INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON MO.codMaterialOferta=LMTMO.codMaterialOferta "
            End If
            '''''''''''''''''''''''
            Dim CriteriuCPSA As String = ""
            Dim CriteriuCAEN As String = ""
            Dim joinLinkCAEN As String = ""
            ' Checking CPSA also applies the CAEN condition. For example, "4" alone filters on
            ' both codCAEN and codCPSA of the material's link row.
            If tipFiltrare.IndexOf("3") > -1 OrElse tipFiltrare.IndexOf("4") > -1 Then
                Dim codCaen As Long = Me.getCodCaen(_codResursa)
                CriteriuCAEN = "  LMOC.codCAEN=" & codCaen
                If tipFiltrare.IndexOf("4") > -1 Then
                    Dim codCpsa As Long = Me.getCodCpsa(_codResursa)
                    CriteriuCPSA = "  LMOC.codCPSA=" & codCpsa
                End If
                ' The CAEN and CPSA conditions both refer to this join through the LMOC alias.
                joinLinkCAEN = " INNER JOIN Link_MaterialOferta_CPSA LMOC ON MO.codMaterialOferta=LMOC.codMaterialOferta "
            End If

            ' Conditions are chained in a fixed order: material, CAEN, CPSA, name, partner,
            ' BifaFiltru. For example, "13" with _codResursa 57 gives "WHERE LMTMO.codMaterial =
            ' 57 AND LMOC.codCAEN=<code> AND <name> AND MO.codPartener<>10".
            sqlFilterCriteria = "SELECT DISTINCT MO.codMaterialOferta, MO.codEx AS Cod, MO.codPartener,MO.Denumire, P.Denumire AS Furnizor,  " _
                    & vbCrLf & vbTab & vbTab & "MO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretMaterialOferta  " _
                    & vbCrLf & "FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener  " _
                    & vbCrLf & vbTab & "INNER JOIN (" & vbTab & " " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & "SELECT PretMaterialOferta.codMaterialOferta,PretMaterialOferta.codPretMaterialOferta,  " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.Data, Pret, Moneda " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta INNER JOIN ( " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterialOferta, MAX(Data) AS Data " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GROUP BY codMaterialOferta) PretActual ON " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.codMaterialOferta = PretActual.codMaterialOferta AND " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & "DATEDIFF(day,PretMaterialOferta.Data,PretActual.Data) = 0 " _
                    & vbCrLf & vbTab & vbTab & vbTab & vbTab & ") PretRecent ON MO.codMaterialOferta = PretRecent.codMaterialOferta " & joinLinkMaterial & joinLinkCAEN & vbCrLf _
                    & IIf(CriteriuMaterial <> "" Or CriteriuCAEN <> "" Or CriteriuCPSA <> "" Or sqlWhere <> "" Or whereCriteriaPartener <> "" Or whereBifaFiltru <> "", "WHERE ", "") _
                    & CriteriuMaterial _
                    & IIf(CriteriuMaterial <> "" And CriteriuCAEN <> "", " AND " & CriteriuCAEN, CriteriuCAEN) _
                    & IIf((CriteriuMaterial <> "" Or CriteriuCAEN <> "") And CriteriuCPSA <> "", " AND " & CriteriuCPSA, CriteriuCPSA) _
                    & IIf((CriteriuMaterial <> "" Or CriteriuCAEN <> "" Or CriteriuCPSA <> "") And sqlWhere <> "", " AND " & sqlWhere.Replace("Denumire", "MO.Denumire"), sqlWhere.Replace("Denumire", "MO.Denumire")) _
                    & IIf((CriteriuMaterial <> "" Or CriteriuCAEN <> "" Or CriteriuCPSA <> "" Or sqlWhere <> "") And whereCriteriaPartener <> "", " AND " & whereCriteriaPartener, whereCriteriaPartener) _
                    & IIf((CriteriuMaterial <> "" Or CriteriuCAEN <> "" Or CriteriuCPSA <> "" Or sqlWhere <> "" Or whereCriteriaPartener <> "") And whereBifaFiltru <> "", " AND " & whereBifaFiltru, whereBifaFiltru)
            '''''''''''''''''''''''
        End If

        ' Errors from the query or from the column setup below are shown as a critical message;
        ' the grid keeps whatever was already bound.
        Try
            Dim adapterFind As SqlDataAdapter = adapterCuParametri(sqlFilterCriteria, cmdFind)
            adapterFind.SelectCommand.CommandType = CommandType.Text
            _tabFind = New DataTable
            adapterFind.Fill(_tabFind)
            Me.dgvRezultate.DataSource = _tabFind
            With Me.dgvRezultate.Columns
                .Item("codMaterialOferta").Visible = False
                .Item("codPartener").Visible = False
                .Item("codPretMaterialOferta").Visible = False
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Cod").Width = 60
                .Item("Denumire").Width = 300
                .Item("Furnizor").Width = 100
                .Item("UM").Width = 50
                .Item("Moneda").Width = 60
                .Item("Data").Width = 80
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Lists every offer with its latest-day price, excluding partner code 10. The name or code
    ''' filter is prefixed with " AND" because the WHERE clause already holds a condition.
    ''' </summary>
    Private Sub CautaOferteMaterialeListaAnexe()
        Dim sqlWhere As String = ""
        Dim cmdFind As New SqlCommand()
        'FILTRARE dupa Denumire
        If existaCodEx("MaterialOferta") Then
            ' Filter columns are already MO-qualified here, so no Replace step is needed.
            sqlWhere = " AND" & filtruCodEx("MO.codEx", cmdFind)
        Else
            sqlWhere = " AND" & filtruDenumire("MO.Denumire", cmdFind)
        End If

        ' Same latest-price subquery as CautaOferteMateriale, with no link-table joins.
        Dim strSqlOfertaMat As String = "SELECT DISTINCT MO.codMaterialOferta,MO.codEx AS Cod, " & _
           "   MO.Denumire, P.Denumire AS Furnizor, MO.UM, PreturiActuale.Pret,  " & _
           "  PreturiActuale.Moneda, PreturiActuale.Data, PreturiActuale.codPretMaterialOferta" & _
           " FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener " & vbCrLf & _
           "   INNER JOIN (" & vbCrLf & _
           "               SELECT PMO.codMaterialOferta, PMO.codPretMaterialOferta,PMO.Moneda, PMO.Data, PMO.Pret " & vbCrLf & _
           "               FROM PretMaterialOferta PMO INNER JOIN ( " & vbCrLf & _
           "                                   SELECT codMaterialOferta, MAX(Data) AS Data " & vbCrLf & _
           "                                   FROM PretMaterialOferta " & vbCrLf & _
           "                                   GROUP BY codMaterialOferta " & vbCrLf & _
           "                                           ) " & vbCrLf & _
           "                   PreturiRecente ON PMO.codMaterialOferta = PreturiRecente.codMaterialOferta AND DATEDIFF(day,PMO.Data,PreturiRecente.Data) = 0 " & vbCrLf & _
           "               ) PreturiActuale ON MO.codMaterialOferta = PreturiActuale.codMaterialOferta" & _
           " WHERE MO.codPartener <> 10 " & sqlWhere

        Try
            Dim sdp As SqlDataAdapter = adapterCuParametri(strSqlOfertaMat, cmdFind)
            sdp.SelectCommand.CommandType = CommandType.Text
            _tabFind = New DataTable
            sdp.Fill(_tabFind)
            Me.dgvRezultate.DataSource = _tabFind
            With Me.dgvRezultate.Columns
                .Item("codMaterialOferta").Visible = False
                .Item("codPretMaterialOferta").Visible = False
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Cod").Width = 60
                .Item("Denumire").Width = 300
                .Item("Furnizor").Width = 100
                .Item("UM").Width = 50
                .Item("Moneda").Width = 60
                .Item("Data").Width = 80
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Machine-offer counterpart of CautaOferteMaterialeListaAnexe. The alias MO is reused for
    ''' UtilajOferta, so the filter fragments keep their MO. prefix.
    ''' </summary>
    Private Sub CautaOferteUtilajeListaUtilaje()
        Dim sqlWhere As String = ""
        Dim cmdFind As New SqlCommand()
        'FILTRARE dupa Denumire
        If existaCodEx("UtilajOferta") Then
            sqlWhere = " AND" & filtruCodEx("MO.codEx", cmdFind)
        Else
            sqlWhere = " AND" & filtruDenumire("MO.Denumire", cmdFind)
        End If

        ' Latest-day prices come from PretUtilajOferta, grouped by codUtilajOferta.
        Dim strSqlOfertaMat As String = "SELECT DISTINCT MO.codUtilajOferta,MO.codEx AS Cod, " & _
           "   MO.Denumire, P.Denumire AS Furnizor, MO.UM, PreturiActuale.Pret,  " & _
           "  PreturiActuale.Moneda, PreturiActuale.Data, PreturiActuale.codPretUtilajOferta" & _
           " FROM UtilajOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener " & vbCrLf & _
           "   INNER JOIN (" & vbCrLf & _
           "               SELECT PMO.codUtilajOferta, PMO.codPretUtilajOferta,PMO.Moneda, PMO.Data, PMO.Pret " & vbCrLf & _
           "               FROM PretUtilajOferta PMO INNER JOIN ( " & vbCrLf & _
           "                                   SELECT codUtilajOferta, MAX(Data) AS Data " & vbCrLf & _
           "                                   FROM PretUtilajOferta " & vbCrLf & _
           "                                   GROUP BY codUtilajOferta " & vbCrLf & _
           "                                           ) " & vbCrLf & _
           "                   PreturiRecente ON PMO.codUtilajOferta = PreturiRecente.codUtilajOferta AND DATEDIFF(day,PMO.Data,PreturiRecente.Data) = 0 " & vbCrLf & _
           "               ) PreturiActuale ON MO.codUtilajOferta = PreturiActuale.codUtilajOferta" & _
           " WHERE MO.codPartener <> 10 " & sqlWhere

        Try
            Dim sdp As SqlDataAdapter = adapterCuParametri(strSqlOfertaMat, cmdFind)
            sdp.SelectCommand.CommandType = CommandType.Text
            _tabFind = New DataTable
            sdp.Fill(_tabFind)
            Me.dgvRezultate.DataSource = _tabFind
            With Me.dgvRezultate.Columns
                .Item("codUtilajOferta").Visible = False
                .Item("codPretUtilajOferta").Visible = False
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Cod").Width = 60
                .Item("Denumire").Width = 300
                .Item("Furnizor").Width = 100
                .Item("UM").Width = 50
                .Item("Moneda").Width = 60
                .Item("Data").Width = 80
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

#Region "setari pentru 'istoric preturi manopera' "
    ''' <summary>
    ''' Loaded once in Mysetup with every price record of labour item _codResursa. There is no find
    ''' panel, and Filtrare has no case for this mode.
    ''' </summary>
    Private Sub configPentruIstoricPreturiManopera()
        panBut.Visible = False
        Me.dgvRezultate.Visible = True
        panFind.Visible = False
        Dim strSqlOfertaMat As String = "SELECT codPretManopera, Pret, Data " & _
                        "FROM PretManopera " & _
                        "WHERE codManopera = " & _codResursa
        ' This query takes no parameters, so a plain adapter with a connection string is used
        ' instead of adapterCuParametri.
        Dim adapterOferta As New SqlDataAdapter(strSqlOfertaMat, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable
        Try
            adapterOferta.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.dgvRezultate.DataSource = _tabFind
        With Me.dgvRezultate.Columns
            .Item("codPretManopera").Visible = False
            .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"      'DEVIZ D
            .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' "d" shows Data as a short date, without the time part.
            .Item("Data").DefaultCellStyle.Format = "d"
        End With
    End Sub
#End Region

#Region "setari pentru 'istoric preturi utilaj' "
    ''' <summary>
    ''' Same as the labour history, over PretUtilaj for machine _codResursa.
    ''' </summary>
    Private Sub configPentruIstoricPreturiUtilaj()
        panBut.Visible = False
        Me.dgvRezultate.Visible = True
        panFind.Visible = False
        Dim strSqlOfertaMat As String = "SELECT codPretUtilaj, Pret, Data " & _
                        "FROM PretUtilaj " & _
                        "WHERE codUtilaj = " & _codResursa
        Dim adapterOferta As New SqlDataAdapter(strSqlOfertaMat, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable
        Try
            adapterOferta.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.dgvRezultate.DataSource = _tabFind
        With Me.dgvRezultate.Columns
            .Item("codPretUtilaj").Visible = False
            .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Data").DefaultCellStyle.Format = "d"
        End With
    End Sub
#End Region

#Region "setari pentru 'istoric preturi transport' "
    ''' <summary>
    ''' Same as the labour history, over PretTransport for transport item _codResursa.
    ''' </summary>
    Private Sub configPentruIstoricPreturiTransport()
        panBut.Visible = False
        Me.dgvRezultate.Visible = True
        panFind.Visible = False
        Dim strSqlOfertaMat As String = "SELECT codPretTransport, Pret, Data " & _
                        "FROM PretTransport " & _
                        "WHERE codTransport = " & _codResursa
        Dim adapterOferta As New SqlDataAdapter(strSqlOfertaMat, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable
        Try
            adapterOferta.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.dgvRezultate.DataSource = _tabFind
        With Me.dgvRezultate.Columns
            .Item("codPretTransport").Visible = False
            .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"      'DEVIZ D
            .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Data").DefaultCellStyle.Format = "d"
        End With
    End Sub
#End Region

#Region "setari pentru 'Coduri tehnologice' "
    ''' <summary>
    ''' Suggests up to 10 codEx values that are still free. It first fills gaps between the pair's
    ''' existing numeric codes, then counts upward. For example, existing codes 101, 102, 105, 110
    ''' give 103, 104, 106, 107, 108, 109, and then, after rejecting 110, 111 to 114.
    ''' </summary>
    Private Sub configPentruCoduriMatTehnologice()
        panBut.Visible = False
        Me.dgvRezultate.Visible = True
        panFind.Visible = False
        ' Only the first 200 numeric codes of this CAEN/CPSA pair, in ascending order, are scanned
        ' for gaps.
        Dim strSqlMat As String = "SELECT TOP 200 CAST(codEx AS INT) as Cod FROM MaterialTehnologic INNER JOIN " & _
                "Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf & _
                "WHERE ISNUMERIC(codEx) = 1 AND Link_MaterialTehnologic_CPSA.codCAEN=" & _codCAEN & " AND codCPSA=" & _codCPSA & " ORDER BY Cod"

        Dim sdpMat As New SqlDataAdapter(strSqlMat, utilDB.dataBaseConnectionString)
        Dim dtMat As DataTable
        Dim iCount As Int64
        Dim i As Integer
        Dim start As Int64
        Dim finish As Int64
        Dim rowOferta As DataRow
        Dim codCurent As Int64
        Dim rowOfertaFinal As DataRow

        ' Nr numbers the suggestions 1 to 10; Cod is what setareRezultatAles returns as
        ' _codResursa.
        _tabFind = New DataTable
        _tabFind.Columns.Add("Nr", GetType(Int32))
        _tabFind.Columns.Add("Cod", GetType(String))
        dtMat = New DataTable

        Try
            sdpMat.Fill(dtMat)                                          'completez tabela cu materiale existente
            iCount = 0
            ' Each row is compared with the next one, so the loop stops one row early; with 0 or 1
            ' rows it does not run and only the upward count below applies.
            For i = 0 To dtMat.Rows.Count - 2
                If iCount >= 10 Then Exit For
                ' A gap exists when the next code is more than one above the current code; start
                ' and finish then bound the missing values.
                If CType(dtMat.Rows(i)("cod"), Int64) < (CType(dtMat.Rows(i + 1)("cod"), Int64) - 1) Then
                    start = CType(dtMat.Rows(i)("cod"), Int64) + 1
                    finish = (CType(dtMat.Rows(i + 1)("cod"), Int64) - 1)
                    Do While start <= finish And iCount < 10
                        ' Each candidate is checked against all of MaterialTehnologic, not just
                        ' this pair, because a codEx used under another CAEN code is also taken.
                        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM MaterialTehnologic WHERE codEx='" & start & "'")) = 0 Then
                            rowOferta = Me._tabFind.NewRow
                            iCount += 1
                            rowOferta("Nr") = iCount
                            rowOferta("Cod") = start
                            Me._tabFind.Rows.Add(rowOferta)
                            start += 1
                        Else
                            start += 1
                        End If
                    Loop
                End If
            Next
            'completez tabela principala cu coduri cat sunt mai libere
            If iCount < 10 Then
                ' Continues from the last code found; with none found, from the last existing code
                ' (from 1 when the pair has none).
                codCurent = If(_tabFind.Rows.Count > 0, CType(_tabFind.Rows(_tabFind.Rows.Count - 1)("Cod"), Int64), If(dtMat.Rows.Count > 0, CType(dtMat.Rows(dtMat.Rows.Count - 1)("cod"), Int64), 0)) + 1
                ' Runs until ten free codes are collected and makes one database query per
                ' candidate.
                While iCount < 10
                    If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM MaterialTehnologic WHERE codEx='" & codCurent & "'")) = 0 Then
                        rowOfertaFinal = Me._tabFind.NewRow
                        iCount += 1
                        rowOfertaFinal("Nr") = iCount
                        rowOfertaFinal("Cod") = codCurent
                        Me._tabFind.Rows.Add(rowOfertaFinal)
                        codCurent += 1
                    Else
                        codCurent += 1
                    End If
                End While
            End If

            ' Bound only after the list is complete; on an error the message is shown and the grid
            ' stays unbound.
            Me.dgvRezultate.DataSource = Me._tabFind
            Me.dgvRezultate.Columns("Cod").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    'Setari pentru preturi transport materiale
    Private Sub configPentruPreturiTransportMateriale()
        ' Loads every vehicle price with its type once. There is no filtering, and the selection
        ' returns codPretAuto.
        panFind.Visible = False
        Dim strSqlOfertaMat As String = "SELECT ParcAuto.codAuto, ParcAuto.Denumire, ParcAuto.VitezaMedie, PretAuto.codPretAuto, " & _
         "   PretAuto.Pret, PretAuto.Moneda, PretAuto.Data, TipAuto.Denumire AS Tip " & vbCrLf & _
         "FROM ParcAuto INNER JOIN TipAuto ON ParcAuto.codTipAuto = TipAuto.codTipAuto INNER JOIN PretAuto ON " & _
         "   ParcAuto.codAuto = PretAuto.codAuto"
        Dim adapterOferta As New SqlDataAdapter(strSqlOfertaMat, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable
        Try
            adapterOferta.Fill(_tabFind)
        Catch ex As Exception
            MessageBox.Show("Eroare baza de date :" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare",
               MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.dgvRezultate.DataSource = _tabFind
        With Me.dgvRezultate.Columns
            .Item("codAuto").Visible = False
            .Item("codPretAuto").Visible = False
        End With
    End Sub


    ''' <summary>
    ''' Lists equipment prices not already attached, each with an editable Cantitate that starts at
    ''' 0. Searching filters this table in memory, and OK adds every row with a non-zero quantity.
    ''' Fill is outside any Try, so a query error propagates to whoever constructed the form.
    ''' </summary>
    Private Sub configPentruAddEchipamListaEchipamAtasata()

        'configurare generala controale
        panBut.Visible = False
        panFiltrareDupa.Visible = False
        Me.ckbFiltru.Visible = False
        Me.btnSetareFiltru.Visible = False
        ' panJos is made visible only in this mode.
        Me.panJos.Visible = True

        'construire sql lista echipamente
        Dim strSqlOfertaEch As String = "SELECT PretEchipament.codPretEchipament, Echipamente.Simbol, Echipamente.Denumire, Echipamente.UM,  " & vbCrLf & _
            "   PretEchipament.Pret, PretEchipament.Moneda, PretEchipament.Data, 0 AS Cantitate, P.Denumire AS Furnizor " & vbCrLf & _
            "FROM PretEchipament INNER JOIN" & vbCrLf & _
            "   Echipamente ON PretEchipament.codEchipament = Echipamente.codEchipament INNER JOIN Parteneri P ON " & vbCrLf & _
            "   PretEchipament.codPartener = P.codPartener " & vbCrLf & _
            "WHERE PretEchipament.codEchipament NOT IN (" & Me._coduriEchipamente & ")"

        'construire tabela echipamente
        Me._tabFind = New DataTable("Echipamente")
        ' The NOT IN list comes from _coduriEchipamente, which hides equipment the caller already
        ' holds.
        Dim adapterOferta As New SqlDataAdapter(strSqlOfertaEch, utilDB.dataBaseConnectionString)
        adapterOferta.Fill(_tabFind)

        ' The grid becomes editable, and the ReadOnly flags below leave Cantitate as the only
        ' editable column.
        Me.dgvRezultate.ReadOnly = False

        Me.dgvRezultate.DataSource = _tabFind

        With Me.dgvRezultate.Columns
            'configurare DataGridView
            .Item("codPretEchipament").Visible = False
            .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Item("Data").DefaultCellStyle.Format = "d"
            ' The background colour marks Cantitate as the column the user fills in.
            .Item("Cantitate").DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil


            ' setare latimi coloane DataGridView
            '=====================================

            .Item("Simbol").Width = 100
            ' Long names wrap; AllCells row sizing at the end grows rows to fit them.
            .Item("Denumire").DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Item("Denumire").Width = 250
            .Item("UM").Width = 50
            .Item("Pret").Width = 70
            .Item("Moneda").Width = 70
            .Item("Data").Width = 80
            .Item("Cantitate").Width = 60
            .Item("Furnizor").Width = 120

            ' setare ReadOnly coloane DataGridView
            .Item("Simbol").ReadOnly = True
            .Item("Denumire").ReadOnly = True
            .Item("UM").ReadOnly = True
            .Item("Pret").ReadOnly = True
            .Item("Moneda").ReadOnly = True
            .Item("Data").ReadOnly = True
            .Item("Furnizor").ReadOnly = True
            .Item("Cantitate").ReadOnly = False
        End With

        Me.dgvRezultate.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
    End Sub

    ''' <summary>
    ''' Adds each row with a non-zero Cantitate to _dtEchipamente, re-reading its details by
    ''' codPretEchipament. It then inserts the equipment, with its technical sheet, into Echipament
    ''' or EchipamentDecont, or refreshes the row that already exists there.
    ''' </summary>
    Private Sub adaugaEchipamenteLista()
#If DEBUG Then
        frmWinDocBase.frmCronometru_startCronometrare()
#End If

        ' DataTable.Select ignores DefaultView.RowFilter, so quantities typed into rows hidden by
        ' a search still count. When none are non-zero, Yes returns to editing and No cancels.
        If Me._tabFind.Select("Cantitate<>0.0").GetUpperBound(0) = -1 Then
            If MessageBox.Show("Nu ati introdus nici o cantitate diferita de 0! Nu va fi " & _
                    "adaugat nici un echipament!" & vbCrLf & _
                    "Doriti sa editati?", "Adaugare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                = Windows.Forms.DialogResult.No Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If
            Exit Sub
        End If
        ' New rows continue the caller's numbering; for example, 4 existing rows make the first
        ' added row number 5.
        Dim lastNrCrt As Long = Me._dtEchipamente.Rows.Count
        Dim rowsEchipament() As DataRow = Me._tabFind.Select("Cantitate<>0.0")
        Dim tableName As String = "Echipament"
        ' A non-zero decont code redirects the upsert to EchipamentDecont and adds codDecont to
        ' its key.
        If Me._codDecontEchipament <> 0 Then
            tableName = "EchipamentDecont"
        End If
        For i As Int32 = 0 To rowsEchipament.Length - 1
            Dim rowFind As DataRow = rowsEchipament(i)
            ' Incremented before the lookup, so a price row that no longer exists still uses up a
            ' number.
            lastNrCrt += 1
            ' Reads fresh symbol, name, UM, price and partner for the chosen price row, with
            ' _codStructuraEchipament as a constant column.
            Dim strEch = "   SELECT " & Me._codStructuraEchipament & " AS codStructura, PE.codEchipament, E.Simbol, E.Denumire, E.UM, " & vbCrLf & _
                "       PE.Pret, PE.Moneda, PE.Data AS DataPret, " & vbCrLf & _
                "       P.codPartener, " & vbCrLf & _
                "       P.Denumire AS DenumirePartener " & vbCrLf & _
                "   FROM PretEchipament PE INNER JOIN" & vbCrLf & _
                "       Parteneri P ON PE.codPartener = P.codPartener INNER JOIN" & vbCrLf & _
                "       Echipamente E ON PE.codEchipament = E.codEchipament" & vbCrLf & _
                "   WHERE PE.codPretEchipament = " & rowFind.Item("codPretEchipament").ToString

            Dim tableEch As New DataTable
            Dim adapterEch As New SqlDataAdapter(strEch, utilDB.dataBaseConnectionString)
            adapterEch.Fill(tableEch)
            ' A price row deleted since the list loaded is skipped silently.
            If tableEch.Rows.Count > 0 Then
                Dim rowEch As DataRow = tableEch.Rows(0)
                ' Without a decont, the quantity goes into the sixth argument, and the twelfth and
                ' last arguments are 0. With a decont, it goes into the twelfth, and the last
                ' argument is quantity times price; for example, 3 at 25.5 gives 76.5.
                Me._dtEchipamente.AddEchipamenteAtasateRow( _
                    CType(rowEch.Item("codStructura"), Long), _
                    CType(rowEch.Item("codEchipament"), Long), _
                    lastNrCrt, _
                    rowEch.Item("Simbol").ToString, _
                    rowEch.Item("Denumire").ToString, _
                    CDec(IIf(Me._codDecontEchipament = 0, rowFind.Item("Cantitate"), 0)), _
                    Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, _
                    Decimal.Zero, _
                    CDec(IIf(Me._codDecontEchipament = 0, 0, rowFind.Item("Cantitate"))), _
                    Decimal.Zero, _
                    rowEch.Item("UM").ToString, _
                    CDec(rowEch.Item("Pret")), _
                    rowEch.Item("Moneda").ToString, CDate(rowEch.Item("DataPret")), _
                    CLng(rowEch.Item("codPartener")), _
                    rowEch.Item("DenumirePartener").ToString, _
                    Decimal.Zero, "%", Decimal.Zero, "%", "", 0, 0, _
                    CDec(IIf(Me._codDecontEchipament = 0, 0, rowFind.Item("Cantitate"))) * CDec(rowEch.Item("Pret")) _
                    )

                ' IF NOT EXISTS inserts a row keyed by codEchipament and codStructura (plus
                ' codDecont) and copies the technical-sheet fields through a LEFT JOIN; equipment
                ' without a sheet gets nulls. Otherwise it refreshes the existing row's fields
                ' from Echipamente and the sheet.
                Dim strExistsInsertEchipament As String = "IF NOT EXISTS" & vbCrLf & _
                    "       (" & vbCrLf & _
                    "           SELECT * " & vbCrLf & _
                    "           FROM " & tableName & vbCrLf & _
                    "           WHERE codEchipament = " & rowEch.Item("codEchipament").ToString & vbCrLf & _
                    "               AND codStructura = " & Me._codStructuraEchipament & _
                    IIf(Me._codDecontEchipament = 0, "", vbCrLf & "               AND codDecont=" & Me._codDecontEchipament).ToString & vbCrLf & _
                    "       )" & vbCrLf & _
                    "   INSERT INTO " & tableName & vbCrLf & _
                    "       (" & vbCrLf & _
                    "           " & IIf(Me._codDecontEchipament = 0, "", "codDecont, ").ToString & _
                            "codStructura, " & vbCrLf & _
                    "           codEchipament, Simbol, Denumire, UM, DenumireFisa, " & vbCrLf & _
                    "           Parametrii,   Specificatii,   ConditiiS,   ConditiiG,   Alte, " & vbCrLf & _
                    "           ParametriiPr, SpecificatiiPr, ConditiiSPr, ConditiiGPr, AltePr " & vbCrLf & _
                    "       ) " & vbCrLf & _
                    "   SELECT " & vbCrLf & _
                    "           " & IIf(Me._codDecontEchipament = 0, "", Me._codDecontEchipament & " AS codDecont, ").ToString & _
                                Me._codStructuraEchipament & " AS codstructura, " & vbCrLf & _
                    "           " & rowEch.Item("codEchipament").ToString & " AS codEchipament, E.Simbol, E.Denumire, E.UM, FT.DenumireFisa," & vbCrLf & _
                    "           FT.Parametrii,   FT.Specificatii,   FT.ConditiiS,   FT.ConditiiG,   FT.Alte, " & vbCrLf & _
                    "           FT.ParametriiPr, FT.SpecificatiiPr, FT.ConditiiSPr, FT.ConditiiGPr, FT.AltePr" & vbCrLf & _
                    "   FROM Echipamente E LEFT JOIN " & vbCrLf & _
                    "       (" & vbCrLf & _
                    "           SELECT codEchipament, Denumire AS DenumireFisa, " & vbCrLf & _
                    "               Parametrii,   Specificatii,   ConditiiS,   ConditiiG,   Alte, " & vbCrLf & _
                    "               ParametriiPr, SpecificatiiPr, ConditiiSPr, ConditiiGPr, AltePr " & vbCrLf & _
                    "           FROM Link_Echipamente_FisaTehnica LiEFT INNER JOIN FisaTehnica F " & vbCrLf & _
                    "                ON LiEFT.codFisaTehnica = F.codFisaTehnica" & vbCrLf & _
                    "       ) FT ON E.codEchipament = FT.codEchipament " & vbCrLf & _
                    "   WHERE E.codEchipament=" & rowEch.Item("codEchipament").ToString & vbCrLf & _
                    "ELSE" & vbCrLf & _
                    "   UPDATE " & tableName & vbCrLf & _
                    "   SET " & vbCrLf & _
                    "       Simbol = E.Simbol, " & vbCrLf & _
                    "       Denumire = E.Denumire, " & vbCrLf & _
                    "       UM = E.UM, " & vbCrLf & _
                    "       DenumireFisa = FT.DenumireFisa, " & vbCrLf & _
                    "       Parametrii = FT.Parametrii, " & vbCrLf & _
                    "       Specificatii = FT.Specificatii, " & vbCrLf & _
                    "       ConditiiS = FT.ConditiiS, " & vbCrLf & _
                    "       ConditiiG = FT.ConditiiG, " & vbCrLf & _
                    "       Alte = FT.Alte, " & vbCrLf & _
                    "       ParametriiPr = FT.ParametriiPr," & vbCrLf & _
                    "       SpecificatiiPr = FT.SpecificatiiPr, " & vbCrLf & _
                    "       ConditiiSPr = FT.ConditiiSPr, " & vbCrLf & _
                    "       ConditiiGPr = FT.ConditiiGPr, " & vbCrLf & _
                    "       AltePr = FT.AltePr  " & vbCrLf & _
                    "   FROM Echipamente E LEFT JOIN " & vbCrLf & _
                    "       (" & vbCrLf & _
                    "           SELECT codEchipament, Denumire AS DenumireFisa, " & vbCrLf & _
                    "               Parametrii, Specificatii, ConditiiS, ConditiiG, Alte, " & vbCrLf & _
                    "               ParametriiPr, SpecificatiiPr, ConditiiSPr, ConditiiGPr, AltePr " & vbCrLf & _
                    "           FROM Link_Echipamente_FisaTehnica LiEFT " & vbCrLf & _
                    "               INNER JOIN FisaTehnica F ON LiEFT.codFisaTehnica = F.codFisaTehnica" & vbCrLf & _
                    "       ) FT ON E.codEchipament = FT.codEchipament " & vbCrLf & _
                    "   WHERE E.codEchipament=" & rowEch.Item("codEchipament").ToString & vbCrLf & _
                    "       AND " & tableName & ".codEchipament =" & rowEch.Item("codEchipament").ToString & vbCrLf & _
                    "       AND " & tableName & ".codStructura = " & Me._codStructuraEchipament & _
                    IIf(Me._codDecontEchipament = 0, "", vbCrLf & "       AND " & tableName & ".codDecont=" & Me._codDecontEchipament).ToString
                ' Each equipment uses its own connection object for utilDB.executeNonQuery.
                Dim cnEx As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(strExistsInsertEchipament, cnEx)
            End If
        Next
        ' OK is returned only after every chosen row has been processed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
#If DEBUG Then
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Echipament in lista")
#End If
    End Sub

    ''' <summary>
    ''' Searches in memory: a RowFilter on _tabFind where each word must appear in Denumire or
    ''' Simbol. With General false, only the first word is anchored to the start. For example,
    ''' "pompa apa" gives "(Denumire LIKE 'pompa%' OR Simbol LIKE 'pompa%') AND (... '%apa%' ...)",
    ''' for words that utilDB.OptimizareStrForSql leaves unchanged.
    ''' </summary>
    Private Sub cautaEchipamentIn_tabFind()
        Dim cuvinte() As String
        Dim sir As String = utilDB.OptimizareStrForSql(Me.Criteriu, True)
        cuvinte = sir.Split(" "c)
        ' General adds a leading % to the first word only; the later words already get one in the
        ' loop below.
        If Me.General = True Then
            cuvinte(0) = "%" & utilDB.OptimizareStrForSql(cuvinte(0), True)
        End If
        Dim criteriuFiltrare As String = " (Denumire LIKE '" & utilDB.OptimizareStrForSql(cuvinte(0), True) & "%' OR " & _
            "Simbol LIKE '" & utilDB.OptimizareStrForSql(cuvinte(0), True) & "%')"
        For c As Int32 = 1 To cuvinte.GetUpperBound(0)
            criteriuFiltrare &= " AND ( Denumire LIKE '%" & utilDB.OptimizareStrForSql(cuvinte(c), True) & "%' OR " & _
                "Simbol LIKE '%" & utilDB.OptimizareStrForSql(cuvinte(c), True) & "%')"
        Next
        ' Only the view changes; the typed quantities remain in _tabFind.
        Me._tabFind.DefaultView.RowFilter = criteriuFiltrare
    End Sub

    ''' <summary>
    ''' Loaded once in Mysetup with every price of equipment _codResursa. The partner is taken from
    ''' the equipment's own codPartener through a subquery, not from the price row. Errors are shown
    ''' with their stack trace.
    ''' </summary>
    Private Sub configFormConsultarePreturiEchipament()
        Try
            panFind.Visible = False
            panBut.Visible = False
            Dim strSqlEch As String = "SELECT codPretEchipament, Denumire , Pret, Moneda, Data" & vbCrLf & _
                "FROM PretEchipament INNER JOIN Parteneri ON (SELECT codPartener FROM Echipamente WHERE Echipamente.codEchipament = PretEchipament.codEchipament) = Parteneri.codPartener " & vbCrLf & _
                "WHERE codEchipament = " & _codResursa
            Me._tabFind = New DataTable
            Dim adapterOferta As New System.Data.SqlClient.SqlDataAdapter(strSqlEch, utilDB.dataBaseConnectionString)
            adapterOferta.Fill(Me._tabFind)
            Me.dgvRezultate.DataSource = Me._tabFind
            With Me.dgvRezultate.Columns
                .Item("codPretEchipament").Visible = False
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Denumire").Width = 200
            End With
        Catch ex As Exception
            MessageBox.Show("Eroare baza de date :" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the colours, then the per-mode layout. conexiunimateriale and the two lista-anexe
    ''' offer modes search immediately. The history, code, transport, equipment and equipment-price
    ''' modes load their data here and need no search.
    ''' </summary>
    Private Sub Mysetup()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        'detaliu find
        Me.cmbFiltrare.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        Select Case _sursa
            Case enum_SursaFindAdd.parteneri, _
                enum_SursaFindAdd.cautareoferta, enum_SursaFindAdd.resurse, enum_SursaFindAdd.clasecaen
                ConfigureazaPentruParteneri()
            Case enum_SursaFindAdd.conexiunimateriale
                configPentruConexiuniMateriale()
                ' Filtrare returns at once when the constructor passed an empty criterion.
                Filtrare()
            Case enum_SursaFindAdd.addmateriallistaanexa
                configPentruAddMatTehnListaAnexa()
            Case enum_SursaFindAdd.bazapretmaterial
                configPentruAddBPMaterial()
            Case enum_SursaFindAdd.bazapretutilaj, enum_SursaFindAdd.addutilajlista
                configPentruAddBPUtilaj()
            Case enum_SursaFindAdd.bazapretmanopera
                configPentruAddBPManopera()
            Case enum_SursaFindAdd.bazaprettransport
                configPentruAddBPTransport()
            Case enum_SursaFindAdd.consultareofertemateriale
                configPentruConsultareOferteMateriale()
            Case enum_SursaFindAdd.istoricpreturimanopera
                configPentruIstoricPreturiManopera()
            Case enum_SursaFindAdd.istoricpreturiutilaj
                configPentruIstoricPreturiUtilaj()
            Case enum_SursaFindAdd.istoricpreturitransport
                configPentruIstoricPreturiTransport()
            Case enum_SursaFindAdd.consultareofertematerialelistaanexe
                configPentruConsultareOferteMaterialeListaAnexe()
                Filtrare()
            Case enum_SursaFindAdd.consultareoferteutilajelistautilaje
                configPentruConsultareOferteUtilajeListaUtilaje()
                Filtrare()
            Case enum_SursaFindAdd.coduritehnologice
                configPentruCoduriMatTehnologice()
            Case enum_SursaFindAdd.consultarepreturitransportmateriale
                configPentruPreturiTransportMateriale()
            Case enum_SursaFindAdd.addechipamentlistaechipamenteatasata
                configPentruAddEchipamListaEchipamAtasata()
            Case enum_SursaFindAdd.consultarepreturiechipatasat
                configFormConsultarePreturiEchipament()
            Case frmFindAdd.enum_SursaFindAdd.utilajefavorite
                configPentruUtilajeFavorite()
        End Select
    End Sub

    ''' <summary>
    ''' Runs the search for the current mode. Modes without a case here only get their label
    ''' updated.
    ''' </summary>
    Private Sub Filtrare()
        'daca nu este criteriu de filtrare
        If Me.cmbFiltrare.Text = "" Then
            ' An empty box cancels the search in every mode, so partner modes stay open until text
            ' is entered.
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Refreshes the field from the combo before the helpers read Criteriu, so edits typed into
        ' the box take effect.
        _criteriu = Me.cmbFiltrare.Text
        setDescriere()
        Select Case _sursa
            Case enum_SursaFindAdd.parteneri, _
                enum_SursaFindAdd.cautareoferta, enum_SursaFindAdd.resurse, enum_SursaFindAdd.clasecaen
                FiltrareParteneri()
            Case enum_SursaFindAdd.conexiunimateriale, enum_SursaFindAdd.addmateriallistaanexa
                CautaMaterialTehnologic()
            Case enum_SursaFindAdd.bazapretmaterial
                CautaMaterialTehnologicBazaPret()
            Case enum_SursaFindAdd.bazapretutilaj
                CautaUtilajBazaPret()
            Case enum_SursaFindAdd.bazapretmanopera
                CautaManoperaBazaPret()
            Case enum_SursaFindAdd.bazaprettransport
                CautaTransportBazaPret()
            Case enum_SursaFindAdd.consultareofertemateriale
                CautaOferteMateriale()
            Case enum_SursaFindAdd.consultareofertematerialelistaanexe
                CautaOferteMaterialeListaAnexe()
            Case enum_SursaFindAdd.consultareoferteutilajelistautilaje
                CautaOferteUtilajeListaUtilaje()
            Case enum_SursaFindAdd.addutilajlista
                cautaUtilajListaAnexe()
            Case enum_SursaFindAdd.addechipamentlistaechipamenteatasata
                cautaEchipamentIn_tabFind()
            Case enum_SursaFindAdd.utilajefavorite
                CautaUtilajFavorit()
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Copies the current row's keys into the output fields and ends the dialog with OK. With no
    ''' current row, nothing happens. Cell values go through VB's implicit conversion to Long or
    ''' String.
    ''' </summary>
    Private Sub setareRezultatAles()
        If Me.dgvRezultate.CurrentRow IsNot Nothing Then
            Select Case _sursa
                Case enum_SursaFindAdd.conexiunimateriale, enum_SursaFindAdd.addmateriallistaanexa
                    ' Both material modes return only codMaterial.
                    _codResursa = Me.dgvRezultate.CurrentRow.Cells("codMaterial").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.bazapretmaterial
                    _codResursa = Me.dgvRezultate.CurrentRow.Cells("codMaterial").Value
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretMaterialOferta").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.bazapretutilaj
                    _codResursa = Me.dgvRezultate.CurrentRow.Cells("codUtilaj").Value
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codpretutilaj").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.bazapretmanopera
                    _codResursa = Me.dgvRezultate.CurrentRow.Cells("codManopera").Value
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretManopera").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.bazaprettransport
                    _codResursa = Me.dgvRezultate.CurrentRow.Cells("codTransport").Value
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretTransport").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.consultareofertemateriale
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretMaterialOferta").Value
                    _codMaterialOferta = Me.dgvRezultate.CurrentRow.Cells("codMaterialOferta").Value
                    ' Offer modes also return UM and name, so the caller can show the offer
                    ' without another query.
                    _umResursa = Me.dgvRezultate.CurrentRow.Cells("UM").Value
                    _denumireResursa = Me.dgvRezultate.CurrentRow.Cells("Denumire").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.consultareofertematerialelistaanexe
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretMaterialOferta").Value
                    _codMaterialOferta = Me.dgvRezultate.CurrentRow.Cells("codMaterialOferta").Value
                    _umResursa = Me.dgvRezultate.CurrentRow.Cells("UM").Value
                    _denumireResursa = Me.dgvRezultate.CurrentRow.Cells("Denumire").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.consultareoferteutilajelistautilaje
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretUtilajOferta").Value
                    _codMaterialOferta = Me.dgvRezultate.CurrentRow.Cells("codUtilajOferta").Value
                    _umResursa = Me.dgvRezultate.CurrentRow.Cells("UM").Value
                    _denumireResursa = Me.dgvRezultate.CurrentRow.Cells("Denumire").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.istoricpreturimanopera
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretManopera").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.istoricpreturiutilaj
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretUtilaj").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.istoricpreturitransport
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretTransport").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.addutilajlista
                    _codResursa = Me.dgvRezultate.CurrentRow.Cells("codUtilaj").Value
                    ' This case converts with ToString, unlike the offer cases above.
                    _umResursa = Me.dgvRezultate.CurrentRow.Cells("UM").Value.ToString
                    _denumireResursa = Me.dgvRezultate.CurrentRow.Cells("Denumire").Value.ToString
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.coduritehnologice
                    ' Cod is a string column in the generated table, so this relies on conversion
                    ' to Long.
                    _codResursa = Me.dgvRezultate.CurrentRow.Cells("Cod").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.consultarepreturitransportmateriale
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretAuto").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.consultarepreturiechipatasat
                    _codPretResursa = Me.dgvRezultate.CurrentRow.Cells("codPretEchipament").Value
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case enum_SursaFindAdd.utilajefavorite
                    _codResursa = Me.dgvRezultate.CurrentRow.Cells("codUtilaj").Value
                    ' Only this case sets DialogResult without an explicit Close.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Only the equipment mode acts on btnOK; in every other mode the button does nothing.
    ''' </summary>
    Private Sub ok()
        Select Case _sursa
            Case enum_SursaFindAdd.addechipamentlistaechipamenteatasata
                adaugaEchipamenteLista()
        End Select
    End Sub

    'butoane OK si BackFind
    Private Sub btnBackFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles btnBackFind.Click
        ' Cancel leaves the output properties at whatever they held before.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs the search; in partner modes this closes the dialog.
    ''' </summary>
    Private Sub btnOkFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnOkFind.Click
        Filtrare()
    End Sub
    'Checkbox-urile care se gasesc in titulatura formularului
    Private Sub ckbFind_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles ckbFind.CheckedChanged
        ' Switching between prefix and contains matching reruns the search at once.
        Filtrare()
    End Sub

    Private Sub dgvRezultate_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRezultate.CellDoubleClick
        ' Double-clicking a cell is how a result is chosen in every mode except equipment.
        setareRezultatAles()
    End Sub

    ''' <summary>
    ''' One handler for all five offer-type boxes: it updates their colour, blocks favourite and
    ''' reference price when no material is known, then arms timerFiltrare. Several changes within
    ''' one timer interval therefore lead to a single search.
    ''' </summary>
    Private Sub ckbOfeFavorita_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles ckbOfeGenerala.CheckedChanged, ckbOfeCPSA.CheckedChanged, ckbOfeCAEN.CheckedChanged, ckbOfeFavorita.CheckedChanged, ckbOfePretRef.CheckedChanged
        ' Checked boxes turn light; unchecked boxes turn darker.
        If CType(sender, CheckBox).Checked = True Then
            CType(sender, CheckBox).BackColor = Color.LightSteelBlue
        Else
            CType(sender, CheckBox).BackColor = Color.SteelBlue
        End If

        If CType(sender, CheckBox).Name = "ckbOfeFavorita" _
                    OrElse CType(sender, CheckBox).Name = "ckbOfePretRef" Then
            ' 0 means the caller had no material; favourite and reference-price filters both need
            ' one.
            If _codResursa = 0 Then
                MsgBox("Materialul ales nu mai exista in baza de date! Nu se " & _
                        "pot obtine preturi favorite si preturi de referinta.")
                ' Unchecking raises this handler again, this time for the unchecked state.
                CType(sender, CheckBox).Checked = False
                ' If that left no type checked, general is checked instead; that change re-enters
                ' this handler and arms the timer.
                If getTipFiltrareMat() = "-1" Then
                    ckbOfeGenerala.Checked = True
                    Exit Sub
                End If

            End If
        End If


        ' The search runs on the next tick, not here.
        Me.timerFiltrare.Enabled = True
    End Sub

    ''' <summary>
    ''' The tick disables the timer first, so each arming produces exactly one Filtrare call.
    ''' </summary>
    Private Sub timerFiltrare_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles timerFiltrare.Tick
        Me.timerFiltrare.Enabled = False
        Filtrare()
    End Sub

    ''' <summary>
    ''' Keeps at least one offer type checked: if clearing this box leaves all five unchecked, the
    ''' same box is checked again.
    ''' </summary>
    Private Sub ckbOfeFavorita_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles ckbOfeFavorita.CheckStateChanged, ckbOfeGenerala.CheckStateChanged, ckbOfePretRef.CheckStateChanged, ckbOfeCPSA.CheckStateChanged, ckbOfeCAEN.CheckStateChanged
        If CType(sender, CheckBox).Checked = False Then
            If ckbOfeFavorita.Checked = False AndAlso ckbOfePretRef.Checked = False AndAlso _
                    ckbOfeGenerala.Checked = False AndAlso ckbOfeCPSA.Checked = False AndAlso _
                    ckbOfeCAEN.Checked = False Then
                CType(sender, CheckBox).Checked = True
            End If
        End If
    End Sub

    Private Sub btnSetareFiltru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnSetareFiltru.Click
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles Cancel.Click
        ' Closes without setting DialogResult in this handler.
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnOK.Click
        ' Delegates to ok, which only the equipment mode acts on.
        ok()

    End Sub

    ''' <summary>
    ''' Clears the in-memory equipment search and shows every row again, with quantities already
    ''' typed still in place.
    ''' </summary>
    Private Sub btnAnulareCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnulareCautare.Click
        If _sursa = enum_SursaFindAdd.addechipamentlistaechipamenteatasata Then
            Me._tabFind.DefaultView.RowFilter = ""
        End If
    End Sub

    ''' <summary>
    ''' In equipment mode, stores the text of the cell at column index 6 when editing of that column
    ''' begins.
    ''' </summary>
    Private Sub dgvRezultate_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvRezultate.CellBeginEdit
        Select Case _sursa
            Case enum_SursaFindAdd.addechipamentlistaechipamenteatasata
                If e.ColumnIndex = 6 Then
                    Me._valoareInitiala = Me.dgvRezultate.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows a warning when a value typed into column index 6 cannot be stored in equipment mode;
    ''' grid errors from other columns or modes get no message here.
    ''' </summary>
    Private Sub dgvRezultate_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvRezultate.DataError
        Select Case _sursa
            Case enum_SursaFindAdd.addechipamentlistaechipamenteatasata
                If e.ColumnIndex = 6 Then
                    MessageBox.Show("Valoarea introdusa nu este valida.", "Atentie!", _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
        End Select

    End Sub
End Class
