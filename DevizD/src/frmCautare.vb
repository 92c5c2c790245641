' Implements a modal pick list over the database. A constructor stores the source kind and any
' context codes, then runs Filtrare. Filtrare picks a query routine by source, binds the resulting
' table to dgvRezultate with an added Boolean Include column, and then locks and hides columns.
' The user ticks rows and presses OK or Add; setareRezultatAles or seteazaRezultatAdauga copies
' codes from the ticked rows into lists exposed by read-only properties. A second, in-memory
' filter layer keyed by column header narrows the bound table's DefaultView from context menus,
' and window and column sizes persist in user settings.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Public Class frmCautare

    ''' <summary>
    ''' Each value picks one query routine in Filtrare and one column-to-list mapping in
    ''' setareRezultatAles. parteneri, cautareoferta, resurse and clasecaen run no query and close
    ''' the form with OK as soon as a search is triggered. A new value needs a Case in both places,
    ''' and its query must yield the Include column and the code columns that the mapping reads from
    ''' ticked rows.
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
        consultareoferteutilaje
    End Enum

    ''' <summary>
    ''' Assigned only in the constructors and read by every dispatch, so a form instance serves a
    ''' single source for its whole life.
    ''' </summary>
    Private _sursa As enum_SursaFindAdd
    ''' <summary>
    ''' Replaced by a new DataTable on every search, so Include ticks and any DefaultView RowFilter
    ''' from a previous search are lost when Filtrare runs again. The filtre dictionary is not
    ''' cleared at that point, so header highlights for filtered columns can outlive the filter
    ''' itself.
    ''' </summary>
    Private _tabFind As DataTable
    ''' <summary>
    ''' Holds the text CreareFiltru splits into words. Filtrare copies cbFiltru.Text into it just
    ''' before dispatching, so edits typed in the combo take effect only at the next search.
    ''' </summary>
    Private _criteriu As String

    ''' <summary>
    ''' Context record for the history, equipment-price and offer searches, set by the second
    ''' constructor and 0 otherwise. For coduritehnologice it is overwritten in setareRezultatAles
    ''' with the code the user picks.
    ''' </summary>
    Private _codResursa As Long
    ''' <summary>
    ''' The Long and String output lists are filled together in setareRezultatAles: for a given
    ''' source, position i in each list it fills refers to the same ticked row, so callers must read
    ''' them by index in step.
    ''' </summary>
    Private _codResursaAlese As List(Of Long)
    Private _codPretResursaAlese As List(Of Long)

    ''' <summary>
    ''' Set only by the third constructor and read only by the free-code query in
    ''' configPentruCoduriMatTehnologice.
    ''' </summary>
    Private _codCAEN As Long
    Private _codCPSA As Long

    ''' <summary>
    ''' Receives offer codes: material offers for the two material-offer sources and machinery
    ''' offers for the two machinery-offer sources, all in this same list.
    ''' </summary>
    Private _codMaterialOferta As List(Of Long)
    ''' <summary>
    ''' Unit and name of each ticked row, in the same order as the code lists filled alongside them.
    ''' </summary>
    Private _umResursa As List(Of String)
    Private _denumireResursa As List(Of String)

    Private _coduriEchipamente As String
    ''' <summary>
    ''' Set only by the fourth constructor; getSqlsTabelVirtual reads its Rows directly, so the
    ''' addechipamentlistaechipamenteatasata source must be opened through that constructor.
    ''' </summary>
    Private _dtEchipamente As dsEchipamente.EchipamenteAtasateDataTable
    ''' <summary>
    ''' Structure whose already attached equipment is left out of the equipment search by the join
    ''' built in cautaEchipamentIn_tabFind.
    ''' </summary>
    Private _codStructuraEchipament As Long
    Private _codDecontEchipament As Long
    ''' <summary>
    ''' The setter also writes the combo text, because Filtrare reads cbFiltru.Text rather than the
    ''' field; the getter returns the field, which Filtrare refreshes from the combo at each search,
    ''' so after a search it reflects the text actually searched.
    ''' </summary>
    Public Property Criteriu() As String
        Get
            Return _criteriu
        End Get
        Set(ByVal value As String)
            cbFiltru.Text = value
            _criteriu = value
        End Set
    End Property
    Public Property Titlu() As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property
    Public Property LabelDescriere() As String
        Get
            Return lblFind.Text
        End Get
        Set(ByVal value As String)
            lblFind.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The list properties return the form's own List instances, not copies, so a caller holding
    ''' one sees every later Add or Clear made by setareRezultatAles.
    ''' </summary>
    Public ReadOnly Property CoduriResurseAlese() As List(Of Long)
        Get
            Return _codResursaAlese
        End Get
    End Property

    Public ReadOnly Property CoduriPretResurseAlese() As List(Of Long)
        Get
            Return _codPretResursaAlese
        End Get
    End Property

    Public ReadOnly Property CoduriMaterialOferta() As List(Of Long)
        Get
            Return _codMaterialOferta
        End Get
    End Property

    Public ReadOnly Property UMResurse() As List(Of String)
        Get
            Return _umResursa
        End Get
    End Property

    Public ReadOnly Property DenumireResurse() As List(Of String)
        Get
            Return _denumireResursa
        End Get
    End Property

    ''' <summary>
    ''' Exposes the table bound to the grid, Include column and ticks included. It stays Nothing if
    ''' no search has run, for example when the first constructor received empty text for a source
    ''' that needs text.
    ''' </summary>
    Public ReadOnly Property TabFind() As DataTable
        Get
            Return _tabFind
        End Get
    End Property

    ''' <summary>
    ''' Used for text-driven searches. The order matters: the output lists must exist before
    ''' anything adds to them, cbCriteriu needs an index before CreareFiltru reads it, and the
    ''' partner combo must be filled before Filtrare, whose gate reads cbPartener.SelectedValue for
    ''' consultareofertematerialelistaanexe. getDimensiuni runs last so the columns created by the
    ''' search already exist when their stored widths and visibility are applied.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_SursaFindAdd, ByVal cuvantCautare As String, ByVal titlufrm As String, ByVal descriere As String)
        Me.InitializeComponent()
        InitComunConstructori()
        _codResursaAlese = New List(Of Long)
        _codPretResursaAlese = New List(Of Long)

        _codMaterialOferta = New List(Of Long)
        _umResursa = New List(Of String)
        _denumireResursa = New List(Of String)

        ' Index 0 corresponds to enum_Filtru.IncepeCu, so every form starts in begins-with mode
        ' until the user changes the combo.
        Me.cbCriteriu.SelectedIndex = 0
        _sursa = sursa
        Me.Criteriu = cuvantCautare
        Me.Titlu = titlufrm
        Me.LabelDescriere = descriere
        ' Only this source shows the partner combo; for every other source it stays hidden and its
        ' selected value is not used in a query.
        If sursa = enum_SursaFindAdd.consultareofertematerialelistaanexe Then
            fillCmbParteneri()
        Else
            cbPartener.Visible = False
        End If
        ' With empty text, the text-driven sources run nothing here and the grid stays unbound
        ' until the user searches.
        Filtrare()
        getDimensiuni()
    End Sub

    ''' <summary>
    ''' Adds the context record code kept in _codResursa, read by the history, equipment-price and
    ''' offer routines. Criteriu is set before _sursa here, unlike the first constructor; the order
    ''' does not matter because the setter never reads _sursa.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_SursaFindAdd, ByVal codResursa As Long, ByVal cuvantCautare As String, ByVal titlufrm As String, ByVal descriere As String)
        Me.InitializeComponent()
        InitComunConstructori()
        _codResursaAlese = New List(Of Long)
        _codPretResursaAlese = New List(Of Long)

        _codMaterialOferta = New List(Of Long)
        _umResursa = New List(Of String)
        _denumireResursa = New List(Of String)

        Me.cbCriteriu.SelectedIndex = 0
        Me.Titlu = titlufrm
        Me.LabelDescriere = descriere
        Me.Criteriu = cuvantCautare
        _sursa = sursa
        _codResursa = codResursa
        Filtrare()
        getDimensiuni()
    End Sub

    ''' <summary>
    ''' Used for the free-code lookup. No search text is set, so Filtrare runs only because
    ''' coduritehnologice is exempt from its empty-text gate. The label joins both codes with a dot,
    ''' e.g. cod1 = 25 and cod2 = 3 give a label ending in "= 25.3".
    ''' </summary>
    Public Sub New(ByVal sursa As enum_SursaFindAdd, ByVal cod1 As Long, ByVal cod2 As Long, ByVal titlufrm As String)
        Me.InitializeComponent()
        InitComunConstructori()
        _codResursaAlese = New List(Of Long)
        _codPretResursaAlese = New List(Of Long)
        _codMaterialOferta = New List(Of Long)
        _umResursa = New List(Of String)
        _denumireResursa = New List(Of String)

        Me.cbCriteriu.SelectedIndex = 0
        _sursa = sursa
        _codCAEN = cod1
        _codCPSA = cod2
        Me.Titlu = titlufrm
        Me.LabelDescriere = "Primele 10 coduri disponibile pentru codul CAEN = " & cod1 & "." & cod2
        Filtrare()
        getDimensiuni()
    End Sub

    ''' <summary>
    ''' Used to add equipment to a structure. It receives the in-memory attached-equipment table so
    ''' the search can drop equipment already attached to this structure. The source is exempt from
    ''' the empty-text gate, so the first search runs at once; with no Criteriu set, begins-with
    ''' mode yields Denumire LIKE '%' OR Simbol LIKE '%', which keeps every row with a non-null name
    ''' or symbol.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_SursaFindAdd, ByVal codStructura As Long, ByVal codDecont As Long, ByVal coduriEchipamente As String, ByVal dsListaEchipamente As dsEchipamente.EchipamenteAtasateDataTable, ByVal titlufrm As String, ByVal descriere As String)
        Me.InitializeComponent()
        InitComunConstructori()
        _codResursaAlese = New List(Of Long)
        _codPretResursaAlese = New List(Of Long)
        _codMaterialOferta = New List(Of Long)
        _umResursa = New List(Of String)
        _denumireResursa = New List(Of String)

        Me.cbCriteriu.SelectedIndex = 0
        _sursa = sursa
        _coduriEchipamente = coduriEchipamente
        _dtEchipamente = dsListaEchipamente
        _codStructuraEchipament = codStructura
        Me.Titlu = titlufrm

        Me.LabelDescriere = descriere
        _codDecontEchipament = codDecont
        Filtrare()
        getDimensiuni()
    End Sub

#Region "Dimensionari"
    ''' <summary>
    ''' Functie pentru initializarea campurilor comune numai in constructori
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitComunConstructori()
        ' Must follow InitializeComponent because it styles the grid control that
        ' InitializeComponent creates.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(dgvRezultate)
    End Sub

    ''' <summary>
    ''' Restores form size and per-column visibility and width from stored settings, falling back to
    ''' the current values when nothing is stored. The 730 and 450 starting values are replaced by
    ''' either the stored size or the current one; if reading throws, the form keeps its designer
    ''' size. The settings path does not depend on _sursa, so all sources share one stored size, and
    ''' column settings are keyed by column name, e.g. Denumire and Denumirewidth.
    ''' </summary>
    Private Sub getDimensiuni()
        Dim width As Integer = 730
        Dim height As Integer = 450
        Try
            width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\", "width"), Me.Width)
            height = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\", "height"), Me.Height)
            Me.Width = width
            Me.Height = height
        Catch ex As Exception

        End Try

        ' Only columns that exist now are restored; if the constructor's search did not run, the
        ' grid has no columns and later searches keep the widths set in code, since Filtrare does
        ' not call this method.
        For Each col As DataGridViewColumn In dgvRezultate.Columns
            col.Visible = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", col.Name), col.Visible)
            col.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", col.Name & "width"), col.Width)
        Next
    End Sub

    ''' <summary>
    ''' Mirror of getDimensiuni. It runs from both btnOK_Click and FormClosing, so an OK that closes
    ''' the form saves twice with the same values. Saved visibility includes the columns Filtrare
    ''' hid by value type, so the next form hides them too.
    ''' </summary>
    Private Sub salveazaDimensiuni()
        clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\", "width") = Me.Width
        clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\", "height") = Me.Height
        For Each col As DataGridViewColumn In dgvRezultate.Columns
            clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", col.Name) = col.Visible
            clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", col.Name & "width") = col.Width
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Functie pentru configurarea proprietatilor DataGridViewului catre definirea 
    ''' formatelor specificate pentru cautarea unui echipament in vederea adaugarii acestuia
    ''' in lista echipamentelor atasate unei structuri
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub configFormConsultarePreturiEchipament()
        ' Lists every price of one equipment record (_codResursa) with its partner name; the
        ' search text is not used, so any non-empty text gives the same list. The whole routine
        ' sits in the Try, so a database error leaves the grid bound to whatever it had before.
        Try
            Dim strSql As String = "SELECT codPretEchipament, Denumire , Pret, Moneda, Data" & vbCrLf & _
                "FROM PretEchipament INNER JOIN Parteneri ON PretEchipament.codPartener = Parteneri.codPartener " & vbCrLf & _
                "WHERE codEchipament = " & Me._codResursa

            _tabFind = New DataTable()
            ' SqlDataAdapter built from a connection string opens and closes its own connection
            ' during Fill, so no connection is kept open between searches.
            Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
            da.Fill(_tabFind)

            ' Each routine appends the Boolean Include column after Fill and sets it to False in
            ' every row, because the result handlers select ticked rows with Include = True and a
            ' DBNull value would match neither state.
            _tabFind.Columns.Add("Include", GetType(Boolean))
            Dim dr As DataRow
            For Each dr In _tabFind.Rows
                dr.Item("Include") = False
            Next

            dgvRezultate.DataSource = _tabFind
            With dgvRezultate.Columns
                .Item("codPretEchipament").Visible = False
                ' "d" is the culture's short date pattern; "#,##0.#0" groups thousands and always
                ' shows two decimals, e.g. 12345.5 displays as 12,345.50 in a culture using comma
                ' and period.
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Denumire").Width = 200
            End With
        Catch ex As Exception
            MessageBox.Show("Eroare baza de date :" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Functie pentru configurarea proprietatilor DataGridViewului catre definirea 
    ''' formatelor specificate pentru cautarea unui pret de transport al unui material
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub configPentruPreturiTransportMateriale()
        ' Returns every price row of every vehicle: there is no WHERE clause and the search text
        ' is not used. codAuto and codPretAuto are kept but hidden because setareRezultatAles
        ' reads codPretAuto from ticked rows. Only the Fill is guarded, so after a database error
        ' the routine still adds Include to the empty table and binds it.
        Dim strSql As String = "SELECT ParcAuto.codAuto, ParcAuto.Denumire, ParcAuto.VitezaMedie, PretAuto.codPretAuto, " & _
                                "   PretAuto.Pret, PretAuto.Moneda, PretAuto.Data, TipAuto.Denumire AS Tip " & vbCrLf & _
                                "FROM ParcAuto INNER JOIN TipAuto ON ParcAuto.codTipAuto = TipAuto.codTipAuto INNER JOIN PretAuto ON " & _
                                "   ParcAuto.codAuto = PretAuto.codAuto"

        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MessageBox.Show("Eroare baza de date :" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        dgvRezultate.DataSource = _tabFind
        With dgvRezultate.Columns
            .Item("codAuto").Visible = False
            .Item("codPretAuto").Visible = False
        End With
    End Sub

    Private Sub fillCmbParteneri()
        ' Prepends a row with code 0 labelled for all partners; 0 is the value Filtrare and
        ' getSqlsFillOferte treat as no partner chosen. Partner 10 is left out here and is also
        ' excluded by the offer query when no partner is chosen, so the two stay consistent.
        Dim sql As String = "SELECT 0 AS codPartener, '<Toti partenerii>' AS Denumire UNION ALL SELECT codPartener, Denumire FROM Parteneri WHERE codPartener <> 10 ORDER BY Denumire"
        Dim tabParteneri As New DataTable("Parteneri")
        utilDB.FillDataTable(sql, tabParteneri)
        With Me.cbPartener
            .DataSource = tabParteneri
            .DisplayMember = "Denumire"
            .ValueMember = "codPartener"
            .Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Single entry point for a search, called by the constructors, the search button and Enter in
    ''' either combo. After the routine for _sursa rebuilds _tabFind and binds it, the method makes
    ''' only Include editable, records the visible columns and their headers for the context menus,
    ''' and then hides columns by value type.
    ''' </summary>
    Private Sub Filtrare()

        Dim col, col2 As DataGridViewColumn
        ' AndAlso binds tighter than OrElse, so the partner test applies only to the last source.
        ' The search runs if the text is non-empty, or the source is
        ' addechipamentlistaechipamenteatasata or coduritehnologice, or the source is
        ' consultareofertematerialelistaanexe with a partner other than 0. Example: empty text
        ' with partner 0 runs nothing; empty text with partner 7 runs the offer search. The
        ' history and price-list sources ignore the text but still need it non-empty to pass.
        If Not String.IsNullOrEmpty(cbFiltru.Text) OrElse _
           _sursa = enum_SursaFindAdd.addechipamentlistaechipamenteatasata OrElse _
           _sursa = enum_SursaFindAdd.coduritehnologice OrElse _
           _sursa = enum_SursaFindAdd.consultareofertematerialelistaanexe AndAlso Optim.getLongValue(cbPartener.SelectedValue, 0) <> 0 Then

            Me.Cursor = Cursors.WaitCursor
            ' Copied before dispatch because CreareFiltru reads Criteriu, which returns this
            ' field, not the combo.
            Me._criteriu = cbFiltru.Text

            Select Case _sursa
                Case enum_SursaFindAdd.parteneri, _
                     enum_SursaFindAdd.cautareoferta, _
                     enum_SursaFindAdd.resurse, _
                     enum_SursaFindAdd.clasecaen
                    ' No query here: the form closes with OK and the typed text stays available
                    ' through Criteriu. Closing happens inside this method, and the steps after
                    ' End Select still run on the grid afterwards.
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
                Case enum_SursaFindAdd.consultarepreturitransportmateriale
                    configPentruPreturiTransportMateriale()
                Case enum_SursaFindAdd.addechipamentlistaechipamenteatasata
                    cautaEchipamentIn_tabFind()
                Case enum_SursaFindAdd.utilajefavorite
                    CautaUtilajFavorit()
                Case enum_SursaFindAdd.istoricpreturimanopera
                    configPentruIstoricPreturiManopera()
                Case enum_SursaFindAdd.istoricpreturiutilaj
                    configPentruIstoricPreturiUtilaj()
                Case enum_SursaFindAdd.istoricpreturitransport
                    configPentruIstoricPreturiTransport()
                Case enum_SursaFindAdd.coduritehnologice
                    configPentruCoduriMatTehnologice()
                Case enum_SursaFindAdd.consultarepreturiechipatasat
                    configFormConsultarePreturiEchipament()
                Case enum_SursaFindAdd.consultareoferteutilaje
                    CautaOferteUtilaje()
            End Select
            Me.Cursor = Cursors.Default
            ' The grid is made editable and then every column except Include is locked one by one,
            ' so only the tick boxes accept input. This overrides any per-column ReadOnly set by
            ' the search routine, such as Cantitate in the equipment search.
            dgvRezultate.ReadOnly = False
            ' Include is looked up unconditionally, so every routine reached through the dispatch
            ' must leave an Include column on the bound table.
            dgvRezultate.Columns("Include").DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            For Each col In dgvRezultate.Columns

                If col.Name.Equals("Include") Then
                    col.ReadOnly = False
                Else
                    col.ReadOnly = True
                End If
            Next
            ' Both collections are rebuilt from the columns visible now, before the type-based
            ' hiding below. _dictHeaderColoane is keyed by column index and gives
            ' cmsTermeni_Opening its labels; _lstColoane feeds umpleCmsCapTabel.
            Me._dictHeaderColoane.Clear()
            Me._lstColoane.Clear()
            For Each col In dgvRezultate.Columns
                If col.Visible Then
                    Me._lstColoane.Add(col)
                    Me._dictHeaderColoane.Add(col.Index, col.HeaderText)
                End If
            Next

            ' Hides every column whose type is not String, Boolean or DateTime unless its header
            ' is Pret, compared without regard to case under Option Compare Text. Numeric columns
            ' such as Nr in the free-code list or the literal 0 AS Cantitate in the equipment
            ' search therefore disappear, while text Cod columns stay. Because this runs after the
            ' lists above were filled, such columns still appear in the column chooser and can be
            ' shown again there.
            For Each col2 In dgvRezultate.Columns
                If col2.ValueType IsNot Type.GetType("System.String") AndAlso _
                   col2.ValueType IsNot Type.GetType("System.Boolean") AndAlso _
                   col2.ValueType IsNot Type.GetType("System.DateTime") AndAlso _
                   Not col2.HeaderText = "Pret" Then
                    col2.Visible = False
                End If
            Next


        End If
    End Sub

    ''' <summary>
    ''' Proceduta pentru afisarea coduriilor disponibiale pentru materialele tehnologice din baza de date RPC-ului din formularul de select
    ''' </summary>
    ''' <remarks>Cei 10 coduri disponibile mai mici sau egale cu 200 </remarks>
    Private Sub configPentruCoduriMatTehnologice()
        ' Suggests ten numeric codes not yet used anywhere in MaterialTehnologic, starting with
        ' gaps among the codes linked to _codCAEN and _codCPSA. TOP 200 limits how many linked
        ' codes are read, not their values, so only gaps among the 200 lowest are scanned. Sorting
        ' by the integer Cod puts neighbouring codes on consecutive rows, which the gap scan
        ' relies on.
        Dim sql As String = "SELECT TOP 200 CAST(codEx AS INT) as Cod FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & _
                            "MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf & _
                            "WHERE ISNUMERIC(codEx) = 1 AND codCAEN=" & _codCAEN & " AND codCPSA=" & _codCPSA & _
                            " ORDER BY Cod"

        Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        ' Nr is the 1-based rank shown to the user; Cod is stored as text, so setareRezultatAles
        ' converts it back to Long when it assigns it to _codResursa.
        _tabFind.Columns.Add("Nr", Type.GetType("System.Int32"))
        _tabFind.Columns.Add("Cod", Type.GetType("System.String"))
        Dim dt As New DataTable
        Try
            da.Fill(dt)  ' extragem datatableul cu codurile existente
            Dim nrCoduri As Long = 0 ' numarul de coduri din datatable-ul creat
            Dim i As Integer
            ' The loop stops at Count - 2 because each step compares a row with the next. Example:
            ' linked codes 3, 4, 7 and 12 give gaps 5-6 and 8-11; if none of those codes exists
            ' anywhere in the table, this pass yields 5, 6, 8, 9, 10 and 11, six codes.
            For i = 0 To dt.Rows.Count - 2   ' parcurgem datatableul initial
                If nrCoduri >= 10 Then 'daca avem cel putin 10 coduri disponibile
                    Exit For ' iesim
                End If 'daca nu ...

                ' A gap exists only when the next code is more than one above the current. Each
                ' candidate is checked against the whole table, not just this CAEN and CPSA, so a
                ' code already used under another classification is skipped.
                If CLng(dt.Rows(i).Item("cod")) < CLng(dt.Rows(i + 1).Item("cod")) - 1 Then ' daca avem coduri libere intre doua coduri existente
                    Dim cod As Long = CLng(dt.Rows(i).Item("cod")) + 1
                    Dim codMax As Long = CLng(dt.Rows(i + 1).Item("cod")) - 1
                    Dim row As DataRow
                    Do While cod <= codMax And nrCoduri < 10
                        ' One COUNT query runs per candidate, so a wide gap full of taken codes
                        ' costs one round trip per code until ten free ones are found.
                        Dim sqlCautareExistentaCod As String = "SELECT COUNT(*) FROM MaterialTehnologic WHERE codEx='" & cod & "'"
                        Dim nr As Long
                        nr = utilDB.executeScalar(sqlCautareExistentaCod)
                        If nr = 0 Then
                            row = _tabFind.NewRow
                            nrCoduri += 1
                            row.Item("Nr") = nrCoduri
                            row.Item("Cod") = cod
                            _tabFind.Rows.Add(row)
                            ' Both branches advance cod, so the loop always ends at codMax or at
                            ' the tenth suggestion.
                            cod += 1
                        Else
                            cod += 1
                        End If

                    Loop
                End If
            Next

            ' Continues upward when the gaps gave fewer than ten: from one above the last
            ' suggested code, or above the highest linked code if none was suggested. In the
            ' example the search starts at 12; 12 is taken, so 13, 14, 15 and 16 complete the ten.
            ' If no linked code exists at all, row index -1 throws and the catch shows the message
            ' without binding the grid.
            If nrCoduri < 10 Then
                Dim codMaxim As Long = If(_tabFind.Rows.Count > 0, CLng(_tabFind.Rows(_tabFind.Rows.Count - 1).Item("Cod")), CLng(dt.Rows(dt.Rows.Count - 1).Item("cod"))) + 1
                Dim row As DataRow
                Do While nrCoduri < 10
                    Dim sqlCautareExistentaCod As String = "SELECT COUNT(*) FROM MaterialTehnologic WHERE codEx='" & codMaxim & "'"
                    Dim nr As Long
                    nr = utilDB.executeScalar(sqlCautareExistentaCod)
                    If nr = 0 Then
                        row = _tabFind.NewRow
                        nrCoduri += 1
                        row.Item("Nr") = nrCoduri
                        row.Item("Cod") = codMaxim
                        _tabFind.Rows.Add(row)
                        codMaxim += 1
                    Else
                        codMaxim += 1
                    End If
                Loop
            End If

            _tabFind.Columns.Add("Include", GetType(Boolean))
            Dim dr As DataRow
            For Each dr In _tabFind.Rows
                dr.Item("Include") = False
            Next

            dgvRezultate.DataSource = _tabFind
            dgvRezultate.Columns("Cod").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Functie pentru configurarea proprietatilor DataGridViewui catre definirea 
    ''' formatelor specificate pentru cautarea istoricul preturilor manoperei
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub configPentruIstoricPreturiManopera()
        ' Lists all prices recorded for one labour item (_codResursa) in the order the database
        ' returns them, as there is no ORDER BY; the search text plays no part. setareRezultatAles
        ' returns codPretManopera from the ticked rows, which is why that column is kept but
        ' hidden.
        Dim da As New SqlDataAdapter("SELECT codPretManopera, Pret, Data FROM PretManopera WHERE codManopera = " & _codResursa, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        dgvRezultate.DataSource = _tabFind
        With dgvRezultate.Columns
            .Item("codPretManopera").Visible = False
            .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Data").DefaultCellStyle.Format = "d"
        End With
    End Sub
    ''' <summary>
    ''' Functie pentru configurarea proprietatilor DataGridViewui catre definirea 
    ''' formatelor specificate pentru cautarea istoricul preturilor utilajului
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub configPentruIstoricPreturiUtilaj()
        ' Same shape as the labour history, on PretUtilaj filtered by codUtilaj; the hidden
        ' codPretUtilaj column is what the result mapping returns.
        Dim da As New SqlDataAdapter("SELECT codPretUtilaj, Pret, Data FROM PretUtilaj WHERE codUtilaj = " & _codResursa, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        dgvRezultate.DataSource = _tabFind
        With dgvRezultate.Columns
            .Item("codPretUtilaj").Visible = False
            .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Data").DefaultCellStyle.Format = "d"
        End With
    End Sub
    ''' <summary>
    ''' Functie pentru configurarea proprietatilor DataGridViewui catre definirea 
    ''' formatelor specificate pentru cautarea istoricului preturilui unui transport
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub configPentruIstoricPreturiTransport()
        ' Same shape again, on PretTransport filtered by codTransport; the hidden codPretTransport
        ' is returned for ticked rows.
        Dim da As New SqlDataAdapter("SELECT codPretTransport, Pret, Data FROM PretTransport WHERE codTransport = " & _codResursa, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        dgvRezultate.DataSource = _tabFind
        With dgvRezultate.Columns
            .Item("codPretTransport").Visible = False
            .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Data").DefaultCellStyle.Format = "d"
        End With
    End Sub

    ''' <summary>
    ''' For parteneri, cautareoferta, resurse and clasecaen the form acts only as a text prompt: the
    ''' first search closes it with OK and the caller reads the text through Criteriu.
    ''' </summary>
    Private Sub FiltrareParteneri()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds an SQL condition on the column or alias named in cuvant, from the Criteriu text and
    ''' the mode index in cbCriteriu, compared against enum_Filtru. Single quotes are doubled so a
    ''' quote typed by the user stays inside the literal. For "teava zinc" on Denumire: IncepeCu
    ''' gives Denumire LIKE 'teava zinc%', Contine gives LIKE '%teava%' AND LIKE '%zinc%',
    ''' IncepeCuSiContine gives LIKE 'teava%' AND LIKE '%zinc%', and Exact gives Denumire = 'teava
    ''' zinc'.
    ''' </summary>
    Private Function CreareFiltru(ByVal cuvant As String) As String
        Dim criteriu As String = String.Empty
        ' Words are split on single spaces, so two adjacent spaces create an empty word whose LIKE
        ' '%%' clause matches any non-null value. Empty text in begins-with mode gives LIKE '%',
        ' which also matches every non-null value.
        Dim cuvinte() As String = Me.Criteriu.Replace("'", "''").Split({" "c})
        Dim i, j As Integer
        If cbCriteriu.SelectedIndex = enum_Filtru.IncepeCu Then
            criteriu = cuvant & " LIKE '" & Me.Criteriu.Replace("'", "''") & "%'"
        ElseIf cbCriteriu.SelectedIndex = enum_Filtru.Contine Then
            criteriu = cuvant & " LIKE '%" & cuvinte(0) & "%'"
            For i = 1 To cuvinte.GetUpperBound(0)
                criteriu &= " AND " & cuvant & " LIKE '%" & cuvinte(i) & "%'"
            Next
        ElseIf cbCriteriu.SelectedIndex = enum_Filtru.IncepeCuSiContine Then
            criteriu = cuvant & " LIKE '" & cuvinte(0) & "%'"
            For j = 1 To cuvinte.GetUpperBound(0)
                criteriu &= " AND " & cuvant & " LIKE '%" & cuvinte(j) & "%'"
            Next
        ElseIf cbCriteriu.SelectedIndex = enum_Filtru.Exact Then
            criteriu = cuvant & " = '" & Me.Criteriu.Replace("'", "''") & "'"
        End If
        Return criteriu
    End Function

    ''' <summary>
    ''' Chooses between code and name search with a probe: if any row matches the criterion on
    ''' codEx, only code matches are shown, otherwise name matches. Example: "102" in begins-with
    ''' mode matching codEx 1020 gives a code search, while "ciment" matches no code and falls back
    ''' to Denumire. The other resource searches below reuse this probe with their own tables.
    ''' </summary>
    Private Sub CautaMaterialTehnologic()
        Dim condFiltrare As String = String.Empty
        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM MaterialTehnologic WHERE " & _
                CreareFiltru("codEx"))) > 0 Then
            condFiltrare = CreareFiltru("codEx")
        Else
            condFiltrare = CreareFiltru("Denumire")
        End If
        ' codMaterial is selected but hidden because setareRezultatAles returns it for
        ' conexiunimateriale and addmateriallistaanexa.
        Dim strSql As String = "SELECT codMaterial,codEx as Cod, Denumire, Greutate, UM FROM MaterialTehnologic " & vbCrLf & _
                        "WHERE " & condFiltrare
        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        dgvRezultate.DataSource = _tabFind
        dgvRezultate.Columns("codMaterial").Visible = False
        dgvRezultate.Columns("Denumire").Width = 300
        dgvRezultate.Update()
    End Sub

    ''' <summary>
    ''' Material search against the price base: one row per price of each matching material, reached
    ''' through its link to offer materials and ordered by material. The probe counts
    ''' MaterialTehnologic alone, so a material whose code matches but has no linked price still
    ''' makes the code filter win, and the grid can then come back empty.
    ''' </summary>
    Private Sub CautaMaterialTehnologicBazaPret()
        Dim condFiltrare As String = String.Empty
        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM MaterialTehnologic WHERE " & _
                CreareFiltru("codEx"))) > 0 Then
            condFiltrare = CreareFiltru("MT.codEx")
        Else
            condFiltrare = CreareFiltru("MT.Denumire")
        End If

        ' Each row carries both the material code and the price code; for bazapretmaterial
        ' setareRezultatAles returns both, in parallel lists.
        Dim strSql As String = "SELECT MT.codEx AS Cod, MT.codMaterial, MT.Denumire, MT.Greutate, MT.UM, PMO.Data, " & vbCrLf & _
                               "   PMO.Pret, PMO.Moneda, PMO.codPretMaterialOferta " & vbCrLf & _
                               "FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON " & vbCrLf & _
                               "   MT.codMaterial = LMTMO.codMaterial INNER JOIN MaterialOferta MO ON " & vbCrLf & _
                               "   LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN PretMaterialOferta PMO ON " & vbCrLf & _
                               "   MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                               "WHERE " & condFiltrare & vbCrLf & _
                               "ORDER BY MT.codMaterial "

        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        With dgvRezultate
            .DataSource = _tabFind
            .Columns("codMaterial").Visible = False
            .Columns("codPretMaterialOferta").Visible = False
            .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Denumire").Width = 300
            .Columns("Greutate").Width = 60
            .Columns("UM").Width = 60
            .Columns("Data").Width = 80
            .Columns("Moneda").Width = 60
        End With
    End Sub

    ''' <summary>
    ''' Machinery price search: probe on Utilaj.codEx, then one row per PretUtilaj record of each
    ''' matching machine. It also sets the form width to 800; on the constructor's search
    ''' getDimensiuni runs afterwards and the stored width wins, while later searches reset the form
    ''' to 800 pixels.
    ''' </summary>
    Private Sub CautaUtilajBazaPret()
        Dim condFiltrare As String = String.Empty
        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM Utilaj WHERE " & _
                CreareFiltru("codEx"))) > 0 Then
            condFiltrare = CreareFiltru("U.codEx")
        Else
            condFiltrare = CreareFiltru("U.Denumire")
        End If

        Dim strSql As String = "SELECT U.codEx AS Cod, U.codUtilaj, U.Denumire, U.UM, U.Tip, PU.codPretUtilaj, " & vbCrLf & _
                               "   PU.Data, PU.Pret, PU.Moneda " & vbCrLf & _
                               "FROM Utilaj U INNER JOIN PretUtilaj PU ON U.codUtilaj = PU.codUtilaj " & vbCrLf & _
                               "WHERE " & condFiltrare & vbCrLf & _
                               "ORDER BY U.codUtilaj"

        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        With dgvRezultate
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
        Me.Width = 800
    End Sub

    ''' <summary>
    ''' Labour price search with the same probe, column layout and 800-pixel width rule as the
    ''' machinery search, on Manopera and PretManopera.
    ''' </summary>
    Private Sub CautaManoperaBazaPret()
        Dim condFiltrare As String = String.Empty
        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM Manopera WHERE " & _
                CreareFiltru("codEx"))) > 0 Then
            condFiltrare = CreareFiltru("M.codEx")
        Else
            condFiltrare = CreareFiltru("M.Denumire")
        End If

        Dim strSql As String = "SELECT M.codEx AS Cod, M.codManopera, M.Denumire, M.UM, PM.codPretManopera, " & vbCrLf & _
                               "   PM.Data, PM.Pret, PM.Moneda " & vbCrLf & _
                               "FROM Manopera M INNER JOIN PretManopera PM ON M.codManopera = PM.codManopera " & vbCrLf & _
                               "WHERE " & condFiltrare & vbCrLf & _
                               "ORDER BY M.codManopera "

        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        With dgvRezultate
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

    ''' <summary>
    ''' Transport price search on Transport and PretTransport with the same probe and width rule;
    ''' the hidden codTransport and codPretTransport are what the result mapping returns.
    ''' </summary>
    Private Sub CautaTransportBazaPret()
        Dim condFiltrare As String = String.Empty
        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM Transport WHERE " & _
                CreareFiltru("codEx"))) > 0 Then
            condFiltrare = CreareFiltru("T.codEx")
        Else
            condFiltrare = CreareFiltru("T.Denumire")
        End If
        Dim strSql As String = "SELECT T.codEx AS Cod, T.codTransport, T.Denumire, T.UM, PT.codPretTransport, " & _
                               " " & vbCrLf & _
                               "	PT.Data, PT.Pret, PT.Moneda " & vbCrLf & _
                               "FROM Transport T INNER JOIN PretTransport PT ON T.codTransport = PT.codTransport  " & vbCrLf & _
                               "WHERE " & condFiltrare & vbCrLf & _
                               "ORDER BY T.codTransport	 "

        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        With dgvRezultate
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
    ''' <summary>
    ''' Offer search for the annex list, limited at first to 1000 rows. The loop runs at most twice:
    ''' the first pass uses TOP 1000; if exactly 1000 rows return and the user answers Yes, Continue
    ''' While rebuilds the query without the limit, and any other outcome reaches Exit While after
    ''' one binding. A result that genuinely has 1000 rows also triggers the question.
    ''' </summary>
    Private Sub CautaOferteMaterialeListaAnexe()

        Dim doar1000 As Boolean = True

        While 1 = 1

            Dim strSql As String
            Dim condFiltrare As String = String.Empty

            strSql = Me.getSqlsFillOferte(doar1000)

            ' The probe counts MaterialOferta rows of all partners, while the main query keeps
            ' only the chosen partner, so the code filter can be chosen because of another
            ' partner's offers.
            If utilDB.executeScalar("SELECT COUNT(*) FROM MaterialOferta WHERE " & _
                CreareFiltru("codEx")) > 0 Then
                condFiltrare = CreareFiltru("MO.codEx")
            Else
                condFiltrare = CreareFiltru("MO.Denumire")
            End If
            ' getSqlsFillOferte ends with the partner condition after WHERE, so the text filter is
            ' appended with AND.
            strSql &= " AND " & condFiltrare

            Try
                Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
                da.SelectCommand.CommandType = CommandType.Text
                _tabFind = New DataTable()
                da.Fill(_tabFind)


                ' Continue While skips adding Include on the limited table; the table is recreated
                ' in the next pass, which adds it.
                If doar1000 AndAlso _tabFind.Rows.Count = 1000 Then
                    If MessageBox.Show("Au fost selectate doar primele 1000 rezultate. Doriti sa reluam cautarea cu rezultatele omise?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        doar1000 = False
                        Continue While
                    End If
                End If

                _tabFind.Columns.Add("Include", GetType(Boolean))
                Dim dr As DataRow
                For Each dr In _tabFind.Rows
                    dr.Item("Include") = False
                Next

                With dgvRezultate
                    .DataSource = _tabFind
                    .Columns("codMaterialOferta").Visible = False
                    .Columns("codPretMaterialOferta").Visible = False
                    .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"

                    .Columns("Cod").Width = 60
                    .Columns("Denumire").Width = 300
                    .Columns("Furnizor").Width = 100
                    .Columns("UM").Width = 50

                    .Columns("Moneda").Width = 60
                    .Columns("Data").Width = 80
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
            Exit While
        End While
    End Sub

    ''' <summary>
    ''' Builds the offer query with each offer's most recent price: the inner subquery finds the
    ''' latest Data per offer, and the join keeps every price dated that same day, compared with
    ''' DATEDIFF in days so time parts are ignored. Two prices entered on that day give two rows,
    ''' since they differ in codPretMaterialOferta and DISTINCT keeps both. Partner 0 excludes
    ''' partner 10; any other value keeps only that partner, e.g. 7 gives MO.codPartener = 7.
    ''' </summary>
    Private ReadOnly Property getSqlsFillOferte(ByVal doar1000 As Boolean) As String
        Get
            Dim condPartener As String
            Dim filtruPartener As Long = Optim.getLongValue(cbPartener.SelectedValue, 0)
            If filtruPartener = 0 Then
                condPartener = "MO.codPartener <> 10"
            Else
                condPartener = "MO.codPartener = " & filtruPartener
            End If
            ' TOP 1000 is placed right after DISTINCT, the position SQL Server requires; when
            ' doar1000 is False only an extra space remains there.
            Return "SELECT DISTINCT " & IIf(doar1000, "TOP 1000", "") & " MO.codMaterialOferta,MO.codEx AS Cod, " & _
                    "   MO.Denumire, P.Denumire AS Furnizor, MO.UM, PreturiActuale.Pret, " & _
                    "   PreturiActuale.Moneda, PreturiActuale.Data, PreturiActuale.codPretMaterialOferta " & _
                    "FROM MaterialOferta MO INNER JOIN Parteneri P ON " & _
                        "MO.codPartener = P.codPartener " & vbCrLf & _
                    "   INNER JOIN (" & vbCrLf & _
                    "               SELECT PMO.codMaterialOferta, PMO.codPretMaterialOferta," & _
                    "PMO.Moneda, PMO.Data, PMO.Pret " & vbCrLf & _
                    "               FROM PretMaterialOferta PMO INNER JOIN ( " & vbCrLf & _
                    "                                   SELECT codMaterialOferta, MAX(Data) AS Data " & vbCrLf & _
                    "                                   FROM PretMaterialOferta " & vbCrLf & _
                    "                                   GROUP BY codMaterialOferta " & vbCrLf & _
                    "                                           ) " & vbCrLf & _
                    "                   PreturiRecente ON PMO.codMaterialOferta = PreturiRecente.codMaterialOferta AND " & _
                    "DATEDIFF(day,PMO.Data,PreturiRecente.Data) = 0 " & vbCrLf & _
                    "               ) " & _
                    "PreturiActuale ON MO.codMaterialOferta = PreturiActuale.codMaterialOferta " & _
                    "WHERE " & condPartener

        End Get
    End Property

    ''' <summary>
    ''' Machinery offers with their latest-day price, built like getSqlsFillOferte but over
    ''' UtilajOferta, with no partner choice and no row limit; partner 10 is always excluded. The
    ''' string ends in "and " so the filter chosen by the probe completes the WHERE clause.
    ''' </summary>
    Private Sub CautaOferteUtilajeListaUtilaje()
        Dim condFiltrare As String
        Dim strSql As String = "SELECT DISTINCT MO.codUtilajOferta,MO.codEx AS Cod, " & _
                "   MO.Denumire, P.Denumire AS Furnizor, MO.UM, PreturiActuale.Pret, " & _
                "   PreturiActuale.Moneda, PreturiActuale.Data, PreturiActuale.codPretUtilajOferta " & _
                "FROM UtilajOferta MO INNER JOIN Parteneri P ON " & _
                "MO.codPartener = P.codPartener " & vbCrLf & _
                "   INNER JOIN (" & vbCrLf & _
                "               SELECT PMO.codUtilajOferta, PMO.codPretUtilajOferta," & _
                "PMO.Moneda, PMO.Data, PMO.Pret " & vbCrLf & _
                "               FROM PretUtilajOferta PMO INNER JOIN ( " & vbCrLf & _
                "                                   SELECT codUtilajOferta, MAX(Data) AS Data " & vbCrLf & _
                "                                   FROM PretUtilajOferta " & vbCrLf & _
                "                                   GROUP BY codUtilajOferta " & vbCrLf & _
                "                                           ) " & vbCrLf & _
                "                   PreturiRecente ON PMO.codUtilajOferta = PreturiRecente.codUtilajOferta AND " & _
                "DATEDIFF(day,PMO.Data,PreturiRecente.Data) = 0 " & vbCrLf & _
                "               ) " & _
                "PreturiActuale ON MO.codUtilajOferta = PreturiActuale.codUtilajOferta " & _
                "WHERE MO.codPartener <> 10 and "

        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM UtilajOferta WHERE " & _
                CreareFiltru("codEx"))) > 0 Then
            condFiltrare = CreareFiltru("MO.codEx")
        Else
            condFiltrare = CreareFiltru("MO.Denumire")
        End If
        strSql &= condFiltrare

        Try
            Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
            da.SelectCommand.CommandType = CommandType.Text
            _tabFind = New DataTable()
            da.Fill(_tabFind)

            _tabFind.Columns.Add("Include", GetType(Boolean))
            Dim dr As DataRow
            For Each dr In _tabFind.Rows
                dr.Item("Include") = False
            Next

            With dgvRezultate
                .DataSource = _tabFind
                .Columns("codUtilajOferta").Visible = False
                .Columns("codPretUtilajOferta").Visible = False
                .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Columns("Cod").Width = 60
                .Columns("Denumire").Width = 300
                .Columns("Furnizor").Width = 100
                .Columns("UM").Width = 50
                .Columns("Moneda").Width = 60
                .Columns("Data").Width = 80
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Plain machinery search without prices: probe on codEx, then a code or name filter on Utilaj.
    ''' For addutilajlista the result mapping returns codUtilaj, UM and Denumire in parallel lists.
    ''' Like the price searches it resets the form width to 800 on later searches.
    ''' </summary>
    Private Sub cautaUtilajListaAnexe()
        Dim condFiltrare As String = ""
        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM Utilaj WHERE " & _
                CreareFiltru("codEx"))) > 0 Then
            condFiltrare = CreareFiltru("codEx")
        Else
            condFiltrare = CreareFiltru("Denumire")
        End If
        Dim strSql As String = "SELECT codEx AS Cod, codUtilaj, Denumire, UM, Tip " & vbCrLf & _
                                "FROM Utilaj " & vbCrLf & _
                                "WHERE " & condFiltrare

        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        With dgvRezultate
            .DataSource = _tabFind
            .Columns("codUtilaj").Visible = False
            .Columns("Denumire").Width = 300
            .Columns("Tip").Width = 60
            .Columns("UM").Width = 60
        End With
        Me.Width = 800
    End Sub

    ''' <summary>
    ''' Same machinery lookup as cautaUtilajListaAnexe, with codUtilaj first and no width change;
    ''' for utilajefavorite the result mapping returns only codUtilaj.
    ''' </summary>
    Private Sub CautaUtilajFavorit()
        Dim condFiltrare As String = ""
        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM Utilaj WHERE " & _
                CreareFiltru("codEx"))) > 0 Then
            condFiltrare = CreareFiltru("codEx")
        Else
            condFiltrare = CreareFiltru("Denumire")
        End If


        Dim strSql As String = "SELECT codUtilaj, codEx as Cod, Denumire, UM, Tip FROM Utilaj " & vbCrLf & _
                        "WHERE " & condFiltrare

        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        _tabFind = New DataTable()
        Try
            da.Fill(_tabFind)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        dgvRezultate.DataSource = _tabFind
        dgvRezultate.Columns("codUtilaj").Visible = False
        dgvRezultate.Columns("Denumire").Width = 300
    End Sub


    ''' <summary>
    ''' Material offers with their latest-day price, always filtered by name through
    ''' CreareFiltru("Denumire") instead of the code probe. strCond1 is fixed at "1", so the first
    ''' test never exits; control then goes to the _codResursa = -1 branch when that value is -1 and
    ''' to the final Else for any other value.
    ''' </summary>
    Private Sub CautaOferteMateriale()
        Dim strCond1 As String = "1"
        If strCond1 = "-1" Then
            Exit Sub
        End If

        Dim strSql As String
        Dim condFiltrare As String = ""
        condFiltrare = ""
        ' Denumire in this condition is later rewritten to MO.Denumire with String.Replace, which
        ' is case-sensitive and unaffected by Option Compare Text; every occurrence is rewritten,
        ' one per word in the contains modes.
        condFiltrare = CreareFiltru("Denumire")


        ' -1 stands for no particular resource: all offers matching the name from partners other
        ' than 10 whose BifaFiltru is 1. Example in begins-with mode with "cab": WHERE MO.Denumire
        ' LIKE 'cab%' AND  P.codPartener<>10 AND  P.BifaFiltru = 1.
        If _codResursa = -1 Then
            Dim filtruElimPartener, filtruNumaiBifa As String
            filtruElimPartener = " P.codPartener<>10"
            filtruNumaiBifa = " P.BifaFiltru = 1"

            strSql = "SELECT DISTINCT MO.codMaterialOferta, MO.codEx AS Cod, MO.codPartener,MO.Denumire, P.Denumire AS Furnizor,  " & vbCrLf & _
                                "		MO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretMaterialOferta  " & vbCrLf & _
                                "FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener  " & vbCrLf & _
                                "	INNER JOIN (	 " & vbCrLf & _
                                "				SELECT PretMaterialOferta.codMaterialOferta,PretMaterialOferta.codPretMaterialOferta,  " & vbCrLf & _
                                "					PretMaterialOferta.Data, Pret, Moneda " & vbCrLf & _
                                "				FROM PretMaterialOferta INNER JOIN ( " & vbCrLf & _
                                "											SELECT codMaterialOferta, MAX(Data) AS Data " & vbCrLf & _
                                "											FROM PretMaterialOferta " & vbCrLf & _
                                "											GROUP BY codMaterialOferta) PretActual ON " & vbCrLf & _
                                "					PretMaterialOferta.codMaterialOferta = PretActual.codMaterialOferta AND " & vbCrLf & _
                                "					DATEDIFF(day,PretMaterialOferta.Data,PretActual.Data) = 0 " & vbCrLf & _
                                "				) PretRecent ON MO.codMaterialOferta = PretRecent.codMaterialOferta " & vbCrLf & _
                                IIf(condFiltrare <> "" Or filtruElimPartener <> "" Or filtruNumaiBifa <> "", " WHERE ", "") & _
                                condFiltrare.Replace("Denumire", "MO.Denumire") & _
                                IIf(condFiltrare <> "" And filtruElimPartener <> "", " AND " & filtruElimPartener, filtruElimPartener) & _
                                IIf((condFiltrare <> "" Or filtruElimPartener <> "") And filtruNumaiBifa <> "", " AND " & filtruNumaiBifa, filtruNumaiBifa)
        ElseIf strCond1.IndexOf("2") > -1 Then
            Dim filtruElimPartener As String = ""
            If strCond1.IndexOf("5") = -1 Then filtruElimPartener = " MO.codPartener<>10 "

            Dim filtruNumaiBifa As String = " P.BifaFiltru = 1 "

            strSql = "SELECT DISTINCT MO.codMaterialOferta, MO.codEx AS Cod, MO.codPartener,MO.Denumire, P.Denumire AS Furnizor,  " & vbCrLf & _
                                "		MO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretMaterialOferta  " & vbCrLf & _
                                "FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener  " & vbCrLf & _
                                "	INNER JOIN (	 " & vbCrLf & _
                                "				SELECT PretMaterialOferta.codMaterialOferta,PretMaterialOferta.codPretMaterialOferta,  " & vbCrLf & _
                                "					PretMaterialOferta.Data, Pret, Moneda " & vbCrLf & _
                                "				FROM PretMaterialOferta INNER JOIN ( " & vbCrLf & _
                                "											SELECT codMaterialOferta, MAX(Data) AS Data " & vbCrLf & _
                                "											FROM PretMaterialOferta " & vbCrLf & _
                                "											GROUP BY codMaterialOferta) PretActual ON " & vbCrLf & _
                                "					PretMaterialOferta.codMaterialOferta = PretActual.codMaterialOferta AND " & vbCrLf & _
                                "					DATEDIFF(day,PretMaterialOferta.Data,PretActual.Data) = 0 " & vbCrLf & _
                                "				) PretRecent ON MO.codMaterialOferta = PretRecent.codMaterialOferta " & vbCrLf & _
                                IIf(condFiltrare <> "" Or filtruElimPartener <> "" Or filtruNumaiBifa <> "", " WHERE ", "") & _
                                condFiltrare.Replace("Denumire", "MO.Denumire") & _
                                IIf(condFiltrare <> "" And filtruElimPartener <> "", " AND " & filtruElimPartener, filtruElimPartener) & _
                                IIf((condFiltrare <> "" Or filtruElimPartener <> "") And filtruNumaiBifa <> "", " AND " & filtruNumaiBifa, filtruNumaiBifa)

        ElseIf strCond1.IndexOf("5") > -1 AndAlso strCond1.Length = 1 Then
            Dim filtruDoarPartenerPropriu As String
            filtruDoarPartenerPropriu = " AND P.codPartener=10"

            strSql = "SELECT DISTINCT MO.codMaterialOferta, MO.codEx AS Cod, MO.codPartener,MO.Denumire, P.Denumire AS Furnizor,  " & vbCrLf & _
                                "		MO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretMaterialOferta  " & vbCrLf & _
                                "FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener  " & vbCrLf & _
                                "	INNER JOIN (	 " & vbCrLf & _
                                "				SELECT PretMaterialOferta.codMaterialOferta,PretMaterialOferta.codPretMaterialOferta,  " & vbCrLf & _
                                "					PretMaterialOferta.Data, Pret, Moneda " & vbCrLf & _
                                "				FROM PretMaterialOferta INNER JOIN ( " & vbCrLf & _
                                "											SELECT codMaterialOferta, MAX(Data) AS Data " & vbCrLf & _
                                "											FROM PretMaterialOferta " & vbCrLf & _
                                "											GROUP BY codMaterialOferta) PretActual ON " & vbCrLf & _
                                "					PretMaterialOferta.codMaterialOferta = PretActual.codMaterialOferta AND " & vbCrLf & _
                                "					DATEDIFF(day,PretMaterialOferta.Data,PretActual.Data) = 0 " & vbCrLf & _
                                "				) PretRecent ON MO.codMaterialOferta = PretRecent.codMaterialOferta " & vbCrLf & _
                                "WHERE LMTMO.codMaterial=" & _codResursa & _
                                    IIf(condFiltrare = "", "", " AND " & condFiltrare.Replace("Denumire", "MO.Denumire")) & _
                                    filtruDoarPartenerPropriu
        Else

            ' Final branch, taken for any _codResursa other than -1. With strCond1 "1" it joins
            ' the link to technological materials and keeps offers linked to _codResursa, adds the
            ' name filter and excludes partner 10; no CAEN or CPSA filter is added because neither
            ' "3" nor "4" occurs. Example for 42 and "cab": WHERE LMTMO.codMaterial = 42 AND
            ' MO.Denumire LIKE 'cab%' AND MO.codPartener<>10. A form from the first constructor
            ' has _codResursa 0 and so filters on codMaterial = 0.
            Dim filtruElimPartener As String = ""
            If strCond1.IndexOf("5") = -1 Then filtruElimPartener = " MO.codPartener<>10 "

            Dim filtruSql As String = ""
            Dim stJoinRelatie = ""

            Dim filtruResursa As String = ""
            If strCond1.IndexOf("1") > -1 Then
                filtruResursa = "  LMTMO.codMaterial = " & _codResursa
                stJoinRelatie = " INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON MO.codMaterialOferta=LMTMO.codMaterialOferta "
            End If

            Dim stJoinRelatieCaenCpsa = ""
            Dim filtruCAENMO As String = ""
            Dim filtruCPSAMO As String = ""
            If strCond1.IndexOf("3") > -1 OrElse strCond1.IndexOf("4") > -1 Then
                Dim codCaen As Long = MaterialTehnologic.getCodCaen(_codResursa)
                filtruCAENMO = "  LMOC.codCAEN=" & codCaen
                If strCond1.IndexOf("4") > -1 Then
                    Dim codCpsa As Long = MaterialTehnologic.getCodCpsa(_codResursa) ' cod CPSA filtrat
                    filtruCPSAMO = "  LMOC.codCPSA=" & codCpsa
                End If
                stJoinRelatieCaenCpsa = " INNER JOIN Link_MaterialOferta_CPSA LMOC ON MO.codMaterialOferta=LMOC.codMaterialOferta "
            End If

            ' Each IIf puts AND before its fragment only when some earlier fragment is non-empty,
            ' so the WHERE clause stays well formed for any mix of empty fragments; filtruSql is
            ' always empty here.
            strSql = "SELECT DISTINCT MO.codMaterialOferta, MO.codEx AS Cod, MO.codPartener,MO.Denumire, P.Denumire AS Furnizor,  " & vbCrLf & _
                                "		MO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretMaterialOferta  " & vbCrLf & _
                                "FROM MaterialOferta MO INNER JOIN Parteneri P ON MO.codPartener = P.codPartener  " & vbCrLf & _
                                "	INNER JOIN (	 " & vbCrLf & _
                                "				SELECT PretMaterialOferta.codMaterialOferta,PretMaterialOferta.codPretMaterialOferta,  " & vbCrLf & _
                                "					PretMaterialOferta.Data, Pret, Moneda " & vbCrLf & _
                                "				FROM PretMaterialOferta INNER JOIN ( " & vbCrLf & _
                                "											SELECT codMaterialOferta, MAX(Data) AS Data " & vbCrLf & _
                                "											FROM PretMaterialOferta " & vbCrLf & _
                                "											GROUP BY codMaterialOferta) PretActual ON " & vbCrLf & _
                                "					PretMaterialOferta.codMaterialOferta = PretActual.codMaterialOferta AND " & vbCrLf & _
                                "					DATEDIFF(day,PretMaterialOferta.Data,PretActual.Data) = 0 " & vbCrLf & _
                                "				) PretRecent ON MO.codMaterialOferta = PretRecent.codMaterialOferta " & _
                                stJoinRelatie & _
                                stJoinRelatieCaenCpsa & _
                                vbCrLf & _
                                IIf(filtruResursa <> "" Or filtruCAENMO <> "" Or filtruCPSAMO <> "" Or condFiltrare <> "" Or filtruElimPartener <> "" Or filtruSql <> "", "WHERE ", "") & _
                                filtruResursa & _
                                IIf(filtruResursa <> "" And filtruCAENMO <> "", " AND " & filtruCAENMO, filtruCAENMO) & _
                                IIf((filtruResursa <> "" Or filtruCAENMO <> "") And filtruCPSAMO <> "", " AND " & filtruCPSAMO, filtruCPSAMO) & _
                                IIf((filtruResursa <> "" Or filtruCAENMO <> "" Or filtruCPSAMO <> "") And condFiltrare <> "", " AND " & condFiltrare.Replace("Denumire", "MO.Denumire"), condFiltrare.Replace("Denumire", "MO.Denumire")) & _
                                IIf((filtruResursa <> "" Or filtruCAENMO <> "" Or filtruCPSAMO <> "" Or condFiltrare <> "") And filtruElimPartener <> "", " AND " & filtruElimPartener, filtruElimPartener) & _
                                IIf((filtruResursa <> "" Or filtruCAENMO <> "" Or filtruCPSAMO <> "" Or condFiltrare <> "" Or filtruElimPartener <> "") And filtruSql <> "", " AND " & filtruSql, filtruSql)
        End If

        ' setareRezultatAles reads codPretMaterialOferta, codMaterialOferta, UM and Denumire from
        ' ticked rows, so those columns must stay in every variant of the query.
        Try
            Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
            da.SelectCommand.CommandType = CommandType.Text
            _tabFind = New DataTable()
            da.Fill(_tabFind)

            _tabFind.Columns.Add("Include", GetType(Boolean))
            Dim dr As DataRow
            For Each dr In _tabFind.Rows
                dr.Item("Include") = False
            Next

            With dgvRezultate
                .DataSource = _tabFind
                .Columns("codMaterialOferta").Visible = False
                .Columns("codPartener").Visible = False
                .Columns("codPretMaterialOferta").Visible = False
                .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Columns("Cod").Width = 60
                .Columns("Denumire").Width = 300
                .Columns("Furnizor").Width = 100
                .Columns("UM").Width = 50
                .Columns("Moneda").Width = 60
                .Columns("Data").Width = 80
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Machinery counterpart of CautaOferteMateriale over UtilajOferta, PretUtilajOferta and
    ''' Link_Utilaj_UtilajOferta, with the same fixed strCond1 and fragment assembly; for a resource
    ''' other than -1 it returns offers linked to that machine through LUUO.codUtilaj.
    ''' </summary>
    Private Sub CautaOferteUtilaje()
        Dim strCond1 As String = "1"

        If strCond1 = "-1" Then
            Exit Sub
        End If

        Dim strSql As String
        Dim condFiltrare As String = ""
        condFiltrare = ""
        condFiltrare = CreareFiltru("Denumire")


        If _codResursa = -1 Then
            Dim filtruElimPartener, filtruNumaiBifa As String
            filtruElimPartener = " P.codPartener<>10"
            filtruNumaiBifa = " P.BifaFiltru = 1"

            strSql = "SELECT DISTINCT UO.codUtilajOferta, UO.codEx AS Cod, UO.codPartener,UO.Denumire, P.Denumire AS Furnizor,  " & vbCrLf & _
                                "		UO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretUtilajOferta  " & vbCrLf & _
                                "FROM UtilajOferta UO INNER JOIN Parteneri P ON UO.codPartener = P.codPartener  " & vbCrLf & _
                                "	INNER JOIN (	 " & vbCrLf & _
                                "				SELECT PretUtilajOferta.codUtilajOferta,PretUtilajOferta.codPretUtilajOferta,  " & vbCrLf & _
                                "					PretUtilajOferta.Data, Pret, Moneda " & vbCrLf & _
                                "				FROM PretUtilajOferta INNER JOIN ( " & vbCrLf & _
                                "											SELECT codUtilajOferta, MAX(Data) AS Data " & vbCrLf & _
                                "											FROM PretUtilajOferta " & vbCrLf & _
                                "											GROUP BY codUtilajOferta) PretActual ON " & vbCrLf & _
                                "					PretUtilajOferta.codUtilajOferta = PretActual.codUtilajOferta AND " & vbCrLf & _
                                "					DATEDIFF(day,PretUtilajOferta.Data,PretActual.Data) = 0 " & vbCrLf & _
                                "				) PretRecent ON UO.codUtilajOferta = PretRecent.codUtilajOferta " & vbCrLf & _
                                IIf(condFiltrare <> "" Or filtruElimPartener <> "" Or filtruNumaiBifa <> "", " WHERE ", "") & _
                                condFiltrare.Replace("Denumire", "UO.Denumire") & _
                                IIf(condFiltrare <> "" And filtruElimPartener <> "", " AND " & filtruElimPartener, filtruElimPartener) & _
                                IIf((condFiltrare <> "" Or filtruElimPartener <> "") And filtruNumaiBifa <> "", " AND " & filtruNumaiBifa, filtruNumaiBifa)

        ElseIf strCond1.IndexOf("2") > -1 Then
            Dim filtruElimPartener As String = ""
            If strCond1.IndexOf("5") = -1 Then filtruElimPartener = " UO.codPartener<>10 "

            Dim filtruNumaiBifa As String = " P.BifaFiltru = 1 "

            strSql = "SELECT DISTINCT UO.codUtilajOferta, UO.codEx AS Cod, UO.codPartener,UO.Denumire, P.Denumire AS Furnizor,  " & vbCrLf & _
                                "		UO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretUtilajOferta  " & vbCrLf & _
                                "FROM UtilajOferta UO INNER JOIN Parteneri P ON UO.codPartener = P.codPartener  " & vbCrLf & _
                                "	INNER JOIN (	 " & vbCrLf & _
                                "				SELECT PretUtilajOferta.codUtilajOferta,PretUtilajOferta.codPretUtilajOferta,  " & vbCrLf & _
                                "					PretUtilajOferta.Data, Pret, Moneda " & vbCrLf & _
                                "				FROM PretUtilajOferta INNER JOIN ( " & vbCrLf & _
                                "											SELECT codUtilajOferta, MAX(Data) AS Data " & vbCrLf & _
                                "											FROM PretUtilajOferta " & vbCrLf & _
                                "											GROUP BY codUtilajOferta) PretActual ON " & vbCrLf & _
                                "					PretUtilajOferta.codUtilajOferta = PretActual.codUtilajOferta AND " & vbCrLf & _
                                "					DATEDIFF(day,PretUtilajOferta.Data,PretActual.Data) = 0 " & vbCrLf & _
                                "				) PretRecent ON UO.codUtilajOferta = PretRecent.codUtilajOferta " & vbCrLf & _
                                IIf(condFiltrare <> "" Or filtruElimPartener <> "" Or filtruNumaiBifa <> "", " WHERE ", "") & _
                                condFiltrare.Replace("Denumire", "UO.Denumire") & _
                                IIf(condFiltrare <> "" And filtruElimPartener <> "", " AND " & filtruElimPartener, filtruElimPartener) & _
                                IIf((condFiltrare <> "" Or filtruElimPartener <> "") And filtruNumaiBifa <> "", " AND " & filtruNumaiBifa, filtruNumaiBifa)

        ElseIf strCond1.IndexOf("5") > -1 AndAlso strCond1.Length = 1 Then
            Dim filtruDoarPartenerPropriu As String
            filtruDoarPartenerPropriu = " AND P.codPartener=10"

            strSql = "SELECT DISTINCT UO.codUtilajOferta, UO.codEx AS Cod, UO.codPartener,UO.Denumire, P.Denumire AS Furnizor,  " & vbCrLf & _
                                "		UO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretUtilajOferta  " & vbCrLf & _
                                "FROM UtilajOferta UO INNER JOIN Parteneri P ON UO.codPartener = P.codPartener  " & vbCrLf & _
                                "	INNER JOIN (	 " & vbCrLf & _
                                "				SELECT PretUtilajOferta.codUtilajOferta,PretUtilajOferta.codPretUtilajOferta,  " & vbCrLf & _
                                "					PretUtilajOferta.Data, Pret, Moneda " & vbCrLf & _
                                "				FROM PretUtilajOferta INNER JOIN ( " & vbCrLf & _
                                "											SELECT codUtilajOferta, MAX(Data) AS Data " & vbCrLf & _
                                "											FROM PretUtilajOferta " & vbCrLf & _
                                "											GROUP BY codUtilajOferta) PretActual ON " & vbCrLf & _
                                "					PretUtilajOferta.codUtilajOferta = PretActual.codUtilajOferta AND " & vbCrLf & _
                                "					DATEDIFF(day,PretUtilajOferta.Data,PretActual.Data) = 0 " & vbCrLf & _
                                "				) PretRecent ON UO.codUtilajOferta = PretRecent.codUtilajOferta " & vbCrLf & _
                                "WHERE LUUO.codUtilaj=" & _codResursa & _
                                    IIf(condFiltrare = "", "", " AND " & condFiltrare.Replace("Denumire", "UO.Denumire")) & _
                                    filtruDoarPartenerPropriu
        Else

            Dim filtruElimPartener As String = ""
            If strCond1.IndexOf("5") = -1 Then filtruElimPartener = " UO.codPartener<>10 "

            Dim filtruSql As String = ""
            Dim stJoinRelatie = ""

            Dim filtruResursa As String = ""
            If strCond1.IndexOf("1") > -1 Then
                filtruResursa = "  LUUO.codUtilaj = " & _codResursa
                stJoinRelatie = " INNER JOIN Link_Utilaj_UtilajOferta LUUO ON UO.codUtilajOferta=LUUO.codUtilajOferta "
            End If

            Dim stJoinRelatieCaenCpsa = ""
            Dim filtruCAENMO As String = ""
            Dim filtruCPSAMO As String = ""
            If strCond1.IndexOf("3") > -1 OrElse strCond1.IndexOf("4") > -1 Then
                Dim codCaen As Long = MaterialTehnologic.getCodCaen(_codResursa)
                filtruCAENMO = "  LUOC.codCAEN=" & codCaen
                If strCond1.IndexOf("4") > -1 Then
                    Dim codCpsa As Long = MaterialTehnologic.getCodCpsa(_codResursa) ' cod CPSA filtrat
                    filtruCPSAMO = "  LUOC.codCPSA=" & codCpsa
                End If
                stJoinRelatieCaenCpsa = " INNER JOIN Link_UtilajOferta_CPSA LUOC ON UO.codUtilajOferta=LUOC.codUtilajOferta "
            End If

            strSql = "SELECT DISTINCT UO.codUtilajOferta, UO.codEx AS Cod, UO.codPartener,UO.Denumire, P.Denumire AS Furnizor,  " & vbCrLf & _
                                "		UO.UM, PretRecent.Pret, PretRecent.Moneda, PretRecent.Data, PretRecent.codPretUtilajOferta  " & vbCrLf & _
                                "FROM UtilajOferta UO INNER JOIN Parteneri P ON UO.codPartener = P.codPartener  " & vbCrLf & _
                                "	INNER JOIN (	 " & vbCrLf & _
                                "				SELECT PretUtilajOferta.codUtilajOferta,PretUtilajOferta.codPretUtilajOferta,  " & vbCrLf & _
                                "					PretUtilajOferta.Data, Pret, Moneda " & vbCrLf & _
                                "				FROM PretUtilajOferta INNER JOIN ( " & vbCrLf & _
                                "											SELECT codUtilajOferta, MAX(Data) AS Data " & vbCrLf & _
                                "											FROM PretUtilajOferta " & vbCrLf & _
                                "											GROUP BY codUtilajOferta) PretActual ON " & vbCrLf & _
                                "					PretUtilajOferta.codUtilajOferta = PretActual.codUtilajOferta AND " & vbCrLf & _
                                "					DATEDIFF(day,PretUtilajOferta.Data,PretActual.Data) = 0 " & vbCrLf & _
                                "				) PretRecent ON UO.codUtilajOferta = PretRecent.codUtilajOferta " & _
                                stJoinRelatie & _
                                stJoinRelatieCaenCpsa & _
                                vbCrLf & _
                                IIf(filtruResursa <> "" Or filtruCAENMO <> "" Or filtruCPSAMO <> "" Or condFiltrare <> "" Or filtruElimPartener <> "" Or filtruSql <> "", "WHERE ", "") & _
                                filtruResursa & _
                                IIf(filtruResursa <> "" And filtruCAENMO <> "", " AND " & filtruCAENMO, filtruCAENMO) & _
                                IIf((filtruResursa <> "" Or filtruCAENMO <> "") And filtruCPSAMO <> "", " AND " & filtruCPSAMO, filtruCPSAMO) & _
                                IIf((filtruResursa <> "" Or filtruCAENMO <> "" Or filtruCPSAMO <> "") And condFiltrare <> "", " AND " & condFiltrare.Replace("Denumire", "UO.Denumire"), condFiltrare.Replace("Denumire", "UO.Denumire")) & _
                                IIf((filtruResursa <> "" Or filtruCAENMO <> "" Or filtruCPSAMO <> "" Or condFiltrare <> "") And filtruElimPartener <> "", " AND " & filtruElimPartener, filtruElimPartener) & _
                                IIf((filtruResursa <> "" Or filtruCAENMO <> "" Or filtruCPSAMO <> "" Or condFiltrare <> "" Or filtruElimPartener <> "") And filtruSql <> "", " AND " & filtruSql, filtruSql)
        End If


        Try
            Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
            da.SelectCommand.CommandType = CommandType.Text
            _tabFind = New DataTable()
            da.Fill(_tabFind)

            _tabFind.Columns.Add("Include", GetType(Boolean))
            Dim dr As DataRow
            For Each dr In _tabFind.Rows
                dr.Item("Include") = False
            Next

            With dgvRezultate
                .DataSource = _tabFind
                .Columns("codUtilajOferta").Visible = False
                .Columns("codPartener").Visible = False
                .Columns("codPretUtilajOferta").Visible = False
                .Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Columns("Cod").Width = 60
                .Columns("Denumire").Width = 300
                .Columns("Furnizor").Width = 100
                .Columns("UM").Width = 50
                .Columns("Moneda").Width = 60
                .Columns("Data").Width = 80
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Se populeaza datagrid-ul continand date despre echipamentele disponibile
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub cautaEchipamentIn_tabFind()
        ' Lists equipment at its latest price, drops equipment already attached to the current
        ' structure in the in-memory list, then narrows by name or symbol on the client side. The
        ' latest price is matched by exact Data equality, unlike the day-level DATEDIFF used for
        ' offers, so only rows sharing the maximum timestamp appear. No Try surrounds the Fill, so
        ' a database error leaves this method and reaches Filtrare's caller.
        Dim strSql As String
        Dim condFiltrare As String
        Dim tabelVirtual As String

        tabelVirtual = getSqlsTabelVirtual()
        If String.IsNullOrEmpty(tabelVirtual) Then
            condFiltrare = String.Empty
        Else
            ' In-memory entries are matched by name, unit and partner name rather than by code. A
            ' row is kept when it has no match or its match belongs to another structure: with
            ' _codStructuraEchipament 5, equipment listed under structure 5 drops out, one listed
            ' only under 8 stays, and one listed under both 5 and 8 survives through its row
            ' joined to 8.
            condFiltrare = " LEFT OUTER JOIN" & vbCrLf & _
                            "                      (" & tabelVirtual & ") AS qEchipamenteExistente ON Echipamente.Denumire = qEchipamenteExistente.Denumire AND Echipamente.UM = qEchipamenteExistente.UM AND " & vbCrLf & _
                            "                      P.Denumire = qEchipamenteExistente.DenumirePartener" & vbCrLf & _
                            "WHERE     (qEchipamenteExistente.codStructura IS NULL) OR" & vbCrLf & _
                            "                      (qEchipamenteExistente.codStructura <> " & Me._codStructuraEchipament & ")"

        End If

        ' Cantitate is a literal 0 column; its integer type means Filtrare's type-based pass hides
        ' it after this method returns.
        strSql = "SELECT     PretEchipament.codPretEchipament, Echipamente.Simbol, Echipamente.Denumire, Echipamente.UM, PretEchipament.Pret, PretEchipament.Moneda, PretEchipament.Data, 0 AS Cantitate, " & vbCrLf & _
"                      P.Denumire AS Furnizor, Echipamente.codEchipament" & vbCrLf & _
"FROM         PretEchipament INNER JOIN" & vbCrLf & _
"                      Echipamente ON PretEchipament.codEchipament = Echipamente.codEchipament INNER JOIN" & vbCrLf & _
"                      Parteneri AS P ON Echipamente.codPartener = P.codPartener INNER JOIN" & vbCrLf & _
"                          (SELECT     codEchipament, MAX(Data) AS Data" & vbCrLf & _
"                            FROM          PretEchipament AS PretEchipament_1" & vbCrLf & _
"                            GROUP BY codEchipament) AS qPretValabil ON PretEchipament.codEchipament = qPretValabil.codEchipament AND " & vbCrLf & _
"                      PretEchipament.Data = qPretValabil.Data" & condFiltrare
        _tabFind = New DataTable("Echipamente")

        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        da.Fill(_tabFind)
        dgvRezultate.ReadOnly = False
        _tabFind.Columns.Add("Include", GetType(Boolean))
        Dim dr As DataRow
        For Each dr In _tabFind.Rows
            dr.Item("Include") = False
        Next

        dgvRezultate.DataSource = _tabFind
        With dgvRezultate.Columns
            .Item("codPretEchipament").Visible = False
            .Item("codEchipament").Visible = False
            .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
            .Item("Data").DefaultCellStyle.Format = "d"

            ' Widths fall back to coded defaults when nothing is stored, using the same keys
            ' salveazaDimensiuni writes, e.g. Denumirewidth defaulting to 250.
            .Item("Cantitate").DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            .Item("Simbol").DefaultCellStyle.WrapMode = DataGridViewTriState.False
            .Item("Simbol").Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", "Simbolwidth"), 100)
            .Item("Denumire").DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Item("Denumire").Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", "Denumirewidth"), 250)
            .Item("UM").Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", "UMwidth"), 50)
            .Item("Pret").Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", "Pretwidth"), 70)
            .Item("Moneda").Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", "Monedawidth"), 70)
            .Item("Data").Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", "Datawidth"), 80)
            .Item("Cantitate").Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", "Cantitatewidth"), 60)
            .Item("Furnizor").Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii\frmEchipament\frmCautare\", "Furnizorwidth"), 120)

            .Item("Denumire").ReadOnly = True
            .Item("UM").ReadOnly = True
            .Item("Pret").ReadOnly = True
            .Item("Moneda").ReadOnly = True
            .Item("Data").ReadOnly = True
            .Item("Furnizor").ReadOnly = True
            .Item("Cantitate").ReadOnly = False

        End With
        ' Filtering happens on DefaultView, not in SQL, so the whole latest-price list is fetched
        ' each time. The two conditions are joined by OR, and since AND binds tighter in DataView
        ' expressions, "a b" in contains mode means both words in Denumire or both words in
        ' Simbol. An expression the DataView rejects is swallowed and the view stays unfiltered.
        Dim strFiltruSql As String = CreareFiltru("Denumire") & " OR " & CreareFiltru("Simbol")


        Try
            _tabFind.DefaultView.RowFilter = strFiltruSql

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Functia configureaza un table virtual (denumit Echipamente) pentru a se localiza echipamentele adaugate
    ''' in memorie fara a fi salvate in baza de date
    ''' </summary>
    ''' <returns>Subquery-ul ce se va folosi pentru obtinerea campurilor necesare aranjarii paginii</returns>
    ''' <remarks></remarks>
    Private Function getSqlsTabelVirtual() As String
        ' Turns the attached-equipment rows into a UNION ALL of literal SELECTs that the search
        ' joins as qEchipamenteExistente. An empty table returns an empty string, which makes the
        ' caller skip the join and the WHERE entirely. Every row is preceded by the separator and
        ' the first separator is cut off afterwards, so two rows give SELECT ... UNION ALL SELECT
        ' ..., each on its own line.
        If _dtEchipamente.Rows.Count = 0 Then
            Return String.Empty
        End If

        Dim sql As String = ""
        Dim union As String = "UNION ALL" & vbCrLf
        Dim dr As dsEchipamente.EchipamenteAtasateRow
        ' Select() with no filter returns the table's current rows; each becomes one SELECT.
        For Each dr In _dtEchipamente.Select
            sql &= union
            sql &= getSqlsTabelVirtual(dr) & vbCrLf
        Next
        Return sql.Substring(Len(union))
    End Function

    ''' <summary>
    ''' Functia parseaza un datarow specificat ca atare el sa ca un set de date din care se va crea un subquery ce va fi utilizat 
    ''' ulterior in constituirea unui table virtual
    ''' </summary>
    ''' <param name="dr">Object de tip DataRow </param>
    ''' <returns>Subquery-ul ce constituie un select pentru definirea unui table virtual</returns>
    ''' <remarks></remarks>
    Private Function getSqlsTabelVirtual(ByVal dr As dsEchipamente.EchipamenteAtasateRow) As String
        ' Builds one literal row: name, unit and partner name are quoted with inner single quotes
        ' doubled, and codStructura is written unquoted as a number, giving e.g. SELECT 'Pompa' AS
        ' Denumire, 'buc' AS UM, 'Furnizor' AS DenumirePartener, 5 AS codStructura.
        Dim dt As dsEchipamente.EchipamenteAtasateDataTable = dr.Table
        Return "SELECT '" & _
                    dr(dt.DenumireColumn.ColumnName).ToString().Replace("'", "''") & _
                    "' AS Denumire, '" & _
                    dr(dt.UMColumn.ColumnName).ToString().Replace("'", "''") & _
                    "' AS UM, '" & _
                    dr(dt.DenumirePartenerColumn.ColumnName).ToString().Replace("'", "''") & _
                    "' AS DenumirePartener, " & _
                    dr.codStructura & _
                    " AS codStructura"
    End Function

    ''' <summary>
    ''' Add-button path, acting only for the equipment source: collects the price code of each
    ''' ticked row and ends with DialogResult Yes, which lets the caller tell Add from OK. For any
    ''' other source, and when the grid has no current row even with rows ticked, it returns without
    ''' effect.
    ''' </summary>
    Private Sub seteazaRezultatAdauga()
        If (dgvRezultate.CurrentRow Is Nothing) Then Return
        Dim dr As DataRow
        Select Case _sursa
            Case enum_SursaFindAdd.addechipamentlistaechipamenteatasata
                ' Select runs on the whole table, not on DefaultView, so rows hidden by a name or
                ' header filter still count if they were ticked before the filter was applied; the
                ' same holds for setareRezultatAles.
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretEchipament"))
                Next
                DialogResult = Windows.Forms.DialogResult.Yes
                Me.Close()
            Case Else
                Return
        End Select
    End Sub

    ''' <summary>
    ''' OK-button path: for each source copies the code columns of the ticked rows into the output
    ''' lists, then sets OK and closes. It works from the Include ticks, except for
    ''' coduritehnologice, which takes Cod from the current row whatever is ticked. Nothing is
    ''' collected when the grid has no current row.
    ''' </summary>
    Private Sub setareRezultatAles()
        If (dgvRezultate.CurrentRow Is Nothing) Then Return
        Dim dr As DataRow
        Select Case _sursa
            Case enum_SursaFindAdd.conexiunimateriale, enum_SursaFindAdd.addmateriallistaanexa
                For Each dr In _tabFind.Select("Include = True")
                    _codResursaAlese.Add(dr("codMaterial"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.bazapretmaterial
                For Each dr In _tabFind.Select("Include = True")
                    _codResursaAlese.Add(dr("codMaterial"))
                    _codPretResursaAlese.Add(dr("codPretMaterialOferta"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.bazapretutilaj
                For Each dr In _tabFind.Select("Include = True")
                    _codResursaAlese.Add(dr("codUtilaj"))
                    ' Written in lower case; DataRow lookup by name falls back to a
                    ' case-insensitive match when there is no exact one, so this finds
                    ' codPretUtilaj.
                    _codPretResursaAlese.Add(dr("codpretutilaj"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.bazapretmanopera
                For Each dr In _tabFind.Select("Include = True")
                    _codResursaAlese.Add(dr("codManopera"))
                    _codPretResursaAlese.Add(dr("codPretManopera"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.bazaprettransport
                For Each dr In _tabFind.Select("Include = True")
                    _codResursaAlese.Add(dr("codTransport"))
                    _codPretResursaAlese.Add(dr("codPretTransport"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.consultareofertemateriale
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretMaterialOferta"))
                    _codMaterialOferta.Add(dr("codMaterialOferta"))
                    _umResursa.Add(dr("UM"))
                    _denumireResursa.Add(dr("Denumire"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.consultareofertematerialelistaanexe
                ' Only this source clears the lists first, so a repeated OK on the same form
                ' replaces rather than appends. It also fills _codResursaAlese with the offer
                ' code, the same value that goes into _codMaterialOferta.
                Me._codPretResursaAlese.Clear()
                Me._codResursaAlese.Clear()
                Me._codMaterialOferta.Clear()
                Me._umResursa.Clear()
                Me._denumireResursa.Clear()
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretMaterialOferta"))
                    _codResursaAlese.Add(dr("codMaterialOferta"))
                    _codMaterialOferta.Add(dr("codMaterialOferta"))
                    _umResursa.Add(dr("UM"))
                    _denumireResursa.Add(dr("Denumire"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.consultareoferteutilaje
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretUtilajOferta"))
                    ' Machinery offer codes go into _codMaterialOferta, the same list the
                    ' material-offer sources fill.
                    _codMaterialOferta.Add(dr("codUtilajOferta"))
                    _umResursa.Add(dr("UM"))
                    _denumireResursa.Add(dr("Denumire"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.consultareoferteutilajelistautilaje
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretUtilajOferta"))
                    _codMaterialOferta.Add(dr("codUtilajOferta"))
                    _umResursa.Add(dr("UM"))
                    _denumireResursa.Add(dr("Denumire"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.istoricpreturimanopera
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretManopera"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.istoricpreturiutilaj
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretUtilaj"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.istoricpreturitransport
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretTransport"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.addutilajlista
                For Each dr In _tabFind.Select("Include = True")
                    _codResursaAlese.Add(dr("codUtilaj"))
                    _umResursa.Add(dr("UM"))
                    _denumireResursa.Add(dr("Denumire"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.coduritehnologice
                ' Cod is text in the free-code table; assigning it to the Long field converts it,
                ' e.g. "1013" becomes 1013.
                Me._codResursa = dgvRezultate.CurrentRow.Cells("Cod").Value
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.consultarepreturitransportmateriale
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretAuto"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case enum_SursaFindAdd.consultarepreturiechipatasat
                For Each dr In _tabFind.Select("Include = True")
                    _codPretResursaAlese.Add(dr("codPretEchipament"))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Case enum_SursaFindAdd.utilajefavorite
                For Each dr In _tabFind.Select("Include = True")
                    _codResursaAlese.Add(dr("codUtilaj"))
                Next
                ' DialogResult is set without Close here; on a form shown with ShowDialog,
                ' assigning DialogResult is enough to end the dialog.
                DialogResult = Windows.Forms.DialogResult.OK

            Case enum_SursaFindAdd.addechipamentlistaechipamenteatasata

                ' OK returns no codes for the equipment source; its ticked price codes are
                ' returned only through the Add button.
                DialogResult = Windows.Forms.DialogResult.OK
            Case Else
                Return
        End Select
    End Sub

    ''' <summary>
    ''' Functie pentru verificarea posibilitatii de membra a unor echipamente simultan 
    ''' intr-un decont fara duplicare 
    ''' </summary>
    ''' <param name="numar">Numarul de echipamente ce au fost bifate de cel putin doua ori. Numarul se va incrementa in cadrul functiei daca exista certificate mai multe bifari ale unui echipament.
    ''' Se paseaza ca parametru prin referinta l Numarul initializat cu 0</param>
    ''' <returns>False in cazul in care un element a fost bifat de doua ori; True daca nu a existat nici o bifare de doua ori</returns>
    ''' <remarks></remarks>
    Private Function VerificaEchipamenteBifate(ByRef numar As Integer) As Boolean
        ' Counts ticked rows whose codEchipament is also ticked on another row. tabCopie receives
        ' the same table reference, so the DataTable created on the previous line is dropped and
        ' both Select calls read _tabFind. Each offending row adds one, so one equipment ticked on
        ' two price rows adds 2, and the result is False once any duplicate is seen. It needs the
        ' codEchipament column, which only the equipment search produces.
        Dim Gasit As Boolean = True
        Dim dr As DataRow
        Dim tabCopie As New DataTable()
        tabCopie = _tabFind
        For Each dr In _tabFind.Select("Include='True'")
            If tabCopie.Select("codEchipament=" & dr("codEchipament").ToString & " AND Include='true'").Length > 1 Then
                numar += 1
                Gasit = False
            End If
        Next

        Return Gasit
    End Function


    Private Sub btnAdauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdauga.Click
        seteazaRezultatAdauga()
    End Sub

    ''' <summary>
    ''' Sizes are saved first; FormClosing saves them again when the result handler closes the form.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        salveazaDimensiuni()
        setareRezultatAles()
    End Sub

    ''' <summary>
    ''' Close without a DialogResult on a modal form yields Cancel, and the output lists stay as
    ''' they were.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter in the text combo or the partner combo reruns the search with the current text, mode
    ''' and partner.
    ''' </summary>
    Private Sub cbFiltru_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbFiltru.KeyDown, cbPartener.KeyDown
        If e.KeyCode = Keys.Enter Then
            Filtrare()
        End If
    End Sub
    ''' <summary>
    ''' Chooses the context menu before it opens. Over a data cell it makes that cell current and
    ''' shows the filter menu, or no menu for a Boolean cell such as Include; over a column header
    ''' it shows the column chooser; elsewhere the filter menu.
    ''' </summary>
    Private Sub dgvRezultate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvRezultate.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hitTest As DataGridView.HitTestInfo = dgvRezultate.HitTest(e.X, e.Y)
            If hitTest.RowIndex > -1 AndAlso hitTest.ColumnIndex > -1 Then
                Dim colIndex As Integer = hitTest.ColumnIndex
                ' If the hit column is hidden, the current cell falls back to the visible column
                ' with the highest index, because the loop keeps overwriting colIndex.
                If colIndex = -1 OrElse Not dgvRezultate.Columns(colIndex).Visible Then
                    Dim col As DataGridViewColumn
                    For Each col In dgvRezultate.Columns
                        If col.Visible Then
                            colIndex = col.Index
                        End If
                    Next
                End If

                dgvRezultate.CurrentCell = dgvRezultate.Rows(hitTest.RowIndex).Cells(colIndex)
                dgvRezultate.CurrentCell.Selected = True
                If Not dgvRezultate.CurrentCell.ValueType Is Type.GetType("System.Boolean") Then
                    dgvRezultate.ContextMenuStrip = cmsTermeni
                Else
                    dgvRezultate.ContextMenuStrip = Nothing
                End If

            Else
                If hitTest Is DataGridView.HitTestInfo.Nowhere Then
                    dgvRezultate.ContextMenuStrip = cmsTermeni
                Else
                    ' Row index -1 with a valid column index is a column header cell.
                    If hitTest.RowIndex = -1 AndAlso hitTest.ColumnIndex > -1 Then
                        dgvRezultate.ContextMenuStrip = cmsCapTabel
                    Else
                        dgvRezultate.ContextMenuStrip = cmsTermeni
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicks on an Include tick box are passed to utilControale.EditareSelectie with the clicked
    ''' cell's value and FaraRaspandire for every source except the equipment search.
    ''' </summary>
    Private Sub dgvRezultate_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRezultate.CellContentClick
        If Not IsNothing(e) AndAlso e.ColumnIndex = dgvRezultate.Columns("Include").Index Then
            If _sursa <> enum_SursaFindAdd.addechipamentlistaechipamenteatasata Then
                utilControale.EditareSelectie(dgvRezultate, dgvRezultate.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, utilControale.NivelRaspandire.FaraRaspandire)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the column chooser from _lstColoane, the columns visible at the end of the last
    ''' search before type-based hiding. Each item keeps its column in Tag and is checked by current
    ''' visibility, so columns hidden by type appear unchecked and can be turned on. Old items are
    ''' removed by Clear before the new ones get their handlers.
    ''' </summary>
    Private Sub umpleCmsCapTabel()
        cmsCapTabel.Items.Clear()
        For Each col As DataGridViewColumn In _lstColoane
            Dim tsmi As New System.Windows.Forms.ToolStripMenuItem(col.HeaderText)
            tsmi.CheckOnClick = True
            tsmi.Tag = col
            tsmi.Checked = col.Visible
            AddHandler tsmi.Click, AddressOf ColCapTabel_Click
            cmsCapTabel.Items.Add(tsmi)
        Next
    End Sub

    ''' <summary>
    ''' Toggles the column kept in Tag; CheckOnClick flips the item's own check, so check and
    ''' visibility stay in step while nothing else changes visibility.
    ''' </summary>
    Private Sub ColCapTabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tsmi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim col As DataGridViewColumn = DirectCast(tsmi.Tag, DataGridViewColumn)
        col.Visible = Not col.Visible
    End Sub
    ''' <summary>
    ''' Prepares the filter menu each time it opens: one removal entry per active header filter, the
    ''' three text-filter panels prefilled from the current cell when it holds text, and the
    ''' select-all check.
    ''' </summary>
    Private Sub cmsTermeni_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTermeni.Opening
        tsmiEliminareFiltruColoana.DropDownItems.Clear()
        Dim tsmi As ToolStripMenuItem
        For Each filtruCol As String In filtre.Keys
            ' The item Text is the filter key, a header text; tsmiEliminareFiltruCol_Click removes
            ' the filter by that text, so the two must stay equal.
            tsmi = New ToolStripMenuItem("tsmi_Elimina_" & filtruCol & "_121")
            tsmi.Text = filtruCol

            AddHandler tsmi.Click, AddressOf tsmiEliminareFiltruCol_Click

            tsmiEliminareFiltruColoana.DropDownItems.Add(tsmi)
        Next

        If Not dgvRezultate.CurrentCell Is Nothing AndAlso dgvRezultate.CurrentCell.ValueType Is Type.GetType("System.String") Then
            Dim col As DataGridViewTextBoxColumn = DirectCast(dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex), DataGridViewTextBoxColumn)
            ' The label uses the header recorded by column index at the last search; only the
            ' first word of the cell value is prefilled, e.g. "Teava zincata 1/2" gives "Teava".
            tsmiLblFiltruIncepe.TextLabelPanou = _dictHeaderColoane(col.Index) & " incepe cu"
            tsmiLblFiltruIncepe.TextPanou = dgvRezultate.CurrentCell.Value.ToString().Split(New Char() {" "c})(0)
            tsmiLblFiltruIncepe.Width = tsmiLblFiltruIncepe.TextBoxPanou.Width + tsmiLblFiltruIncepe.LabelPanou.Width + 10

            tsmiLblFiltruContine.TextLabelPanou = _dictHeaderColoane(col.Index) & " contine"
            tsmiLblFiltruContine.TextPanou = dgvRezultate.CurrentCell.Value.ToString().Split(New Char() {" "c})(0)
            tsmiLblFiltruContine.Width = tsmiLblFiltruContine.TextBoxPanou.Width + tsmiLblFiltruContine.LabelPanou.Width + 10

            tsmiLblFiltruIncepeContine.TextLabelPanou = _dictHeaderColoane(col.Index) & " incepe cu si contine"
            tsmiLblFiltruIncepeContine.TextPanou = dgvRezultate.CurrentCell.Value.ToString().Split(New Char() {" "c})(0)
            tsmiLblFiltruIncepeContine.Width = tsmiLblFiltruIncepeContine.TextBoxPanou.Width + tsmiLblFiltruIncepeContine.LabelPanou.Width + 10
        End If
        tsmiSelectAll.Visible = Not IsNothing(_tabFind) AndAlso _tabFind.Columns.Contains("Include")

        ' The check ends True only when every selected row is ticked; three selected rows with one
        ' unticked give False, and no selected rows give True.
        Dim row As DataGridViewRow
        For Each row In dgvRezultate.SelectedRows
            If Not CBool(row.Cells("Include").Value) Then
                tsmiSelectAll.Checked = False
                Exit Sub
            End If
        Next
        tsmiSelectAll.Checked = True

    End Sub

    ''' <summary>
    ''' Flips the check prepared in cmsTermeni_Opening and writes the new state to every selected
    ''' row: if all were ticked they become unticked, otherwise all become ticked. The grid cells
    ''' are written, and the bound table receives the change through the binding.
    ''' </summary>
    Private Sub tsmiSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSelectAll.Click
        If _tabFind.Columns.Contains("Include") Then
            tsmiSelectAll.Checked = Not tsmiSelectAll.Checked

            Dim row As DataGridViewRow
            For Each row In dgvRezultate.SelectedRows
                row.Cells("Include").Value = tsmiSelectAll.Checked
            Next
        Else
            MessageBox.Show("Nu e normal sa poti accesa meniul de selectare/deselectare", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnCauta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCauta.Click
        Filtrare()
    End Sub

    ''' <summary>
    ''' Applies a header filter from a menu item whose text names the mode, with the current cell
    ''' value as pattern. The tooltip records the filter: for text columns Valoare in the item text
    ''' becomes the cell value, for dates the short date with Camp replaced by the header, otherwise
    ''' the built expression with the column name swapped for the header. The filter is stored under
    ''' the header text, replacing an earlier one for that column.
    ''' </summary>
    Private Sub FiltruApelat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgvRezultate.CurrentCell Is Nothing Then Exit Sub

        Dim filtru As String = compuneFiltru(dgvRezultate, DirectCast(sender, ToolStripMenuItem))
        If filtru.Equals(String.Empty) Then Exit Sub
        Dim HeaderText As String = dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).HeaderText
        Dim DataPropertyName As String = dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).DataPropertyName
        If dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).ValueType Is Type.GetType("System.String") Then
            dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).ToolTipText = DirectCast(sender, ToolStripMenuItem).Text.Replace("Valoare", dgvRezultate.CurrentCell.Value.ToString)
        ElseIf dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).ValueType Is Type.GetType("System.DateTime") Then
            dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).ToolTipText = DirectCast(sender, ToolStripMenuItem).Text.Replace("Valoare", CDate(dgvRezultate.CurrentCell.Value).ToString("d")).Replace("Camp", HeaderText)
        Else
            dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).ToolTipText = filtru.Replace(DataPropertyName, HeaderText)
        End If


        If filtre.ContainsKey(HeaderText) Then
            filtre(HeaderText) = filtru
        Else
            filtre.Add(HeaderText, filtru)
        End If

        ' All active filters are joined with AND: each piece starts with " AND " and Substring(4)
        ' drops the first " AND", leaving a leading space. Example: filters on Denumire and
        ' Furnizor give " Denumire LIKE 'a%' AND Furnizor LIKE '%b%'". filtre holds at least the
        ' entry just stored, so the substring never runs on an empty string.
        filtru = String.Empty
        Dim cheie As String
        For Each cheie In filtre.Keys
            filtru &= " AND " & filtre(cheie)
        Next
        filtru = filtru.Substring(4)
        _tabFind.DefaultView.RowFilter = filtru
    End Sub

    ''' <summary>
    ''' Enter in the begins-with panel closes the menu and applies the typed text as a filter on the
    ''' current column, replacing any filter under the same header and recombining all of them as
    ''' FiltruApelat_Click does. A non-text column gives an empty filter and nothing changes.
    ''' </summary>
    Private Sub tsmiLblFiltruIncepe_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiLblFiltruIncepe.KeyDownChanged
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Me.cmsTermeni.Close()
        If dgvRezultate.CurrentCell Is Nothing Then Exit Sub
        Dim filtru As String = compuneFiltru(enum_TipuriFiltreDictionar.IncepeCu, tsmiLblFiltruIncepe.TextPanou, dgvRezultate)
        If filtru = "" Then Exit Sub
        Dim HeaderText As String = dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).HeaderText
        Dim DataPropertyName As String = dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).DataPropertyName
        dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).ToolTipText = tsmiLblFiltruIncepe.TextLabelPanou & " " & tsmiLblFiltruIncepe.TextPanou

        If filtre.ContainsKey(HeaderText) Then
            filtre(HeaderText) = filtru
        Else
            filtre.Add(HeaderText, filtru)
        End If

        filtru = ""
        Dim cheie As String
        For Each cheie In filtre.Keys
            filtru &= " AND " & filtre.Item(cheie)
        Next
        filtru = filtru.Substring(4)
        _tabFind.DefaultView.RowFilter = filtru
    End Sub

    ''' <summary>
    ''' Same flow in contains mode; the whole typed text is one pattern, not split into words as
    ''' CreareFiltru does for its contains mode.
    ''' </summary>
    Private Sub tsmiLblFiltruContine_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiLblFiltruContine.KeyDownChanged
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Me.cmsTermeni.Close()
        If dgvRezultate.CurrentCell Is Nothing Then Exit Sub
        Dim filtru As String = compuneFiltru(enum_TipuriFiltreDictionar.Contine, tsmiLblFiltruContine.TextPanou, dgvRezultate)
        If filtru = "" Then Exit Sub
        Dim HeaderText As String = dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).HeaderText
        Dim DataPropertyName As String = dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).DataPropertyName
        dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).ToolTipText = tsmiLblFiltruContine.TextLabelPanou & " " & tsmiLblFiltruContine.TextPanou

        If filtre.ContainsKey(HeaderText) Then
            filtre(HeaderText) = filtru
        Else
            filtre.Add(HeaderText, filtru)
        End If

        filtru = ""
        Dim cheie As String
        For Each cheie In filtre.Keys
            filtru &= " AND " & filtre.Item(cheie)
        Next
        filtru = filtru.Substring(4)
        _tabFind.DefaultView.RowFilter = filtru
    End Sub

    ''' <summary>
    ''' Same flow in begins-and-contains mode: the first typed word must start the value and each
    ''' further word must occur anywhere in it.
    ''' </summary>
    Private Sub tsmiLblFiltruIncepeContine_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiLblFiltruIncepeContine.KeyDownChanged
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Me.cmsTermeni.Close()
        If dgvRezultate.CurrentCell Is Nothing Then Exit Sub
        Dim filtru As String = compuneFiltru(enum_TipuriFiltreDictionar.IncepeCuSiContine, tsmiLblFiltruIncepeContine.TextPanou, dgvRezultate)
        If filtru = "" Then Exit Sub
        Dim HeaderText As String = dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).HeaderText
        Dim DataPropertyName As String = dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).DataPropertyName
        dgvRezultate.Columns(dgvRezultate.CurrentCell.ColumnIndex).ToolTipText = tsmiLblFiltruIncepeContine.TextLabelPanou & " " & tsmiLblFiltruIncepeContine.TextPanou

        If filtre.ContainsKey(HeaderText) Then
            filtre(HeaderText) = filtru
        Else
            filtre.Add(HeaderText, filtru)
        End If

        filtru = ""
        Dim cheie As String
        For Each cheie In filtre.Keys
            filtru &= " AND " & filtre.Item(cheie)
        Next
        filtru = filtru.Substring(4)
        _tabFind.DefaultView.RowFilter = filtru
    End Sub

    ''' <summary>
    ''' Modes for the context-menu filters; the numbering differs from enum_Filtru (Contine is 2
    ''' here and 1 there), so values must not be passed between the two.
    ''' </summary>
    Enum enum_TipuriFiltreDictionar
        IncepeCu
        IncepeCuSiContine
        Contine
    End Enum

    ''' <summary>
    ''' Builds a DataView expression on the current column's DataPropertyName, its name in _tabFind,
    ''' not its header. Only text columns can be filtered; others return an empty string, which
    ''' every caller treats as nothing to apply. Example for Denumire and "tub cupru" in
    ''' begins-and-contains mode: Denumire LIKE 'tub%' AND Denumire LIKE '%cupru%'.
    ''' </summary>
    Private Function compuneFiltru(ByVal Tipfiltru As enum_TipuriFiltreDictionar, ByVal valoareFiltru As String, ByVal dgv As DataGridView) As String
        Dim DataPropertyName As String = dgv.Columns(dgv.CurrentCell.ColumnIndex).DataPropertyName
        valoareFiltru = valoareFiltru.Replace("'", "''")
        Dim Filtru As String = ""

        Select Case Tipfiltru
            Case enum_TipuriFiltreDictionar.IncepeCu
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                End If
                Filtru = DataPropertyName & " LIKE '" & valoareFiltru & "%'"
            Case enum_TipuriFiltreDictionar.IncepeCuSiContine
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                End If
                Dim cuv() As String = valoareFiltru.Split(New Char() {" "c})
                Dim j As Integer
                Filtru = DataPropertyName & " LIKE '" & cuv(0) & "%'"
                For j = 1 To cuv.Length - 1
                    Filtru &= " AND " & DataPropertyName & " LIKE '%" & cuv(j) & "%'"
                Next j
            Case enum_TipuriFiltreDictionar.Contine
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                End If
                Filtru = DataPropertyName & " LIKE '%" & valoareFiltru & "%'"
        End Select

        Return Filtru
    End Function

    ''' <summary>
    ''' Same expressions, with the pattern taken from the current cell value and the mode from the
    ''' menu item text. Select Case on strings follows Option Compare Text, so the item texts match
    ''' regardless of case; a text matching none of the three cases returns an empty string.
    ''' </summary>
    Private Function compuneFiltru(ByVal dgv As DataGridView, ByVal tsmi As ToolStripMenuItem) As String
        Dim tip_filtru As String = tsmi.Text
        Dim DataPropertyName As String = dgv.Columns(dgv.CurrentCell.ColumnIndex).DataPropertyName
        Dim valoareCelula As String = dgv.CurrentCell.Value.ToString.Replace("'", "''")
        Dim Filtru As String = ""

        Select Case tip_filtru
            Case "Incepe cu ... Valoare"
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                End If
                Filtru = DataPropertyName & " LIKE '" & valoareCelula & "%'"
            Case "Incepe cu ... si contine ... Valoare"
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                End If
                Dim cuv() As String = valoareCelula.Split(New Char() {" "c})
                Dim j As Integer
                Filtru = DataPropertyName & " LIKE '" & cuv(0) & "%'"
                For j = 1 To cuv.Length - 1
                    Filtru &= " AND " & DataPropertyName & " LIKE '%" & cuv(j) & "%'"
                Next j
            Case "Contine ... Valoare"
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                End If
                Filtru = DataPropertyName & " LIKE '%" & valoareCelula & "%'"
        End Select

        Return Filtru
    End Function

    ''' <summary>
    ''' Removes every header filter at once, clearing the view filter, all tooltips and the
    ''' dictionary, so the yellow highlight disappears at the next repaint; with no search run yet
    ''' there is nothing to clear.
    ''' </summary>
    Private Sub tsmiEliminareFiltru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminareFiltru.Click
        If Not _tabFind Is Nothing Then
            _tabFind.DefaultView.RowFilter = String.Empty
            Dim col As DataGridViewColumn

            For Each col In dgvRezultate.Columns
                col.ToolTipText = ""
            Next
            filtre.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Removes one header filter and rebuilds the rest. The empty check is needed because
    ''' Substring(4) would throw on an empty string once the last filter is removed.
    ''' </summary>
    Private Sub tsmiEliminareFiltruCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        filtre.Remove(DirectCast(sender, ToolStripMenuItem).Text)

        Dim colNew As DataGridViewColumn
        For Each colNew In dgvRezultate.Columns
            If colNew.HeaderText = DirectCast(sender, ToolStripMenuItem).Text Then
                colNew.ToolTipText = ""
            End If
        Next

        Dim stFiltru As String = ""
        Dim cheie As String
        For Each cheie In filtre.Keys
            stFiltru &= " AND " & filtre.Item(cheie)
        Next

        If stFiltru.Equals(String.Empty) Then
            _tabFind.DefaultView.RowFilter = String.Empty
        Else
            stFiltru = stFiltru.Substring(4)
            _tabFind.DefaultView.RowFilter = stFiltru
        End If
    End Sub

    Private Sub dgvRezultate_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRezultate.CellEndEdit
    End Sub

    ''' <summary>
    ''' Colours the cells of any column with an active filter yellow, looking the column up by
    ''' header text, the key under which filters are stored; row-header cells report ColumnIndex -1
    ''' and are skipped.
    ''' </summary>
    Private Sub dgvAliasuri_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvRezultate.CellPainting
        If e.ColumnIndex = -1 Then Exit Sub
        If filtre.ContainsKey(dgvRezultate.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' Saves sizes however the form closes, including Cancel and the title-bar close button.
    ''' </summary>
    Private Sub frmCautare_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        salveazaDimensiuni()
    End Sub

    ''' <summary>
    ''' Indices of the cbCriteriu items as CreareFiltru reads them; the first value is the mode
    ''' every constructor selects.
    ''' </summary>
    Private Enum enum_Filtru
        IncepeCu
        Contine
        IncepeCuSiContine
        Exact
    End Enum

    ''' <summary>
    ''' Filled by Filtrare with the columns visible before type-based hiding and read by
    ''' umpleCmsCapTabel.
    ''' </summary>
    Private _lstColoane As New List(Of DataGridViewColumn)

    ''' <summary>
    ''' Column index to header text, rebuilt by Filtrare for visible columns; cmsTermeni_Opening
    ''' reads it for the panel labels, so a column that was not visible at the last search has no
    ''' entry.
    ''' </summary>
    Private _dictHeaderColoane As New Dictionary(Of Integer, String)
    Private _valoareInitiala As String = ""
    ''' <summary>
    ''' Camp pentru pastrarea filtrelor active. Cheia reprezinta DataPropertyName-ul coloanei, 
    ''' iar valoarea reprezinta filtrul pentru coloana respectiva 
    ''' </summary>
    ''' <remarks></remarks>
    Private filtre As New Dictionary(Of String, String)

    Private Const strResursaNull As String = "Nu exista resursa cu acest simbol"

End Class
