' Edits one general estimate (deviz general) of a structure in a grid. A tree of estimate nodes is
' read from the database and flattened into a DataTable: per node, one text or Boolean column per
' configured field, plus a Decimal "_Calculat" twin holding the computed number. getInstance keeps
' one form per structure code. The constructor reads the structure, Load arms Timer1, and its
' single tick builds the table, the summary controls, the formulas and the totals. fillTree must
' fill _tblTree before that tick, because every pass starts from its top node. ColumnChanging
' validates edits, ColumnChanged records them and recalculates, and Salvare writes them back in
' one transaction.
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports GarneTo.Utilitare


''' <summary>
''' The constructor is private, so forms are obtained only through getInstance, which registers them
''' in _listaInstante; FormClosed removes them again.
''' </summary>
Public Class frmEditareDevizGeneral
#Region "_____________________ atribute ______________________"

    ''' <summary>
    ''' Read only when cmsCampuri opens, where it is compared with moduriEditare.Investitie to
    ''' decide whether tsmiPreiaSablon is shown.
    ''' </summary>
    Private _tipEditare As moduriEditare
    ''' <summary>
    ''' Structure code of the general estimate being edited; it keys every query, registry path and
    ''' the instance lookup, and is -1 only until the constructor assigns it.
    ''' </summary>
    Private _codStructura As Long = -1
    ''' <summary>
    ''' Read-only mode: Salvare refuses to write, Salvat cannot become False, the attach, detach and
    ''' parameter menu items are disabled, and FormClosed skips the user link cleanup.
    ''' </summary>
    Private _doarInCitire As Boolean
    ''' <summary>
    ''' Parent structure code read in the constructor; it stays -1 when no Structura row matches.
    ''' fillTree passes it on, so the tree query can depend on the parent's TipColectie.
    ''' </summary>
    Private _codParinte As Long = -1
    ''' <summary>
    ''' Structure name read in the constructor and shown in the save prompt when the form closes.
    ''' </summary>
    Public _Denumire As String


    ''' <summary>
    ''' Data setul in speta dsEditareDG folosind pentru structurarea tabelelor proprietati si campuri
    ''' </summary>
    ''' <remarks></remarks>
    Private _dsEditare As New dsEditareDG


    ''' <summary>
    ''' contine arborele devizului general
    ''' </summary>
    ''' <remarks></remarks>
    Private _tblTree As New DSDate.TreeViewSourceDataTable

    ''' <summary>
    ''' Total boxes keyed by the field's column name, rebuilt by creeazaControaleSumare from the
    ''' visible columns and filled by afiseazaSumare, so both must see the same column list and
    ''' visibility.
    ''' </summary>
    Private _sumare As Dictionary(Of String, NumericTextBox)
    ''' <summary>
    ''' Vertical base of the summary row; each label sits 25 pixels below it and its number box
    ''' directly under the label.
    ''' </summary>
    Private _valtopSumar As Integer = 0
    Private _valTopSumarSetat As Boolean = False
    ''' <summary>
    ''' Every summary label and number box, kept together so vizibilitateSumare can show or hide
    ''' them all at once.
    ''' </summary>
    Private _ctrlSumare As New List(Of Control)
    ''' <summary>
    ''' Gate for afiseazaSumare: the totals are recomputed only while this is True, the run resets
    ''' it, and a base-column edit in dtproprietati_ColumnChanged sets it again, so nothing is
    ''' recomputed when nothing changed.
    ''' </summary>
    Private _calculSumare As Boolean = True
    ''' <summary>
    ''' Each function or editable field X has a Decimal twin X_Calculat holding its computed number,
    ''' while X keeps the formula or text typed by the user; for example Valoare may hold "[A]+[B]"
    ''' while Valoare_Calculat holds 30.
    ''' </summary>
    Private Const sufixColoanaValoare As String = "_Calculat"
    ''' <summary>
    ''' Suffix of optional per-field columns that calculFormuleSpeciale fills with the [CM] total;
    ''' the table builder itself only creates Valoare_CM.
    ''' </summary>
    Private Const sufixCM As String = "_CM"
    ''' <summary>
    ''' codNod of the tree row from which the recursive fills, sums and formula passes all start.
    ''' </summary>
    Private Const codNodTop As Long = 0
    ''' <summary>
    ''' Field type per field position in IndexCamp order. After phase 2 inserts Denumire at ordinal
    ''' 0, a field's column index is its position plus one, hence the "- 1" wherever a column index
    ''' is used as key: a field at position 2 sits in column 3.
    ''' </summary>
    Private lstTip As New Dictionary(Of Integer, enum_TipCampDG)

    ''' <summary>
    ''' Foreground colours chosen for Valoare_Calculat cells in CellPainting: calculated when the
    ''' typed value differs from the computed number, deviz for attached estimate rows, normal
    ''' otherwise; CellBeginEdit compares against CuloareCalculat to warn before an overwrite.
    ''' </summary>
    Private Class Culori
        Public Shared ReadOnly Property CuloareNormal() As Color
            Get

                Return Color.Black
            End Get
        End Property
        Public Shared ReadOnly Property CuloareCalculat() As Color
            Get

                Return Color.BlueViolet
            End Get
        End Property
        Public Shared ReadOnly Property CuloareDeviz() As Color
            Get


                Return Color.Coral
            End Get
        End Property
    End Class
#End Region

    ''' <summary>
    ''' Table bound to dgvProprietati. Its ColumnChanging and ColumnChanged handlers are attached
    ''' with AddHandler rather than Handles, so code that writes many cells can detach them first
    ''' and avoid validation prompts, dirty flags and recursive recalculation.
    ''' </summary>
    Private WithEvents dtproprietati As DataTable

    ''' <summary>
    ''' Stored in each grid column's Tag; PermanentAscuns is the user's choice to hide the field,
    ''' taken from the registry or the column menu, and it overrides the display mode in
    ''' setGrupColoaneVizibile.
    ''' </summary>
    Private Class DataGridViewColumnTag
        Public PermanentAscuns As Boolean
    End Class
    ''' <summary>
    ''' The values equal the item indexes of tscmbAfisare, since tipAfisat casts SelectedIndex
    ''' directly; reordering the combo items would swap the two modes.
    ''' </summary>
    Private Enum enum_tipAfisare

        ''' <summary>
        ''' se afiseaza formulele defapt continutul celulaelor
        ''' </summary>
        ''' <remarks></remarks>
        Formule = 0

        ''' <summary>
        ''' se afiseaza valorile
        ''' </summary>
        ''' <remarks></remarks>
        Valori = 1

    End Enum


    Private tblCampuri As New DataTable

#Region "-------------------------INSTANTIERI--------------------------"
    ''' <summary>
    ''' Shared by all forms; getInstance adds a form only when no entry with its structure code
    ''' exists, and FormClosed removes each form on closing.
    ''' </summary>
    Private Shared _listaInstante As New List(Of frmEditareDevizGeneral)
    ''' <summary>
    ''' Shared by all forms: the helper columns (codDevizGeneral, codParinte, ReadOnly, Denumire,
    ''' Valoare_CM) of every built table, which getLstColVizibile leaves out. The Contains checks
    ''' compare column instances, so each new table adds its own entries, and they are dropped by
    ''' table identity when the grid is rebuilt or the form closes.
    ''' </summary>
    Private Shared _lstColoaneAscunse As New List(Of DataColumn)
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property CodStructura() As Long
        Get
            Return _codStructura
        End Get
    End Property
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property ListaInstante() As List(Of frmEditareDevizGeneral)
        Get
            Return _listaInstante
        End Get
    End Property
    ''' <summary>
    ''' verifica daca devizul este instantiat
    ''' </summary>
    ''' <param name="codStructura"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IsInstanced(ByVal codStructura As Long) As Boolean

        ' Linear search by structure code; a form still in the list is reported even if it has
        ' already been disposed.
        For Each instanta In _listaInstante

            If instanta.CodStructura = codStructura Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' returneaza o instanta de frmEditareDevizGeneral pentru structura specificata
    ''' </summary>
    ''' <param name="codStructura"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getInstance(ByVal codStructura As Long, ByVal doarInCitire As Boolean) As frmEditareDevizGeneral

        Dim frm As frmEditareDevizGeneral = Nothing

        ' Reuses the registered form for this structure. doarInCitire only affects forms built
        ' here; an existing form keeps the mode it was created with.
        For Each instanta In _listaInstante

            If instanta.CodStructura = codStructura Then

                frm = instanta
                Exit For

            End If
        Next

        If frm Is Nothing Then

            ' A new form is registered so later calls for the same structure get this instance
            ' back.
            frm = New frmEditareDevizGeneral(codStructura, doarInCitire)
            _listaInstante.Add(frm)

        ElseIf frm.IsDisposed Then

            ' A disposed match is replaced by a new form that is returned but not added to the
            ' list; the old entry stays registered.
            frm = New frmEditareDevizGeneral(codStructura, doarInCitire)

        End If

        Return frm

    End Function
    ''' <summary>
    ''' Constructorul clasei
    ''' </summary>
    ''' <param name="codStructura"></param>
    ''' <remarks></remarks>
    Private Sub New(ByVal codStructura As Long, ByVal doarInCitire As Boolean)
        InitializeComponent()

        'aplicarea setarilor curente pentru culoarea de fundal controale patern si modul de afisare a formularului
        Me.BackColor = Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie

        'formatarea controalelor 
        SetariFormatare.FormateazaDataGridViewExport(dgvProprietati)
        SetariFormatare.FormateazaDataGridViewExport(dgvSumareDG)

        'formatarea butoanelor toolstripului
        tsEditareDevizGeneral.Visible = True
        SetariFormatare.FormateazaToolStrip(tsEditareDevizGeneral)

        ' The codes must be set before the queries below, which concatenate _codStructura into
        ' their SQL text.
        _codStructura = codStructura
        _doarInCitire = doarInCitire

        Dim cmdText As String

        'colectare date structura
        cmdText = "SELECT codParinte, Denumire FROM Structura WHERE codStructura = " & _codStructura

        ' Reads codParinte and Denumire of the structure; if no row matches, the loop does not run
        ' and both keep their initial values (-1 and Nothing).
        Dim runConnection As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        runConnection.Open()

        Dim cmd As New SqlCommand(cmdText, runConnection)
        ' The command reuses the connection's timeout, in seconds, as its own execution timeout.
        cmd.CommandTimeout = runConnection.ConnectionTimeout

        Dim dataReader As SqlDataReader = cmd.ExecuteReader
        Dim valoareScalar As Object

        While dataReader.Read


            valoareScalar = dataReader("codParinte")
            If Not IsNothing(valoareScalar) Then

                _codParinte = CType(valoareScalar, Long)

            End If

            valoareScalar = dataReader("Denumire")
            If Not IsNothing(valoareScalar) Then

                _Denumire = CType(valoareScalar, String)

            End If
        End While
        dataReader.Close()
        runConnection.Close()


        'initializarea titlului cu denumirea sablonului
        cmdText = "SELECT     SablonDevizGeneral.Denumire" & vbCrLf & _
                    "FROM         DevizGeneralStructura LEFT OUTER JOIN" & vbCrLf & _
                    "                      SablonDevizGeneral ON DevizGeneralStructura.codSablonDevizGeneral = SablonDevizGeneral.codSablonDevizGeneral" & vbCrLf & _
                    "WHERE     (DevizGeneralStructura.codStructura = " & _codStructura & ")" & vbCrLf & _
                    "GROUP BY SablonDevizGeneral.Denumire"

        ' The title is the name of the template linked through DevizGeneralStructura; GROUP BY
        ' collapses the many node rows of the structure to their distinct template names.
        Me.lblTitlu.Text = utilDB.executeScalar(cmdText).ToString

        'setare mod afisare doar formule
        RemoveHandler tscmbAfisare.SelectedIndexChanged, AddressOf tscmbAfisare_SelectedIndexChanged
        ' The combo handler is detached around this assignment, because it would run
        ' setGrupColoaneVizibile and setColumnsWidths on a grid that has no columns yet; the
        ' Timer1 tick later switches to Valori with the handler attached.
        tipAfisat = enum_tipAfisare.Formule
        AddHandler tscmbAfisare.SelectedIndexChanged, AddressOf tscmbAfisare_SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Refills _tblTree for this structure; it must run before the grid is built or rebuilt, since
    ''' fillGridValoriCampuri and every calculation start from the codNodTop row of this table.
    ''' </summary>
    Public Sub fillTree()

        fillTblTree(_tblTree, _codStructura, _codParinte)

    End Sub
    Public Shared Sub fillTblTree(ByRef dtTree As DSDate.TreeViewSourceDataTable, ByVal codStructura As Long, ByVal codParinte As Long)

        Dim cmdText As String
        Dim DataAdapter As SqlDataAdapter

        ' The parent's TipColectie selects the tree query variant; the value is read with 1 passed
        ' as the fallback argument.
        cmdText = "SELECT TipColectie FROM Structura WHERE codStructura=" & codParinte
        Dim tipColectie As Integer = Utilitare.Optim.getIntegerValue(Utilitare.utilDB.executeScalar(cmdText), 1)

        Dim tip As enum_TipFereastraInvestitii = CType(tipColectie, enum_TipFereastraInvestitii)

        cmdText = UtilDG.getSqlFillTreeDevizGeneralInvestitie(codStructura, codParinte, tip)
        ' The table is cleared, and a synthetic "Deviz general" row is added before the adapter
        ' appends the database rows, so a refill never duplicates nodes.
        dtTree.Clear()
        dtTree.AddTreeViewSourceRow(CoduriParintiDevizGeneral.codParinteCapMari, -1, "Deviz general", "Deviz general", "Black", 26, 26, True, 0, "", True, 0, _
                                    False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0)
        DataAdapter = New SqlDataAdapter(cmdText, utilDB.dataBaseConnectionString)
        DataAdapter.Fill(dtTree)

    End Sub
#End Region

    ''' <summary>
    ''' The load runs once, on the first tick after Load, so the form is already up while the grid
    ''' is built. Order matters here: the grid fill creates the visible column list,
    ''' creeazaControaleSumare needs that list, and the number boxes must exist before
    ''' seteazaNrzecimale and afiseazaSumare use them.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False
        fillGridValoriCampuri()
        creeazaControaleSumare()
        seteazaNrzecimale()

        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)

        cn.Open()
        Try

            Dim cmd As SqlCommand = cn.CreateCommand

            ' The totals for the first display run on a plain connection without a transaction.
            afiseazaSumare(cmd)

        Finally
            cn.Close()
        End Try

        ' calculFormulaCelule fills every _Calculat column, which is why the view switches to
        ' Valori only afterwards.
        calculFormulaCelule()

        'setare mod afisare doar valori
        tipAfisat = enum_tipAfisare.Valori

        ' Loading and calculating are not user edits, so the form starts as saved with the save
        ' button disabled.
        Salvat = True


    End Sub
    Private ReadOnly Property getCodNodSelectat() As Long
        Get
            Return getCodNodSelectat(dgvProprietati.CurrentRow)
        End Get
    End Property
    ''' <summary>
    ''' Code of the node behind a grid row, read from the bound row's codDevizGeneral; -1 when there
    ''' is no row.
    ''' </summary>
    Private Shared ReadOnly Property getCodNodSelectat(ByVal randGrid As DataGridViewRow) As Long
        Get

            If (Not IsNothing(randGrid)) Then

                Return CType(CType(randGrid.DataBoundItem, DataRowView).Row("codDevizGeneral"), Long)

            Else

                Return -1

            End If
        End Get
    End Property

#Region "___________PROPRIETATI DATAGRID DEVIZ GENERAL______"

    ''' <summary>
    ''' One row per field definition of the structure (name, type, symbol, position), ordered by
    ''' IndexCamp; this order fixes the table column order and the lstTip indexes.
    ''' </summary>
    Public Shared ReadOnly Property getDtCampuri(ByVal codStructura As Long) As DataTable
        Get
            Dim dt As DataTable
            Dim cmdText As String = "SELECT DISTINCT CDGS.Denumire, CDGS.Tip, CDGS.Simbol, CDGS.IndexCamp " & vbCrLf & _
                                    "FROM CampuriDGStructura CDGS INNER JOIN DevizGeneralStructura DGS ON CDGS.codDevizGeneral = DGS.codDevizGeneral AND " & vbCrLf & _
                                    "   CDGS.codStructura = DGS.codStructura " & vbCrLf & _
                                    "WHERE DGS.codStructura = " & codStructura & vbCrLf & _
                                    "ORDER BY IndexCamp"
            dt = New DataTable()
            utilDB.FillDataTable(cmdText, dt)
            Return dt
        End Get
    End Property
    ''' <summary>
    ''' One row per node and field, ordered by node position and then IndexCamp. Continut falls back
    ''' to ValoareImplicita and then to an empty string, so a missing value reads as ''. The node
    ''' named 'Sablon (invizibil)' is left out.
    ''' </summary>
    Public Shared ReadOnly Property getDtValoriCampuri(ByVal codStructura As Long) As DataTable
        Get
            Dim dt As DataTable
            Dim cmdText As String = "SELECT DGS.StrPozitie, DGS.codDevizGeneral , CDGS.Denumire, " & vbCrLf & _
                                    "   ISNULL(CDGS.ValoareImplicita,'') AS ValoareImplicita, CDGS.Indexcamp, ISNULL(CDGS.Continut,ISNULL(CDGS.valoareImplicita,'')) AS Continut, CDGS.Tip " & vbCrLf & _
                                    "FROM CampuriDGStructura CDGS INNER JOIN DevizGeneralStructura DGS ON CDGS.codDevizGeneral = DGS.codDevizGeneral AND " & vbCrLf & _
                                    "   CDGS.codStructura = DGS.codStructura" & vbCrLf & _
                                    "WHERE DGS.codStructura = " & codStructura & vbCrLf & _
                                    "   AND DGS.Denumire <> 'Sablon (invizibil)'" & vbCrLf & _
                                    "ORDER BY DGS.StrPozitie, CDGS.IndexCamp "
            dt = New DataTable()
            utilDB.FillDataTable(cmdText, dt)
            Return dt
        End Get
    End Property
    ''' <summary>
    ''' The phases of getDtProprietati: the field columns (0), the function formulas copied to every
    ''' row (1), then the computed columns and the names (2).
    ''' </summary>
    Public Enum enum_CategorieProprietate
        denumire = 0
        continutSDevizGen = 1
        grupate = 2
    End Enum
    ''' <summary>
    ''' Construieste tabelul de proprietati in mai multe faze
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub getDtProprietati(ByVal faza As Integer, _
                                       ByRef tabelProprietati As DataTable, _
                                       ByVal tabelCampuri As DataTable, _
                                       ByVal tabelValoriCampuri As DataTable, _
                                       ByRef tabelTree As DSDate.TreeViewSourceDataTable, _
                                       ByVal lstTip As Dictionary(Of Integer, enum_TipCampDG))

        ' Callers run phase 0, then add the rows with fillTblValoriCampuri, then run phases 1 and
        ' 2. Phase 2 changes column ordinals, and fillTblValoriCampuri relies on the phase-0
        ' layout.
        Select Case faza

            Case 0

                If IsNothing(tabelProprietati) Then
                    tabelProprietati = New DataTable()
                End If

                ' lstTip is refilled from scratch, otherwise Add would throw on keys left from an
                ' earlier build.
                lstTip.Clear()

                ' Phase 0 layout for N fields: columns 0 to N-1 are the fields (Boolean for bool
                ' fields, String otherwise), then codDevizGeneral, codParinte and ReadOnly at N,
                ' N+1 and N+2. With 4 fields a row array has 7 slots, and slots 4 to 6 carry the
                ' two codes and the flag.
                For i As Integer = 0 To tabelCampuri.Rows.Count - 1

                    Dim drCamp As DataRow = tabelCampuri.Rows(i)
                    Dim colCamp As DataColumn = Nothing

                    If CInt(drCamp("tip")) = enum_TipCampDG.bool Then
                        colCamp = New DataColumn(drCamp("Denumire").ToString, Type.GetType("System.Boolean"))
                    Else
                        colCamp = New DataColumn(drCamp("Denumire").ToString, Type.GetType("System.String"))
                    End If

                    lstTip.Add(i, CType(CInt(drCamp("Tip")), enum_TipCampDG))
                    tabelProprietati.Columns.Add(colCamp)

                Next

                Dim colAscunsa As DataColumn

                ' The helper columns come after the fields, so fillTblValoriCampuri can address
                ' them from the end of its row array.
                colAscunsa = New DataColumn("codDevizGeneral", Type.GetType("System.Int64"))
                tabelProprietati.Columns.Add(colAscunsa)
                If Not _lstColoaneAscunse.Contains(colAscunsa) Then _lstColoaneAscunse.Add(colAscunsa)

                colAscunsa = New DataColumn("codParinte", Type.GetType("System.Int64"))
                tabelProprietati.Columns.Add(colAscunsa)
                If Not _lstColoaneAscunse.Contains(colAscunsa) Then _lstColoaneAscunse.Add(colAscunsa)

                colAscunsa = New DataColumn("ReadOnly", Type.GetType("System.Boolean"))
                tabelProprietati.Columns.Add(colAscunsa)
                If Not _lstColoaneAscunse.Contains(colAscunsa) Then _lstColoaneAscunse.Add(colAscunsa)

            Case 1

                If IsNothing(tabelValoriCampuri) Then
                    Throw New Exception("Ati apelat prematur stadiul 1, nu este initializat tabelul de valori campuri")
                End If

                ' Phase 1: a function field's formula is the first non-empty Continut stored for
                ' it on any node, and it is copied into every row where that column is still
                ' empty. If only one node stores "[A]*2" for a function field, every row gets that
                ' text.
                For Each drCamp As DataRow In tabelCampuri.Select("Tip = " & enum_TipCampDG.functie)

                    Dim numeCamp As String = drCamp("Denumire").ToString
                    Dim continut As String = String.Empty

                    For Each drValoare As DataRow In tabelValoriCampuri.Select("Denumire = '" & numeCamp & "'")
                        If Not String.IsNullOrEmpty(drValoare("Continut").ToString) Then
                            continut = drValoare("Continut").ToString
                            Exit For
                        End If
                    Next

                    For Each drProp As DataRow In tabelProprietati.Select()
                        ' Rows that already hold a value for the field keep it; only empty cells
                        ' receive the shared formula.
                        If String.IsNullOrEmpty(drProp(numeCamp).ToString) Then
                            drProp(numeCamp) = continut
                        End If
                    Next

                Next

            Case 2

                If IsNothing(tabelProprietati) Then
                    Throw New Exception("Ati apelat faza 2 fara sa fi parcurs anterior faza 0")
                End If

                ' At this point the field columns still occupy ordinals 0 to N-1, so k is both the
                ' lstTip key and the column index. Only function and editable fields get a Decimal
                ' _Calculat twin, appended at the end of the table.
                For k As Integer = 0 To lstTip.Count - 1

                    Select Case lstTip(k)
                        Case enum_TipCampDG.functie, enum_TipCampDG.editabil

                            Dim colBaza As DataColumn = tabelProprietati.Columns(k)
                            Dim colCalculat As New DataColumn(colBaza.ColumnName & sufixColoanaValoare, Type.GetType("System.Decimal"))
                            tabelProprietati.Columns.Add(colCalculat)

                    End Select

                Next

                ' Denumire is inserted at ordinal 0, which shifts every field column by one
                ' position (see lstTip).
                Dim colDenumire As DataColumn = tabelProprietati.Columns.Add("Denumire", Type.GetType("System.String"))
                colDenumire.SetOrdinal(0)

                For Each drProp As DataRow In tabelProprietati.Select()

                    ' Every row needs a tree node with its codDevizGeneral; the node supplies both
                    ' the level and the name shown.
                    Dim drNod As DSDate.TreeViewSourceRow = tabelTree.FindBycodNod(CLng(drProp("codDevizGeneral")))
                    Dim indentare As String = "  "
                    Dim nivel As Long = 0
                    tabelTree.getLevel(drNod, nivel)

                    ' Indentation grows with the tree level: two spaces, plus six for each level
                    ' from 2 up. Level 3 gives 2 + 2×6 = 14 spaces, while levels 0 and 1 keep two.
                    For r As Long = 2 To nivel
                        indentare = indentare & "      "
                    Next

                    drProp("Denumire") = indentare & drNod.Denumire

                Next

                ' Denumire and Valoare_CM are registered as helper columns, so getLstColVizibile
                ' never treats them as fields.
                If Not _lstColoaneAscunse.Contains(colDenumire) Then _lstColoaneAscunse.Add(colDenumire)

                colDenumire = tabelProprietati.Columns.Add("Valoare_CM", Type.GetType("System.Decimal"))
                If Not _lstColoaneAscunse.Contains(colDenumire) Then _lstColoaneAscunse.Add(colDenumire)

            Case Else

                Throw New Exception("Faza neprevazuta: " & faza)

        End Select

    End Sub

    ''' <summary>
    ''' Sizes the visible columns from their auto-sized widths. Checkbox columns, Valoare and
    ''' Valoare_Calculat keep their natural width. The others are scaled down when everything does
    ''' not fit, or get 10 pixels of padding when it does.
    ''' </summary>
    Private Sub setColumnsWidths()

        'turn on the auto-sizing for all the columns
        dgvProprietati.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        'read all the auto-sized widths into a dictionary
        Dim widths As New Dictionary(Of DataGridViewColumn, Integer)
        For Each dc As DataGridViewColumn In dgvProprietati.Columns
            ' Widths are read while AllCells auto-sizing is on, so each one is the width the
            ' column's content needs.
            widths.Add(dc, dc.Width)
        Next

        'turn the auto-sizing off - just in 
        'case it was set for filling the grid
        dgvProprietati.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        'return each column to its original 
        'width by pulling from the dictionary
        Dim totalwidth As Integer = dgvProprietati.Width

        Dim sumwidths As Integer = 0
        Dim sumwidthsfill As Integer = 0
        Dim scale As Decimal = 1

        For Each dc As DataGridViewColumn In dgvProprietati.Columns
            If Not dc.Visible Then

            Else
                If dc.Name = "Valoare_Calculat" OrElse _
                   dc.Name = "Valoare" OrElse _
                   TypeOf dc Is DataGridViewCheckBoxColumn Then

                    sumwidthsfill = sumwidthsfill + widths(dc)

                End If
                sumwidths = sumwidths + widths(dc)
            End If

        Next

        ' The scale is (grid width − fixed widths) / all visible widths. With a grid of 1000 and
        ' visible widths of 1400, 200 of them fixed, scale = 800/1400 ≈ 0.571: a 350-pixel column
        ' becomes 200, and the scaled columns total about 686.
        If sumwidths > totalwidth Then

            'determin factorul de scalare

            scale = (CDec(totalwidth) - sumwidthsfill) / sumwidths

            For Each dc As DataGridViewColumn In dgvProprietati.Columns

                If Not dc.Visible Then

                ElseIf TypeOf dc Is DataGridViewCheckBoxColumn OrElse dc.Name = "Valoare_Calculat" OrElse dc.Name = "Valoare" Then

                    dc.Width = widths(dc)

                Else


                    dc.Width = CInt(widths(dc) * scale)

                End If

            Next

        Else

            For Each dc As DataGridViewColumn In dgvProprietati.Columns

                If Not dc.Visible Then

                ElseIf TypeOf dc Is DataGridViewCheckBoxColumn OrElse dc.Name = "Valoare_Calculat" OrElse dc.Name = "Valoare" Then

                    dc.Width = widths(dc)

                Else

                    ' When everything fits, each free column gets 10 pixels more than its content
                    ' width.
                    dc.Width = widths(dc) + 10

                End If


            Next
        End If

    End Sub
    Private Sub fillGridValoriCampuri()
        fillGridValoriCampuri(_codStructura)

    End Sub
    Private _dtCampuri As DataTable
    ''' <summary>
    ''' Rebuilds dtproprietati from the database and rebinds the grid. The table handlers stay off
    ''' while the new table is filled and values are copied into it, so loading never marks the form
    ''' unsaved or triggers validation; they are reattached at the end.
    ''' </summary>
    Private Sub fillGridValoriCampuri(ByVal codStructura As Long)

        RemoveHandler dgvProprietati.ColumnDisplayIndexChanged, AddressOf dgvProprietati_ColumnDisplayIndexChanged
        ' The field definitions are reloaded on each rebuild, so added or renamed fields appear
        ' after the next reload.
        _dtCampuri = getDtCampuri(codStructura)

        If Not (dtproprietati Is Nothing) Then

            RemoveHandler dtproprietati.ColumnChanged, AddressOf dtproprietati_ColumnChanged
            RemoveHandler dtproprietati.ColumnChanging, AddressOf dtproprietati_ColumnChanging
            dgvProprietati.DataSource = Nothing
            ' Helper-column entries that belong to the discarded table are removed from the shared
            ' list.
            _lstColoaneAscunse.RemoveAll(Function(c) c.Table Is dtproprietati)

        End If

        Dim dtValoriCampuri As DataTable = Nothing

        dtproprietati = New DataTable()
        ' dtValoriCampuri is still Nothing here; phase 0 only needs the field definitions, while
        ' phase 1 needs the values and throws without them.
        getDtProprietati(0, dtproprietati, _dtCampuri, dtValoriCampuri, _tblTree, lstTip)
        dtValoriCampuri = getDtValoriCampuri(codStructura)
        ' Rows are added between phase 0 and phase 1, while the row arrays still match the phase-0
        ' column layout.
        fillTblValoriCampuri(_tblTree.FindBycodNod(codNodTop), dtproprietati, dtValoriCampuri)
        getDtProprietati(1, dtproprietati, _dtCampuri, dtValoriCampuri, _tblTree, lstTip)
        getDtProprietati(2, dtproprietati, _dtCampuri, dtValoriCampuri, _tblTree, lstTip)

        'adaugarea coloanelor in gridul de proprietati
        AddColoaneGridProprietati()
        fillColoaneVizibile()
        ' AutoGenerateColumns is turned off before binding, so the grid shows only the columns
        ' built by AddColoaneGridProprietati and not the helper columns of the table.
        dgvProprietati.AutoGenerateColumns = False
        dgvProprietati.DataSource = dtproprietati
        ' Visibility is applied after binding, using the tags that fillColoaneVizibile has just
        ' set.
        setGrupColoaneVizibile()


        ' CopiazaValoriDevize runs while the table handlers are still detached, so the copied
        ' estimate values are not recorded as edits.
        CopiazaValoriDevize()

        ' Widths are measured after visibility is set, since hidden columns are skipped when
        ' sizing.
        setColumnsWidths()

        For Each col As DataGridViewColumn In dgvProprietati.Columns
            'adaugarea proprietatilor coloanelor importante

            col.SortMode = DataGridViewColumnSortMode.NotSortable
            Dim nume As String = col.DataPropertyName.Replace(sufixColoanaValoare, String.Empty)

            ' Columns whose name, without the _Calculat suffix, matches no field become read-only,
            ' and all except Denumire are hidden; this covers Denumire and columns left from an
            ' earlier load for a field that no longer exists. Function fields are read-only in
            ' both their text and computed columns, because their content comes from the formula.
            If _dtCampuri.Select("Denumire='" & nume & "'").Length = 0 Then

                col.ReadOnly = True
                col.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                If col.Name <> "Denumire" Then
                    col.Visible = False
                End If

            Else

                Dim tip As Integer = CInt(_dtCampuri.Select("Denumire='" & nume & "'")(0)("Tip"))

                If tip = enum_TipCampDG.functie Then

                    col.ReadOnly = True
                    col.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly

                End If

            End If

        Next

        AddHandler dtproprietati.ColumnChanged, AddressOf dtproprietati_ColumnChanged
        AddHandler dtproprietati.ColumnChanging, AddressOf dtproprietati_ColumnChanging
        AddHandler dgvProprietati.ColumnDisplayIndexChanged, AddressOf dgvProprietati_ColumnDisplayIndexChanged

        ' The column menu is rebuilt from the new list of visible field columns.
        populeazaMeniu()


    End Sub
    ''' <summary>
    ''' Adds one row per child of drTree, depth first, so table rows follow tree order. A node with
    ''' children gets a read-only group row with empty texts. A categorieLucrari or CapitolVirtual
    ''' leaf gets a read-only row built from its parent's values and the attached estimate value.
    ''' Any other leaf gets an editable row with its own stored contents.
    ''' </summary>
    Public Shared Sub fillTblValoriCampuri(ByVal drTree As DSDate.TreeViewSourceRow, _
                              ByRef tabelProprietati As DataTable, _
                              ByVal tabelValoriCampuri As DataTable)

        Dim tabelTree As DSDate.TreeViewSourceDataTable = CType(drTree.Table, DSDate.TreeViewSourceDataTable)
        ' One array per call, reused for every row this call adds. Its size is the phase-0 column
        ' count, and its last three slots always receive the node code, the parent code and the
        ' ReadOnly flag.
        Dim items(tabelProprietati.Columns.Count - 1) As Object

        ' Parcurgerea arborelui
        For Each drNode As DSDate.TreeViewSourceRow In tabelTree.Select(tabelTree.codParinteColumn.ColumnName & " = " & drTree.codNod)

            If tabelTree.Select(tabelTree.codParinteColumn.ColumnName & " = " & drNode.codNod).Length > 0 Then

                ' cautarea proprietatilor pentru el
                Dim drValoriCampuri() As DataRow = tabelValoriCampuri.Select("codDevizGeneral=" & drNode.codNod, "IndexCamp")

                For i As Integer = 0 To drValoriCampuri.Length - 1

                    ' Group rows hold no formulas or texts; bool fields are ticked when their
                    ' stored content is "da" in any letter case.
                    If CInt(drValoriCampuri(i)("Tip")) = enum_TipCampDG.functie Then

                        items(i) = ""

                    ElseIf CInt(drValoriCampuri(i)("Tip")) = enum_TipCampDG.bool Then

                        If drValoriCampuri(i)("Continut").ToString.ToLower = "da" Then

                            items(i) = True

                        Else

                            items(i) = False

                        End If

                    Else

                        items(i) = ""

                    End If

                Next
                items(items.Length - 3) = drNode.codNod
                items(items.Length - 2) = drNode.codParinte
                items(items.Length - 1) = True

                Dim dr As DataRow
                Try
                    dr = tabelProprietati.Rows.Add(items)
                Catch ex As Exception

                    ' A rejected row whose exception message contains this marker lets the user
                    ' skip the row (Yes) or abort the load (No); any other failure aborts the load
                    ' with the same message.
                    If ex.Message.IndexOf("<[Valoare]/[curs]>") > -1 Then

                        If MessageBox.Show("Problema la incarcare structura DG. Doriti sa continuati?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                            Throw New Exception(ex.Message)

                        End If

                    Else

                        Throw New Exception(ex.Message)

                    End If

                End Try

                'Seteaza proprietatile
                fillTblValoriCampuri(drNode, tabelProprietati, tabelValoriCampuri)

            ElseIf drNode.Nivel = enum_NivelStructuri.categorieLucrari Or _
            drNode.Nivel = enum_NivelStructuri.CapitolVirtual Then 'valorile se iau de la capitolul parinte

                ' iau valorile pentru pasii categorieLucrari si CapitolVirtual, adica tipurile si simbolurile,
                ' pe urma le fac pe fiecare in parte
                Dim drValoriCampuri() As DataRow = tabelValoriCampuri.Select("codDevizGeneral=" & drNode.codParinte, "IndexCamp")

                'Verificarea daca se scrie in coloana calculata
                For i As Integer = 0 To drValoriCampuri.Length - 1

                    ' TipPT is always True, so each comparison below reduces to the condition on
                    ' its right. Slot i uses the parent's i-th field row and the table's i-th
                    ' column, which assumes the parent has a row for every field, in IndexCamp
                    ' order.
                    Dim TipPT As Boolean = True

                    If TipPT = (CInt(drValoriCampuri(i)("Tip")) = enum_TipCampDG.bool) Then

                        'Modul de populare al coloanei Sumar

                        If drValoriCampuri(i)("Denumire").ToString.ToLower <> "sumar" _
                            AndAlso drValoriCampuri(i)("Denumire").ToString.ToLower <> "cm" _
                            AndAlso drValoriCampuri(i)("Denumire").ToString.ToLower <> "readonly" _
                            AndAlso drValoriCampuri(i)("Continut").ToString.ToLower = "da" Then

                            ' A bool field is inherited as ticked only when the parent has it as
                            ' "da" and it is not Sumar, CM or ReadOnly; those three always start
                            ' unticked on these rows.
                            items(i) = True

                        Else

                            'Populez celelalte coloane de tip boolean cu False

                            items(i) = False
                        End If

                    ElseIf TipPT = (tabelProprietati.Columns(i).ColumnName = "Valoare") OrElse TipPT = (tabelProprietati.Columns(i).ColumnName = "Valoare_Calculat") Then

                        'Iau valoarea de deviz asociata 

                        Dim codStructuraDeviz As Long = CLng(drNode("codStructura"))
                        ' The Valoare and Valoare_Calculat slots receive the formatted value of
                        ' the attached estimate from getValoareDeviz.
                        items(i) = getValoareDeviz(codStructuraDeviz)

                    Else

                        items(i) = ""

                    End If

                Next

                items(items.Length - 3) = drNode.codNod
                items(items.Length - 2) = drNode.codParinte
                ' True keeps these inherited rows out of the editable set that afiseazaSumare
                ' selects with ReadOnly=False.
                items(items.Length - 1) = True

                Try
                    tabelProprietati.Rows.Add(items)
                Catch ex As Exception

                    If ex.Message.IndexOf("<[Valoare]/[curs]>") > -1 Then

                        If MessageBox.Show("Problema la incarcare structura DG. Doriti sa continuati?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                            Throw New Exception(ex.Message)

                        End If

                    Else

                        Throw New Exception(ex.Message)

                    End If

                End Try

            Else

                ' Caut campurile nodului in tabela cu valori campuri
                Dim drValoriCampuri() As DataRow = tabelValoriCampuri.Select("codDevizGeneral=" & drNode.codNod, "IndexCamp")

                For i As Integer = 0 To drValoriCampuri.Length - 1

                    If CInt(drValoriCampuri(i)("Tip")) = enum_TipCampDG.functie Then

                        ' Leaf rows keep their stored formula or text as it is; the numbers are
                        ' computed later into the _Calculat columns.
                        items(i) = drValoriCampuri(i)("Continut")

                    ElseIf CInt(drValoriCampuri(i)("Tip")) = enum_TipCampDG.bool Then

                        If drValoriCampuri(i)("Continut").ToString.ToLower = "da" Then

                            items(i) = True

                        Else

                            items(i) = False

                        End If

                    Else

                        items(i) = drValoriCampuri(i)("Continut")

                    End If

                Next

                items(items.Length - 3) = drNode.codNod
                items(items.Length - 2) = drNode.codParinte
                ' False marks the row as editable; CellPainting and calculSumare treat rows
                ' flagged True as group or inherited rows.
                items(items.Length - 1) = False

                Try
                    tabelProprietati.Rows.Add(items)
                Catch ex As Exception

                    If ex.Message.IndexOf("<[Valoare]/[curs]>") > -1 Then

                        If MessageBox.Show("Problema la incarcare structura DG. Doriti sa continuati?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                            Throw New Exception(ex.Message)

                        End If

                    Else

                        Throw New Exception(ex.Message)

                    End If

                End Try

                For Each dr As DSDate.TreeViewSourceRow In tabelTree.Select(tabelTree.codParinteColumn.ColumnName & " = " & drNode.codNod)

                    For i As Integer = 0 To drValoriCampuri.Length - 1

                        If CInt(drValoriCampuri(i)("Tip")) = enum_TipCampDG.bool Then

                            items(i) = False

                        Else

                            items(i) = ""

                        End If

                    Next

                    items(items.Length - 3) = drNode.codNod
                    items(items.Length - 2) = drNode.codParinte
                    items(items.Length - 1) = True

                    Try
                        tabelProprietati.Rows.Add(items)
                    Catch ex As Exception

                        If ex.Message.IndexOf("<[Valoare]/[curs]>") > -1 Then

                            If MessageBox.Show("Problema la incarcare structura DG. Doriti sa continuati?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                                Throw New Exception(ex.Message)

                            End If
                        Else

                            Throw New Exception(ex.Message)

                        End If

                    End Try
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns an attached estimate's value as formatted text: Valoare × Cantitate when Valoare is
    ''' numeric and non-zero, otherwise ValoareEstimata × Cantitate when that is not null, otherwise
    ''' an empty string (also when no row matches). Valoare 0, ValoareEstimata 250 and Cantitate 2
    ''' give 500, shown as "500.00" with two price decimals. Cantitate is read with 1 as the
    ''' fallback argument.
    ''' </summary>
    Private Shared Function getValoareDeviz(ByVal codStructura As Long) As String

        Dim cmdText As String
        Dim runConnection As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim dataReader As SqlDataReader
        Dim cmd As SqlCommand
        getValoareDeviz = ""

        cmdText = "SELECT     Valoare, ValoareEstimata, Cantitate, Nivel " & vbCrLf & _
                     "FROM         Structura" & vbCrLf & _
                     "WHERE     (codStructura = " & codStructura & ")"

        runConnection.Open()
        cmd = New SqlCommand(cmdText, runConnection)
        cmd.CommandTimeout = runConnection.ConnectionTimeout

        dataReader = cmd.ExecuteReader

        While dataReader.Read

            Dim valoareScalar As Object = dataReader("Valoare")
            Dim cantitate As Decimal = Utilitare.Optim.getDecimalValue(dataReader("Cantitate"), 1)

            If Not IsDBNull(valoareScalar) AndAlso IsNumeric(valoareScalar) AndAlso CDec(valoareScalar) <> 0 Then

                valoareScalar = CDec(valoareScalar) * cantitate
                getValoareDeviz = getValoareFormatat(valoareScalar.ToString)

            Else

                valoareScalar = dataReader("ValoareEstimata")
                If Not IsDBNull(valoareScalar) Then

                    valoareScalar = CDec(valoareScalar) * cantitate
                    getValoareDeviz = getValoareFormatat(valoareScalar.ToString)

                End If

            End If
        End While

        dataReader.Close()
        runConnection.Close()

    End Function
    ''' <summary>
    ''' Formats numeric text with group separators and NumarZecimalePretTotal decimals; anything
    ''' that does not parse, such as a formula, passes through unchanged. With 2 decimals the
    ''' pattern is "#,##0.00", so "1234.5" becomes "1,234.50" under a culture with comma grouping
    ''' and a dot decimal, and Decimal.TryParse accepts that grouping when the text is parsed again.
    ''' </summary>
    Private Shared ReadOnly Property getValoareFormatat(ByVal valoare As String) As String
        Get
            Dim scalar As Decimal
            Dim rezultateIsNumeric As Boolean

            rezultateIsNumeric = Decimal.TryParse(valoare, scalar)


            If rezultateIsNumeric Then


                Dim NrZecPret As Integer = Utilitare.SetariFormatare.NumarZecimalePretTotal
                Dim formatNumar As String = "#,##0"


                ' With 0 decimals the pattern stays "#,##0", and values are shown rounded to whole
                ' units.
                If NrZecPret > 0 Then
                    formatNumar = formatNumar & "."
                    For i As Integer = 0 To NrZecPret - 1
                        formatNumar = formatNumar & "0"
                    Next
                End If
                Return Format(scalar, formatNumar)


            Else

                Return valoare

            End If
        End Get
    End Property
    ''' <summary>
    ''' Depth-first search for the first visible tree node, returning 0 when none is found. A 0 from
    ''' a subtree is treated as not found, so the search moves on to the next sibling.
    ''' </summary>
    Private Function getCodNodPrimVizibil(ByVal nodes As TreeNodeCollection) As Long

        For Each nod As DataSourceTreeNode In nodes

            If nod.IsVisible Then

                Return nod.DataSource.codNod

            End If

            If nod.Nodes.Count > 0 Then

                Dim cod As Long = getCodNodPrimVizibil(nod.Nodes)
                If cod <> 0 Then
                    Return cod
                End If

            End If

        Next

        Return 0

    End Function
#End Region

#Region "___pozitionare coloane___"


    ''' <summary>
    ''' Adds the grid columns that are missing: Denumire as a text column, then each field in
    ''' IndexCamp order, plus a _Calculat twin for every non-bool field. Existing names are skipped,
    ''' so a reload keeps the columns already in the grid and their tags.
    ''' </summary>
    Private Sub AddColoaneGridProprietati()

        Dim col As DataGridViewColumn
        If Not dgvProprietati.Columns.Contains("Denumire") Then
            col = InitializareColoana(enum_TipCampDG.functie, "Denumire")
            dgvProprietati.Columns.Add(col)
        End If

        Dim dr As DataRow
        For Each dr In _dtCampuri.Select(String.Empty, "IndexCamp")
            Dim tipCamp As enum_TipCampDG = CType(dr("Tip"), enum_TipCampDG)
            Dim numeCamp As String = dr("Denumire").ToString

            col = InitializareColoana(tipCamp, numeCamp)
            If Not dgvProprietati.Columns.Contains(col.Name) Then
                dgvProprietati.Columns.Add(col)
            End If

            If Not (tipCamp = enum_TipCampDG.bool) Then

                Dim numeColCalculat As String = numeCamp & sufixColoanaValoare

                col = InitializareColoana(tipCamp, numeColCalculat)
                If Not dgvProprietati.Columns.Contains(col.Name) Then
                    dgvProprietati.Columns.Add(col)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Strips the _Calculat suffix wherever it occurs in the name: "Valoare_Calculat" gives
    ''' "Valoare", and a base name comes back unchanged.
    ''' </summary>
    Private Shared ReadOnly Property getDenumireCampBaza(ByVal denumire As String) As String
        Get
            Return denumire.Replace(sufixColoanaValoare, "")
        End Get
    End Property
    ''' <summary>
    ''' Maps a field name to the column that holds its number: the _Calculat twin when the table has
    ''' one, otherwise the name itself. "Sumar" stays "Sumar", because bool fields have no twin.
    ''' </summary>
    Private Shared ReadOnly Property getDenumireCampCalculat(ByVal denumireBD As String, ByVal dtProprietati As DataTable) As String
        Get
            Dim denumireCampCalculat As String

            If Not (denumireBD.EndsWith(sufixColoanaValoare)) Then

                denumireCampCalculat = denumireBD & sufixColoanaValoare

            Else

                denumireCampCalculat = denumireBD

            End If

            If dtProprietati.Columns.Contains(denumireCampCalculat) Then


                Return denumireCampCalculat

            Else

                Return denumireBD

            End If

        End Get
    End Property
    ''' <summary>
    ''' Type of a field by name, taken from the first matching definition; a name without a
    ''' definition makes the indexing throw, so only field columns may be passed.
    ''' </summary>
    Private Shared ReadOnly Property getTipColoana(ByVal numeleColoanei As String, ByVal tabelCampuri As DataTable) As enum_TipCampDG
        Get

            Return CType(tabelCampuri.Select("Denumire = '" & numeleColoanei & "'")(0).Item("Tip"), Integer)

        End Get

    End Property
    ''' <summary>
    ''' Column shown for a field in the given mode: the base column in Formule, and in Valori the
    ''' _Calculat twin when it exists, otherwise the base column.
    ''' </summary>
    Private Shared ReadOnly Property getDenumireCamp(ByVal denumireBD As String, _
                                                    ByVal dtProprietati As DataTable, _
                                                    ByVal tipAfisat As enum_tipAfisare) As String
        Get

            Dim denumire, sufix, den As String

            Select Case tipAfisat
                Case enum_tipAfisare.Formule
                    sufix = String.Empty

                Case enum_tipAfisare.Valori
                    sufix = sufixColoanaValoare

                Case Else

                    Throw New NotImplementedException

            End Select

            denumire = getDenumireCampBaza(denumireBD)
            den = denumire & sufix
            If dtProprietati.Columns.Contains(den) Then


                Return den

            Else

                Return denumire

            End If
        End Get
    End Property

    ''' <summary>
    ''' The header text drops the suffix, so a field and its twin show the same header, and only one
    ''' of them is visible at a time. Computed columns get the format "N" plus the price decimals,
    ''' for example "N2". The fresh tag starts with PermanentAscuns False.
    ''' </summary>
    Private Shared Function InitializareColoana(ByVal tipCamp As enum_TipCampDG, _
                                                ByVal numeColoana As String) As DataGridViewColumn
        Dim col As DataGridViewColumn

        Select Case tipCamp

            Case enum_TipCampDG.bool

                col = New DataGridViewCheckBoxColumn
            Case Else

                col = New DataGridViewTextBoxColumn

        End Select

        col.Name = numeColoana
        col.HeaderText = getDenumireCampBaza(col.Name)
        col.DataPropertyName = col.Name


        If numeColoana.EndsWith(sufixColoanaValoare) Then
            col.DefaultCellStyle.Format = "N" & Utilitare.SetariFormatare.NumarZecimalePretTotal

        End If
        col.Tag = New DataGridViewColumnTag

        Return col
    End Function
    ''' <summary>
    ''' Formule shows the base text columns and Valori their _Calculat twins, while checkbox columns
    ''' and Denumire show in both modes. A column the user hid stays hidden in either mode.
    ''' </summary>
    Private Sub setGrupColoaneVizibile()

        For Each col As DataGridViewColumn In dgvProprietati.Columns
            If Not (TypeOf col Is DataGridViewCheckBoxColumn) AndAlso col.Name <> "Denumire" Then

                Select Case tipAfisat

                    Case enum_tipAfisare.Formule

                        col.Visible = Not col.Name.EndsWith(sufixColoanaValoare) AndAlso Not CType(col.Tag, DataGridViewColumnTag).PermanentAscuns

                    Case enum_tipAfisare.Valori

                        col.Visible = col.Name.EndsWith(sufixColoanaValoare) AndAlso Not CType(col.Tag, DataGridViewColumnTag).PermanentAscuns

                    Case Else

                End Select
            Else

                col.Visible = Not CType(col.Tag, DataGridViewColumnTag).PermanentAscuns

            End If
        Next
    End Sub
    ''' <summary>
    ''' For each attached estimate node, Valoare_Calculat starts from the Valoare text loaded from
    ''' the estimate, or DBNull when that text is empty, so a number shows before the formulas run.
    ''' </summary>
    Private Sub CopiazaValoriDevize()
        For Each tb As DSDate.TreeViewSourceRow In _tblTree.Select("codStructura NOT IS NULL")

            Dim codDevizGeneral As Long = tb.codNod

            For Each row As DataRow In dtproprietati.Select("codDevizGeneral = " & codDevizGeneral)
                If String.IsNullOrEmpty(row("Valoare").ToString) Then
                    row("Valoare_Calculat") = DBNull.Value
                Else
                    row("Valoare_Calculat") = row("Valoare")
                End If

            Next

        Next
    End Sub

#End Region

#Region "___________STATUS WHILE LOAD DONE_________________"
    Private _salvat As Boolean = True
    ''' <summary>
    ''' True can always be set, but False is ignored in read-only mode, so such a form never asks to
    ''' save; the save button is enabled exactly while the form is unsaved.
    ''' </summary>
    Public Property Salvat() As Boolean
        Get
            Return _salvat
        End Get
        Set(ByVal value As Boolean)
            If value OrElse Not _doarInCitire Then
                _salvat = value

                tsbtnSalvare.Enabled = Not value
            End If
        End Set
    End Property
#End Region

#Region "______________Meniul contextual general__________________"
    ''' <summary>
    ''' Grid columns of the fields in IndexCamp order, filled by fillColoaneVizibile; they drive the
    ''' summary controls, the column menu and afiseazaSumare.
    ''' </summary>
    Private _lstDgvColVizibile As New List(Of DataGridViewColumn)
    ''' <summary>
    ''' Table columns of the fields, in the same order; the calculations iterate them, and Salvare
    ''' writes only edits made in these columns.
    ''' </summary>
    Private _lstDtColVizible As New List(Of DataColumn)
    ''' <summary>
    ''' Columns touched since the last save, gathered by dtproprietati_ColumnChanged together with
    ''' the rows below; Salvare writes every row-column pair and clears both lists after committing.
    ''' </summary>
    Private _lstDtColEditate As New List(Of DataColumn)
    Private _lstRanduriEditate As New List(Of DataRow)

    ''' <summary>
    ''' Writes the Continut of each edited field of each edited row to CampuriDGStructura in one
    ''' transaction; fortat saves even when nothing is marked changed. If anything fails before the
    ''' commit, the transaction is rolled back and the exception propagates with the edit lists
    ''' kept, so a later save writes them again.
    ''' </summary>
    Public Sub Salvare(ByVal fortat As Boolean)

        If _doarInCitire Then

            MessageBox.Show("Nu puteti salva devizul general deoarece este deschis doar in citire", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ElseIf fortat OrElse Not Salvat Then

            Cursor = Cursors.WaitCursor
            Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim tranz As SqlTransaction = cn.BeginTransaction
            Try

                Dim cmd As SqlCommand = cn.CreateCommand
                cmd.Transaction = tranz

                For Each editedRow As DataRow In _lstRanduriEditate

                    For Each dataColum As DataColumn In _lstDtColEditate

                        ' Only field columns are saved. An edit in a _Calculat column arrives here
                        ' through its base column, which dtproprietati_ColumnChanged records as
                        ' well.
                        If _lstDtColVizible.Contains(dataColum) Then

                            ' Ordinal minus one undoes the Denumire shift: a field at position 2
                            ' sits at ordinal 3 and its type is lstTip(2).
                            Dim index As Integer = dtproprietati.Columns.IndexOf(dataColum.ColumnName) - 1
                            If index >= 0 Then

                                Dim newvalue As String = ""

                                If Not IsNothing(editedRow.Item(dataColum.ColumnName)) Then

                                    newvalue = editedRow.Item(dataColum.ColumnName).ToString

                                End If
                                If lstTip(index) = enum_TipCampDG.bool Then

                                    ' Boolean cells are stored as the text "Da" or "Nu", and
                                    ' DBNull counts as "Nu".
                                    newvalue = IIf(IsDBNull(editedRow.Item(dataColum.ColumnName)) OrElse CBool(editedRow.Item(dataColum.ColumnName)) = False, "Nu", "Da").ToString

                                End If

                                ' The row is matched by field name, node code and structure code,
                                ' so each statement updates one field of one node.
                                cmd.CommandText = "UPDATE CampuriDGStructura SET  " & _
                                                     "Continut='" & Utilitare.utilDB.OptimizareStrForSql(newvalue, True) & "'" & vbCrLf & _
                                                     "WHERE Denumire='" & Utilitare.utilDB.OptimizareStrForSql(dataColum.ColumnName, True) & "'" & _
                                                     " AND codDevizGeneral=" & editedRow("codDevizGeneral").ToString & _
                                                     " AND codStructura=" & _codStructura.ToString

                                Dim N As Integer = cmd.ExecuteNonQuery
                                ' When Valoare is saved and the node has child tree rows without
                                ' codStructura, the node's link rows in this structure are
                                ' deleted; the same DELETE runs once per such child.
                                If dataColum.ColumnName.ToLower = "valoare" Then

                                    'daca valoarea s-a sters se sterg si obiectele asociate 
                                    For Each DrTree As DSDate.TreeViewSourceRow In _tblTree.Select(_tblTree.codParinteColumn.ColumnName & " = " & editedRow("codDevizGeneral").ToString)


                                        If IsDBNull(DrTree.Item("codStructura")) Then
                                            cmd.CommandText = "DELETE FROM Link_DevizGeneralStructura_Structura " & _
                                                                    " WHERE codDevizGeneral = " & editedRow("codDevizGeneral").ToString & _
                                                                    " AND codStructura = " & _codStructura.ToString

                                            cmd.ExecuteNonQuery()
                                        End If
                                    Next

                                End If

                            End If
                        End If
                    Next

                Next

                tranz.Commit()
                _lstDtColEditate.Clear()
                _lstRanduriEditate.Clear()
                Salvat = True

            Finally
                Try
                    ' After a successful commit, Rollback throws and the empty Catch swallows it;
                    ' it only takes effect when an exception left the transaction open.
                    tranz.Rollback()
                Catch
                End Try

                cn.Close()

            End Try

            Cursor = Cursors.Default
        End If

    End Sub
    ''' <summary>
    ''' Face atasarea unui deviz localizat la randul editat
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiAtaseazaDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAtaseazaDevize.Click
        ataseazaDevizeEchipamente(frmSelectieDevEchip.enum_Selectie.Deviz)

    End Sub
    Private Sub AtaseazaEchipamenteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AtaseazaEchipamenteToolStripMenuItem.Click
        ataseazaDevizeEchipamente(frmSelectieDevEchip.enum_Selectie.Echipament)

    End Sub
    ''' <summary>
    ''' Links estimates or equipment chosen in frmSelectieDevEchip to the current node. Pending
    ''' edits are saved first, then one Link_DevizGeneralStructura_Structura row is inserted per
    ''' selected item. The node's own valoare text is cleared and its Sumar set to 'Da', and the
    ''' tree, grid and formulas are reloaded.
    ''' </summary>
    Private Sub ataseazaDevizeEchipamente(ByVal selectie As frmSelectieDevEchip.enum_Selectie)

        Dim codNOd As Long = getCodNodSelectat
        Dim drNode As DSDate.TreeViewSourceRow = _tblTree.FindBycodNod(codNOd)
        ' categorieLucrari rows are themselves attached estimates and cannot take attachments.
        If drNode.Nivel = enum_NivelStructuri.categorieLucrari Then 'nu se poate ataseaza nimic la categoria de lucrari
            Exit Sub
        End If

        Dim codStructuri As String = UtilInv.getCoduriDeviz(_codStructura.ToString)
        Dim frmSel As frmSelectieDevEchip
        Dim NivelNod As enum_NivelStructuri

        Dim cmdText As String = ""

        'daca deviz general contine un deviz atunci se face doar selectie de executari 
        'daca nodul selectat este deviz pot sa selectez si indicatori
        cmdText = "SELECT Nivel FROM Structura WHERE codStructura = " & _codStructura.ToString
        ' This level is that of the general estimate's own structure, not of the selected node. It
        ' picks the dialog's source mode; any other level returns without attaching.
        NivelNod = utilDB.executeScalar(cmdText, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

        frmSel = Nothing
        Select Case NivelNod
            Case enum_NivelStructuri.Deviz, enum_NivelStructuri.indicator, enum_NivelStructuri.DevizGeneral

                ' Estimate, indicator and general estimate levels open the dialog in DevizGeneral
                ' mode, and report levels open it in Raport mode.
                frmSel = New frmSelectieDevEchip(selectie, _codStructura, codNOd, frmSelectieDevEchip.enum_SursaAfisare.DevizGeneral)

            Case enum_NivelStructuri.raport, enum_NivelStructuri.DevizGeneralPrintare

                frmSel = New frmSelectieDevEchip(selectie, _codStructura, codNOd, frmSelectieDevEchip.enum_SursaAfisare.Raport)

            Case Else
                '' daca nodul este capitol, categorie utilaj echipament sau categorie consumabil
                '' se poate pune pe post de rand in deviz un deviz sau echipament
        End Select

        If frmSel Is Nothing Then Exit Sub

        ' Edits are saved before the dialog opens, because the grid is rebuilt from the database
        ' afterwards and unsaved edits would be lost.
        Salvare(True)

        If frmSel.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim tranz As SqlTransaction = cn.BeginTransaction
            Try

                Dim treePtMutare As DSDate.TreeViewSourceRow ' linia care se va muta
                Dim tipValoare As enum_ValoriPreluateDinDeviz

                For Each treePtMutare In frmSel.TreeSelectie

                    tipValoare = Utilitare.enum_ValoriPreluateDinDeviz.indefinit

                    ' The first checked radio button decides which part of the estimate value the
                    ' link takes; with none checked, indefinit is stored.
                    Select Case True
                        Case frmSel.rbtValMaterial.Checked

                            tipValoare = enum_ValoriPreluateDinDeviz.valMateriale

                        Case frmSel.rbtnValManopera.Checked

                            tipValoare = enum_ValoriPreluateDinDeviz.valManopera

                        Case frmSel.rbtnValUtilaj.Checked

                            tipValoare = enum_ValoriPreluateDinDeviz.valUtilaj

                        Case frmSel.rbtnTransport.Checked

                            tipValoare = enum_ValoriPreluateDinDeviz.valTransport

                        Case frmSel.rbtnValCheltuieliIndirecte.Checked

                            tipValoare = enum_ValoriPreluateDinDeviz.valCheltuieliIndirecte

                        Case frmSel.rbtnValMaterialBeneficiar.Checked

                            tipValoare = enum_ValoriPreluateDinDeviz.valMaterialBeneficiar

                    End Select

                    cmdText = "INSERT INTO Link_DevizGeneralStructura_Structura (codStructura, codDevizGeneral, codStructura_Deviz, ValoarePreluataDinDeviz) " & vbCrLf & _
                                        "VALUES (" & _codStructura & ", " & codNOd & ", " & treePtMutare.codNod & ", " & tipValoare & ")"

                    ' Each selected tree row becomes one link from this node to the chosen
                    ' estimate or equipment, all inside the same transaction.
                    utilDB.executeNonQuery(cmdText, cn, tranz)

                Next


                ' sterg valoarea ca nu se mai calculeaza
                cmdText = "UPDATE CampuriDGStructura SET Continut = '' WHERE codStructura = " & _codStructura.ToString _
                            & " AND codDevizGeneral = " & codNOd.ToString & " AND Denumire = 'valoare'"
                ' With the text cleared and Sumar set to 'Da', calculSumare makes the node's value
                ' the sum of its linked children.
                utilDB.executeNonQuery(cmdText, cn, tranz)

                ' pun sumar= "da"
                cmdText = "UPDATE CampuriDGStructura SET Continut = 'Da' WHERE codStructura = " & _codStructura.ToString _
                            & " AND codDevizGeneral = " & codNOd.ToString & " AND Denumire = 'Sumar'"
                utilDB.executeNonQuery(cmdText, cn, tranz)

                tranz.Commit()
            Finally
                Try
                    tranz.Rollback()
                Catch
                End Try
                cn.Close()
            End Try

            ' Reload in dependency order: tree first, then table and grid, then selection and
            ' formulas. The form ends up unsaved, so the user can save the recalculated values.
            fillTree()
            fillGridValoriCampuri()
            ' The grid selection returns to the node that received the attachments.
            utilControale.selectLinieInGrid(dgvProprietati, "codDevizGeneral", codNOd, False)
            calculFormulaCelule()
            Salvat = False


        End If

    End Sub
    ''' <summary>
    ''' Desface devizul localizat la randul editat
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiDezataseazaDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDezataseazaDeviz.Click

        detaseazaDevizListaEchipamente()

    End Sub
    Private Sub DezataseazaListaDeEchipamenteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DezataseazaListaDeEchipamenteToolStripMenuItem.Click

        detaseazaDevizListaEchipamente()

    End Sub
    ''' <summary>
    ''' For each selected row that stands for an attached estimate: deletes its link, removes its
    ''' row from the grid table and the tree, and resets the parent's Sumar to 'Nu' once the parent
    ''' has no links left.
    ''' </summary>
    Private Sub detaseazaDevizListaEchipamente()

        Dim salvat As Boolean = True

        For Each randCurentGrid As DataGridViewRow In utilControale.randuriCuSelectie(dgvProprietati)

            Dim codDevizGeneral As Long = CType(CType(randCurentGrid.DataBoundItem, DataRowView).Row("codDevizGeneral"), Long)
            Dim rSecundar As DSDate.TreeViewSourceRow = _tblTree.FindBycodNod(codDevizGeneral)
            Dim codParinte As Long = rSecundar.codParinte


            If Not IsDBNull(rSecundar("codStructura")) AndAlso rSecundar("codStructura") IsNot Nothing Then
                'verificam daca devizul general are alt deviz atasat

                Salvare(salvat)
                ' The first detached row forces a save; later rows save only if the previous
                ' changes left the form unsaved.
                salvat = False


                Dim codStructura_Deviz As Long = CType(rSecundar("codStructura"), Long)
                ' The WHERE clause matches the estimate within this general estimate, not the
                ' node, so every link to that estimate in this structure is removed.
                Dim cmdText As String = "DELETE FROM Link_DevizGeneralStructura_Structura" & vbCrLf & _
                                            "WHERE     (codStructura = " & _codStructura & ") AND (codStructura_Deviz = " & codStructura_Deviz & ")"
                Dim n As Integer = Utilitare.utilDB.executeNonQuery(cmdText, New SqlClient.SqlConnection(Utilitare.utilDB.dataBaseConnectionString))

                ' The grid row is removed before the tree row, because StergereLinie still looks
                ' up the node's parent in the tree.
                StergereLinie(codDevizGeneral)

                rSecundar.Delete()

                cmdText = "SELECT     COUNT(*) AS Nr" & vbCrLf & _
                            "FROM         Link_DevizGeneralStructura_Structura" & vbCrLf & _
                            "WHERE     (codDevizGeneral = " & codParinte & ") AND (codStructura = " & _codStructura & ")"

                ' The links still present under the parent node decide whether it keeps summing
                ' attached estimates.
                n = CInt(Utilitare.utilDB.executeScalar(cmdText))

                If n = 0 Then '' daca nu mai are deviz si devizul parinte trebuie sa fie setat editabil

                    cmdText = "UPDATE CampuriDGStructura SET Continut = 'Nu' WHERE codStructura = " & _codStructura & " AND codDevizGeneral = " & codParinte & " AND Denumire = 'Sumar'"
                    Utilitare.utilDB.executeNonQuery(cmdText)

                    Dim rPrincipal As DataRow = dtproprietati.Select("codDevizGeneral = " & codParinte)(0)

                    ' This write goes through the table handlers, so it is recorded as an edit and
                    ' triggers a recalculation.
                    rPrincipal.Item("Sumar") = False


                End If

            End If
        Next


    End Sub
#End Region

#Region " coloane camp "

    ''' <summary>
    ''' Records edits and recalculates. An edit in a _Calculat column becomes a formatted number in
    ''' the base column, and the handler then calls itself with the base column, so that edit is
    ''' recorded and recalculated like a typed one.
    ''' </summary>
    Private Sub dtproprietati_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)

        Salvat = False

        If e.Column.ColumnName.EndsWith(sufixColoanaValoare) Then


            ' The handlers are detached so that writing the base column does not raise the events
            ' again; the direct call below stands in for them.
            RemoveHandler dtproprietati.ColumnChanged, AddressOf dtproprietati_ColumnChanged
            RemoveHandler dtproprietati.ColumnChanging, AddressOf dtproprietati_ColumnChanging
            RemoveHandler dgvProprietati.ColumnDisplayIndexChanged, AddressOf dgvProprietati_ColumnDisplayIndexChanged
            ' Typing 1234.5 in Valoare_Calculat writes "1,234.50" into Valoare with two decimals
            ' and comma grouping.
            e.Row(getDenumireCampBaza(e.Column.ColumnName)) = getValoareFormatat(e.Row(e.Column.ColumnName).ToString)
            dtproprietati_ColumnChanged(sender, New System.Data.DataColumnChangeEventArgs(e.Row, _
                                                                                          e.Row.Table.Columns(getDenumireCampBaza(e.Column.ColumnName)), _
                                                                                          e.ProposedValue))
            AddHandler dtproprietati.ColumnChanged, AddressOf dtproprietati_ColumnChanged
            AddHandler dtproprietati.ColumnChanging, AddressOf dtproprietati_ColumnChanging
            AddHandler dgvProprietati.ColumnDisplayIndexChanged, AddressOf dgvProprietati_ColumnDisplayIndexChanged

            Exit Sub

        End If

        _calculSumare = True

        ' A base-column edit recomputes the formulas on the table in hand; reloading it from the
        ' database would drop the unsaved edit. The grid is still committing the cell here, so it
        ' is not asked to end the edit again (under Mono that commits the text ColumnChanging refused).
        If Not e.Column.ColumnName.EndsWith(sufixColoanaValoare) Then

            calculFormulaCelule(False)

        End If
        ' The column and row are remembered for Salvare, and duplicates are skipped.
        If Not _lstDtColEditate.Contains(e.Column) Then _lstDtColEditate.Add(e.Column)
        If Not _lstRanduriEditate.Contains(e.Row) Then _lstRanduriEditate.Add(e.Row)

    End Sub
    ''' <summary>
    ''' Validates a proposed value before it is stored; a rejection puts the current value back into
    ''' ProposedValue. The field type is looked up through the base column, so an edit in a
    ''' _Calculat twin is validated as its field.
    ''' </summary>
    Private Sub dtproprietati_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim numeColBaza As String
        Dim numeColDeBD As String
        Dim val As String
        Dim validare As Boolean


        ' Events raised for columns that are not in this table are ignored.
        If Not dtproprietati.Columns.IndexOf(e.Column) > -1 Then Exit Sub

        numeColDeBD = getDenumireCamp(e.Column.ColumnName, dtproprietati, tipAfisat)
        numeColBaza = getDenumireCampBaza(e.Column.ColumnName)

        Select Case lstTip(dtproprietati.Columns.IndexOf(numeColBaza) - 1)

            Case enum_TipCampDG.editabil

                ' An empty text is always accepted for editable fields.
                If Optim.EvitaNull(e.ProposedValue) = "" Then
                    Exit Sub
                ElseIf numeColBaza.ToLower = "valoare" Then

                    ' For Valoare on a row with no child rows, a node with linked estimates asks
                    ' first, and answering No replaces the proposed text with an empty string.
                    Dim codNod As Long = CLng(e.Row("codDevizGeneral"))
                    'daca randul curent este cap de tabel se verifica daca are deviz
                    If (dtproprietati.Select("codParinte = " & codNod).Length = 0) Then

                        Dim cmdText As String = "SELECT COUNT(*) FROM Link_DevizGeneralStructura_Structura WHERE codDevizGeneral=" & codNod & _
                                                " AND codStructura = " & _codStructura
                        If CInt(Utilitare.utilDB.executeScalar(cmdText, New SqlClient.SqlConnection(Utilitare.utilDB.dataBaseConnectionString))) > 0 Then

                            If MessageBox.Show("Capitolul are atasate devize. Prin asocierea unei formule in aceasta coloana devizele nu vor mai fi atasate!" & vbCrLf & _
                                               "Modificati?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then

                                e.ProposedValue = ""
                                Exit Sub

                            End If

                        End If


                        ' The row's CM flag is passed to verificaFormula. A non-empty result is an
                        ' error message, and the previous value is restored.
                        Dim ecm As Boolean = False
                        If dtproprietati.Columns.Contains("CM") Then

                            ecm = Optim.getBoolValue(e.Row("CM"), False)

                        End If

                        val = UtilDG.verificaFormula(moduriEditare.Investitie, _codStructura, codNod, e.ProposedValue.ToString, ecm)

                        If Not String.IsNullOrEmpty(val) Then

                            e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                            MessageBox.Show(val, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If

                    End If
                Else
                    'validare daca e cazul
                    validare = UtilDG.verificaContinutCampDGInvestitie(_codStructura, e.Column.ColumnName, e.ProposedValue.ToString, enum_TipCampDG.editabil)

                    ' Other editable fields are checked by verificaContinutCampDGInvestitie, and
                    ' an invalid text is replaced by the current value.
                    If Not validare Then
                        e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                        MessageBox.Show("Formula nu este valida!")
                    End If

                End If
            Case enum_TipCampDG.bool

                ''Verificare daca campul boolean editat este folosit intr-o formula
                For Each DrCamp As String In getListaCampuriEditabile(_dtCampuri)


                    ' A bool field cannot be ticked on a row whose editable formula references it
                    ' as [Name]; with Valoare = "[CM]*2", ticking CM on that row is refused.
                    If e.Row(DrCamp).ToString.Contains("[" & numeColBaza & "]") AndAlso CBool(e.ProposedValue) Then

                        e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                        MessageBox.Show("Nu puteti selecta aceasta coloana pentru ca s-ar defini o relatie circulara!")

                    End If

                Next

        End Select


    End Sub
    Private Sub btnUrmator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Sters functionalitate mutare in jos")
    End Sub
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Sters functionalitate mutare in sus")
    End Sub
#End Region

#Region " sumare "

    ''' <summary>
    ''' Calculele se fac in raport de calculul cu baza de date (vezi proceduri calcul in sql), acestea returneaza valori imprecise decimale.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub afiseazaSumare()

        ' The transaction opened here is never committed, so it ends when the connection closes.
        Dim conx As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        conx.Open()
        Dim tranz As SqlTransaction = conx.BeginTransaction
        Dim cmd As New SqlCommand("", conx, tranz)
        Try
            afiseazaSumare(cmd)
        Finally
            conx.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Recomputes the total box of each visible field through UtilDG; it returns at once unless
    ''' _calculSumare has been set since the last run.
    ''' </summary>
    Private Sub afiseazaSumare(ByVal cmd As SqlCommand)

        If Not _calculSumare Then Exit Sub

        _calculSumare = False

        Dim listaValori As List(Of String)
        Dim nivel0list As New List(Of String)
        Dim ValoriCalculateAnterior As Dictionary(Of Long, Decimal)
        Dim pozitiiNivel0 As New Dictionary(Of Long, String)
        Dim valoriRanduri As Dictionary(Of Long, List(Of String))
        Dim NumarCursEuro As Decimal
        Dim listaDenumiriCampuri As List(Of String)
        Dim DrNivel0Tree As DataRow
        Dim DrCamp As DataRow
        Dim valoriRand As List(Of String)
        Dim DrProp As DataRow
        Dim denCol As String
        Dim col As DataGridViewColumn
        Dim nume As String
        Dim tip As Integer

        'calc nivel0list 
        For Each DrNivel0Tree In _tblTree.Select("Nivel<>" & Utilitare.enum_NivelStructuri.categorieLucrari)

            ' nivel0list and pozitiiNivel0 collect the StrPozitie of every tree node that is not
            ' at categorieLucrari level, the latter keyed by codNod.
            nivel0list.Add(DrNivel0Tree("StrPozitie").ToString)
            pozitiiNivel0.Add(CLng(DrNivel0Tree("codNod")), DrNivel0Tree("StrPozitie").ToString)

        Next

        valoriRanduri = New Dictionary(Of Long, List(Of String))

        'calc listaValori
        listaValori = New List(Of String)
        listaDenumiriCampuri = New List(Of String)
        For Each DrCamp In _dtCampuri.Select(String.Empty, "IndexCamp")
            ' Symbols and names are collected in IndexCamp order, so list positions line up with
            ' each other and with the row value lists below.
            listaValori.Add(DrCamp("Simbol").ToString)
            listaDenumiriCampuri.Add(DrCamp("Denumire").ToString)
        Next


        'formare valori pentru randurile editabile

        For Each DrProp In dtproprietati.Select("ReadOnly=False")

            ' valoriRanduri maps each editable row's node code to its field texts, in the same
            ' field order.
            valoriRand = New List(Of String)

            For Each denCol In listaDenumiriCampuri

                valoriRand.Add(DrProp(denCol).ToString)

            Next

            valoriRanduri.Add(CLng(DrProp("codDevizGeneral")), valoriRand)

        Next




        cmd.CommandText = "SELECT CursEuro FROM Structura WHERE codStructura = " & CodStructura.ToString
        ' The euro rate of this structure is read with 1 as the fallback argument.
        NumarCursEuro = Utilitare.Optim.getDecimalValue(cmd.ExecuteScalar, 1)
        ValoriCalculateAnterior = New Dictionary(Of Long, Decimal)

        ' Only visible columns of real fields are totalled. _sumare must hold a box for each of
        ' them, which is the case when creeazaControaleSumare ran with the same visibility.
        For Each col In _lstDgvColVizibile


            If col.Visible AndAlso _dtCampuri.Select("denumire = '" & col.DataPropertyName & "'").Length > 0 Then

                nume = col.DataPropertyName
                tip = CInt(_dtCampuri.Select("denumire = '" & col.DataPropertyName & "'")(0)("Tip"))

                If tip = enum_TipCampDG.bool Then

                    ' bool fields go to calculCampBooleanDG and all others to calculCampValoric;
                    ' the same ValoriCalculateAnterior dictionary is passed to every call of this
                    ' run.
                    _sumare(nume).Valoare = UtilDG.calculCampBooleanDG(_codStructura, _
                                          nume, _
                                          cmd, _
                                          nivel0list, _
                                          dtproprietati, _
                                          _dtCampuri, _
                                          pozitiiNivel0, _
                                          NumarCursEuro, _
                                          ValoriCalculateAnterior)

                Else

                    _sumare(nume).Valoare = UtilDG.calculCampValoric(_codStructura, _
                                         nume, _
                                         cmd, _
                                         nivel0list, _
                                         valoriRanduri, _
                                         listaValori, _
                                         pozitiiNivel0, _
                                         NumarCursEuro, _
                                         _dtCampuri, _
                                         ValoriCalculateAnterior)


                End If

            End If

        Next

    End Sub
    ''' <summary>
    ''' Builds a label and a read-only number box for each visible field, side by side. The first
    ''' starts at left 80, and each next one sits the label width plus 30 further right; with the
    ''' default label width of 100, the lefts are 80, 210 and 340.
    ''' </summary>
    Private Sub creeazaControaleSumare()

        _sumare = New Dictionary(Of String, NumericTextBox)
        _ctrlSumare.Clear()
        Dim nrco As Integer = 1
        Dim leftctrl As Integer = 80
        For Each col As DataGridViewColumn In _lstDgvColVizibile
            If col.Visible Then

                Dim nume As String = col.DataPropertyName

                Dim lbsumare As New Label()
                lbsumare.Text = nume
                lbsumare.AutoSize = False
                lbsumare.BorderStyle = BorderStyle.FixedSingle
                lbsumare.Height = 20
                lbsumare.TextAlign = ContentAlignment.MiddleCenter
                lbsumare.Left = leftctrl
                leftctrl = leftctrl + (lbsumare.Width + 30)
                lbsumare.Top = _valtopSumar + 25
                lbsumare.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly

                _ctrlSumare.Add(lbsumare)

                Dim tbsumare As New NumericTextBox()

                tbsumare.TextAlign = HorizontalAlignment.Right
                ' The "0.00" format is replaced by seteazaNrzecimale during the load.
                tbsumare.NumberFormat = "0.00"
                tbsumare.Left = lbsumare.Left
                tbsumare.Top = lbsumare.Top + lbsumare.Height
                tbsumare.Width = lbsumare.Width
                tbsumare.ReadOnly = True
                tbsumare.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
                _ctrlSumare.Add(tbsumare)

                ' Keyed by the field's column name, which afiseazaSumare uses to find the box.
                _sumare.Add(nume, tbsumare)

                nrco = nrco + 1
            End If
        Next

    End Sub
    Public Sub vizibilitateSumare(ByVal vizibil As Boolean)

        ' There is nothing to toggle before the summary controls exist.
        If _sumare Is Nothing Then Exit Sub

        For Each ctrl As Control In _ctrlSumare


            ctrl.Visible = vizibil

        Next

    End Sub

    ''' <summary>
    ''' Keeps a one-row totals table under the grid. The first call copies the schema of
    ''' dtproprietati, adds a label column and a "Total" column per Decimal grid column, and binds
    ''' the table. Later calls reuse the bound table and its single row.
    ''' </summary>
    Private Sub calculeazaSumareNou()

        Dim dr As DataRow

        Dim DtSumare As DataTable
        Dim Json As Boolean

        ' Json is True only on the first call, while dgvSumareDG has no data source yet.
        Json = IsNothing(dgvSumareDG.DataSource)

        If Json Then

            DtSumare = New DataTable("Sumare")

            ' The totals table mirrors every column, so the DataPropertyName of each summary
            ' column resolves.
            For Each col As DataColumn In dtproprietati.Columns
                DtSumare.Columns.Add(col.ColumnName, col.DataType)
            Next

        Else

            DtSumare = CType(dgvSumareDG.DataSource, DataTable)

        End If

        Dim lstCol As New List(Of String)

        For Each col As DataGridViewColumn In dgvProprietati.Columns

            Dim dt As String = dtproprietati.Columns(col.DataPropertyName).DataType.ToString

            ' Among text columns only Denumire gets a summary column; every Decimal (computed)
            ' column gets one.
            If dt = "System.String" Then

                If Json AndAlso col.DataPropertyName.ToLower = "denumire" Then

                    ' The summary column uses a cell of the first grid row as its template, so the
                    ' first call needs at least one row in the grid.
                    Dim c As New DataGridViewColumn(dgvProprietati.Rows(0).Cells(col.Name))
                    c.DefaultCellStyle = col.DefaultCellStyle
                    c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    c.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    c.DataPropertyName = col.DataPropertyName
                    c.HeaderText = " "
                    dgvSumareDG.Columns.Add(c)

                End If

            ElseIf dt = "System.Decimal" Then

                If Json Then

                    Dim c As New DataGridViewColumn(dgvProprietati.Rows(0).Cells(col.Name))
                    c.DefaultCellStyle = col.DefaultCellStyle
                    c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    c.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    c.DataPropertyName = col.DataPropertyName
                    c.HeaderText = "Total " & col.HeaderText

                    dgvSumareDG.Columns.Add(c)

                End If
                ' lstCol gathers the Decimal columns to total on every call, not only on the
                ' first.
                lstCol.Add(col.DataPropertyName)

            End If

        Next

        If Json Then

            dr = DtSumare.NewRow
            DtSumare.Rows.Add(dr)

        Else

            dr = DtSumare.Rows(0)

        End If

        dr.Item("Denumire") = "Totaluri:                         "

        For Each col As String In lstCol

            ' Each total sums the column over rows whose codParinte is 0, the code of the top
            ' node, that is, over the top-level rows; Compute gives DBNull when nothing is summed.
            dr.Item(col) = dtproprietati.Compute("SUM([" & col & "])", "codParinte = 0")

        Next


        If Json Then

            dgvSumareDG.AutoGenerateColumns = False
            dgvSumareDG.DataSource = DtSumare

        End If

    End Sub
    ''' <summary>
    ''' Offers to save pending edits; answering No closes without saving.
    ''' </summary>
    Private Sub frmEditareDevizGeneral_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Not Salvat Then

            If MessageBox.Show("Salvati devizul general '" & _Denumire & "'?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Salvare(False)

            End If
        End If

    End Sub
    ''' <summary>
    ''' When the form is editable, deletes the structure's Link_Structura_Utilizatori and
    ''' Link_Structura_GrupuriSecuritate rows and clears its codUtilizator. The form then leaves the
    ''' instance list, and its helper columns leave the shared list.
    ''' </summary>
    Private Sub frmEditareDevizGeneral_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim cmdText As String

        If Not (_doarInCitire) Then

            cmdText = "DELETE FROM Link_Structura_Utilizatori" & vbCrLf & _
                       "WHERE     ((codStructura = " & _codStructura & "));" & vbCrLf & vbCrLf & _
                       "DELETE FROM Link_Structura_GrupuriSecuritate" & vbCrLf & _
                       "WHERE     ((codStructura = " & _codStructura & "));" & vbCrLf & vbCrLf & _
                        "UPDATE Structura SET codUtilizator = NULL" & vbCrLf & _
                        "WHERE     ((codStructura = " & _codStructura & "))"

            utilDB.executeNonQuery(cmdText)

        End If
        If _listaInstante.IndexOf(Me) > -1 Then

            _listaInstante.Remove(Me)

        End If

        If dtproprietati IsNot Nothing Then _lstColoaneAscunse.RemoveAll(Function(c) c.Table Is dtproprietati)
        ' The form disposes itself and forces garbage collections after closing.
        Me.Dispose()
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()


    End Sub

#End Region


    ''' <summary>
    ''' Loading is deferred to the first Timer1 tick, which the message loop delivers only after
    ''' Load returns.
    ''' </summary>
    Private Sub frmEditareDevizGeneral_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Display mode stored as the tscmbAfisare index; setting it raises SelectedIndexChanged, which
    ''' re-applies column visibility and widths.
    ''' </summary>
    Private Property tipAfisat() As enum_tipAfisare
        Get
            Return CType(tscmbAfisare.SelectedIndex, enum_tipAfisare)
        End Get
        Set(ByVal value As enum_tipAfisare)
            tscmbAfisare.SelectedIndex = value
        End Set
    End Property

#Region "______________filtrare coloane___________________"
    Private Sub tscmbNrzecimale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        seteazaNrzecimale()

    End Sub

#End Region

#Region "___________TRY CATCH_______"

    ''' <summary>
    ''' In Valori mode, a cell painted in CuloareCalculat holds a computed number that differs from
    ''' the typed value, so editing it asks for confirmation first.
    ''' </summary>
    Private Sub dgvProprietati_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvProprietati.CellBeginEdit

        If tipAfisat = enum_tipAfisare.Valori AndAlso dgvProprietati.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ForeColor = Culori.CuloareCalculat Then

            If MessageBox.Show("Sunteti sigur ca doriti sa editati o celula care are valoare calculata", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then

                e.Cancel = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Formateaza datele numerice in format numeric in dataTable
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgvProprietati_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvProprietati.CellEndEdit

        ' Text columns get numbers reformatted while formulas pass unchanged; _Calculat columns
        ' are left to the DataTable handlers.
        If CType(dgvProprietati.Columns(e.ColumnIndex), DataGridViewColumn).Name.EndsWith(sufixColoanaValoare) Then

            Exit Sub

        Else
            Try

                ' An ArgumentException from the assignment is ignored, leaving the value the grid
                ' has already committed.
                CType(dgvProprietati.Rows(e.RowIndex).DataBoundItem, DataRowView).Row(CType(dgvProprietati.Columns(e.ColumnIndex), DataGridViewColumn).DataPropertyName) = getValoareFormatat(dgvProprietati.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString)

            Catch ex As ArgumentException

            End Try

        End If

    End Sub
#End Region

    ''' <summary>
    ''' Sets each cell's read-only state and colours while it is painted, so these rules take effect
    ''' for a row once it has been drawn. Only columns that are not read-only as a whole are
    ''' adjusted.
    ''' </summary>
    Private Sub dgvProprietati_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles dgvProprietati.CellPainting

        If e.RowIndex = -1 OrElse e.ColumnIndex = -1 Then

            Exit Sub

        End If

        With dgvProprietati.Rows(e.RowIndex)

            If Not dgvProprietati.Columns(e.ColumnIndex).ReadOnly Then

                ' ReadOnly rows (group and inherited rows) are locked except for their Sumar cell.
                ' That cell stays editable unless the node is a categorieLucrari or CapitolVirtual
                ' row.
                If CBool(CType(.DataBoundItem, DataRowView).Row("ReadOnly")) Then

                    Dim codCurent As Long = getCodNodSelectat(CType(dgvProprietati.Rows(e.RowIndex), DataGridViewRow))

                    e.CellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                    If dgvProprietati.Columns(e.ColumnIndex).DataPropertyName.ToLower <> "sumar" Then

                        .Cells(e.ColumnIndex).ReadOnly = True

                    Else

                        If codCurent <> -1 AndAlso _tblTree.Select("codNod=" & codCurent).Length > 0 Then

                            Dim nivel As enum_NivelStructuri = CType(_tblTree.FindBycodNod(codCurent).Nivel, enum_NivelStructuri)

                            If nivel = enum_NivelStructuri.categorieLucrari OrElse nivel = enum_NivelStructuri.CapitolVirtual Then

                                .Cells(e.ColumnIndex).ReadOnly = True

                            Else

                                e.CellStyle.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

                            End If
                        Else

                            e.CellStyle.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

                        End If

                    End If

                Else

                    ' Editable rows cannot change Sumar, but they can edit Valoare and its
                    ' computed twin.
                    Select Case dgvProprietati.Columns(e.ColumnIndex).DataPropertyName.ToLower

                        Case "sumar"

                            e.CellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            .Cells(e.ColumnIndex).ReadOnly = True

                        Case "valoare", "valoare" & sufixColoanaValoare.ToLower

                            e.CellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            .Cells(e.ColumnIndex).ReadOnly = False

                    End Select

                End If

            End If

            ' Numeric values are right-aligned, except in checkbox cells.
            If IsNumeric(.Cells(e.ColumnIndex).Value) AndAlso Not TypeOf .Cells(e.ColumnIndex) Is DataGridViewCheckBoxCell Then

                .Cells(e.ColumnIndex).Style.Alignment = DataGridViewContentAlignment.MiddleRight

            End If


            If dgvProprietati.Columns(e.ColumnIndex).Name = "Valoare_Calculat" Then

                ' Valoare_Calculat gets CuloareCalculat when the typed Valoare is a different
                ' number, or when Valoare cannot be converted to Decimal, as with "[A]+[B]" beside
                ' 30. Otherwise it gets CuloareNormal without an attached estimate and
                ' CuloareDeviz with one. A non-numeric computed value or an empty Valoare counts
                ' as equal.
                Dim row As DataRow = CType(.DataBoundItem, DataRowView).Row

                Dim comp As Boolean = True

                Try
                    If IsNumeric(row("Valoare_Calculat")) AndAlso Not String.IsNullOrEmpty(row("Valoare").ToString) Then


                        comp = CType(row("Valoare"), Decimal) = CType(row("Valoare_Calculat"), Decimal)

                    Else

                        comp = True

                    End If

                Catch ex As InvalidCastException

                    comp = False

                End Try

                If Not comp Then

                    .Cells("Valoare_Calculat").Style.ForeColor = Culori.CuloareCalculat

                ElseIf _tblTree.Select("codNod=" & row("codDevizGeneral").ToString).Length > 0 AndAlso _
                        String.IsNullOrEmpty(Utilitare.Optim.EvitaNull(_tblTree.FindBycodNod(CType(row("codDevizGeneral"), Long)).Item("codStructura"))) Then

                    .Cells("Valoare_Calculat").Style.ForeColor = Culori.CuloareNormal

                Else

                    .Cells("Valoare_Calculat").Style.ForeColor = Culori.CuloareDeviz


                End If

            End If

        End With

    End Sub
    Private Sub dgvProprietati_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvProprietati.SelectionChanged

        If dgvProprietati.SelectedCells.Count = 0 OrElse IsNothing(dgvProprietati.CurrentRow) Then Exit Sub

    End Sub
    Private Sub dgvProprietati_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles dgvProprietati.ColumnDisplayIndexChanged

    End Sub
    ''' <summary>
    ''' A right click on the header row, but not on empty space, shows the column menu cmsCapTabel;
    ''' a right click anywhere else shows the field menu cmsCampuri.
    ''' </summary>
    Private Sub dgvProprietati_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvProprietati.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim ht As DataGridView.HitTestInfo = Me.dgvProprietati.HitTest(e.X, e.Y)

            If ht.RowIndex = -1 AndAlso ht IsNot DataGridView.HitTestInfo.Nowhere Then

                dgvProprietati.ContextMenuStrip = cmsCapTabel

            Else

                dgvProprietati.ContextMenuStrip = cmsCampuri

            End If
        End If


        ' The shared handling in utilControale runs on every mouse press, whatever the button.
        utilControale.DataGridViewClicDreapta(sender, e)

    End Sub
    ''' <summary>
    ''' Decimal columns accept only decimal text: Retry keeps the cell in edit mode, and Cancel
    ''' drops the typed text.
    ''' </summary>
    Private Sub dgvProprietati_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvProprietati.CellValidating


        If dtproprietati.Columns(dgvProprietati.Columns(e.ColumnIndex).DataPropertyName).DataType Is Type.GetType("System.Decimal") Then

            Select Case Utilitare.Validare.isDecimal(e.FormattedValue.ToString)

                Case Utilitare.Validare.RaspunsNumeric.valoareInvalida

                    Select Case MessageBox.Show("In modul 'valori' trebuie introduse doar valori numerice", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)

                        Case Windows.Forms.DialogResult.Retry

                            e.Cancel = True
                        Case Windows.Forms.DialogResult.Cancel

                            dgvProprietati.CancelEdit()

                    End Select

            End Select

        End If

    End Sub
#Region "-----------------Coloaneval_________________"
    ''' <summary>
    ''' Returns a table's field columns, leaving out the _Calculat twins and the helper columns in
    ''' the shared list. For fields Valoare and Sumar it yields just those two: Valoare_Calculat
    ''' goes by its suffix, and Denumire, the codes, ReadOnly and Valoare_CM go by the list.
    ''' </summary>
    Public Shared Function getLstColVizibile(ByVal dtProprietati As DataTable) As List(Of DataColumn)

        Dim lst As New List(Of DataColumn)

        For Each dataColumn As DataColumn In dtProprietati.Columns

            If Not dataColumn.ColumnName.EndsWith(sufixColoanaValoare) AndAlso Not _lstColoaneAscunse.Contains(dataColumn) Then

                lst.Add(dataColumn)

            End If

        Next

        Return lst

    End Function
    ''' <summary>
    ''' Filtare coloane
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillColoaneVizibile()

        Dim drCamp As DataRow

        ' Rebuilt on every load from the field definitions in IndexCamp order, with the grid list
        ' and the table list kept in the same order.
        _lstDgvColVizibile.Clear()
        _lstDtColVizible.Clear()

        For Each drCamp In _dtCampuri.Select(String.Empty, "IndexCamp")

            _lstDgvColVizibile.Add(dgvProprietati.Columns(drCamp("Denumire").ToString))
            _lstDtColVizible.Add(dtproprietati.Columns(drCamp("Denumire").ToString))

        Next


        For Each dtCol As DataColumn In _lstDtColVizible

            ' The registry flag stored per structure and field name decides visibility, read with
            ' True as the fallback argument; hiding a field hides its _Calculat twin too.
            CType(dgvProprietati.Columns(dtCol.ColumnName).Tag, DataGridViewColumnTag).PermanentAscuns = Not Optim.getBoolValue(regKey_DevizD_Value("\DGInvestitie\" & _codStructura & "\Coloane", dtCol.ColumnName), True)

            If dgvProprietati.Columns.Contains(dtCol.ColumnName & sufixColoanaValoare) Then

                CType(dgvProprietati.Columns(dtCol.ColumnName & sufixColoanaValoare).Tag, DataGridViewColumnTag).PermanentAscuns = Not Optim.getBoolValue(regKey_DevizD_Value("\DGInvestitie\" & _codStructura & "\Coloane", dtCol.ColumnName), True)

            End If

        Next

    End Sub
    Private Sub seteazaNrzecimale()
        ' The format is "N" plus the price decimals, for example "N2"; the summary boxes must
        ' already exist.
        For Each textBox As NumericTextBox In _sumare.Values


            textBox.NumberFormat = "N" & Utilitare.SetariFormatare.NumarZecimalePretTotal
        Next
    End Sub

    ''' <summary>
    ''' Stores each column menu item's Checked state under the structure's Coloane registry key, by
    ''' item text. That text is the field name fillColoaneVizibile reads back. The price decimals
    ''' are stored as well.
    ''' </summary>
    Private Sub salveazaColoaneVizibile()

        For Each itemMenu As Object In cmsCapTabel.Items

            If TypeOf itemMenu Is ToolStripMenuItem AndAlso DirectCast(itemMenu, ToolStripMenuItem).Tag IsNot Nothing AndAlso TypeOf DirectCast(itemMenu, ToolStripMenuItem).Tag Is DataGridViewColumn Then

                regKey_DevizD_Value("\DGInvestitie\" & _codStructura & "\Coloane", DirectCast(itemMenu, ToolStripMenuItem).Text) = DirectCast(itemMenu, ToolStripMenuItem).Checked

            End If
        Next
        regKey_DevizD_Value("\DGInvestitie\" & _codStructura, "NrZecimale") = Utilitare.SetariFormatare.NumarZecimalePretTotal

    End Sub
    ''' <summary>
    ''' CheckOnClick has already flipped Checked, so an unchecked item hides the field and its twin.
    ''' The summary controls are then rebuilt and refilled, but afiseazaSumare refills them only
    ''' while _calculSumare is set.
    ''' </summary>
    Private Sub MeniuColoana_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim tag As Object = CType(sender, ToolStripMenuItem).Tag
        If tag Is Nothing Then Exit Sub

        Dim col As DataGridViewColumn = DirectCast(tag, DataGridViewColumn)

        Dim darNumeColDeBd As String = col.Name
        CType(dgvProprietati.Columns(darNumeColDeBd).Tag, DataGridViewColumnTag).PermanentAscuns = Not CType(sender, ToolStripMenuItem).Checked
        If dgvProprietati.Columns.Contains(darNumeColDeBd & sufixColoanaValoare) Then

            CType(dgvProprietati.Columns(darNumeColDeBd & sufixColoanaValoare).Tag, DataGridViewColumnTag).PermanentAscuns = Not CType(sender, ToolStripMenuItem).Checked

        End If

        setGrupColoaneVizibile()
        creeazaControaleSumare()
        ' A separate connection without a transaction serves this refresh of the totals.
        Dim NewCmd As New SqlClient.SqlCommand("", New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

        NewCmd.Connection.Open()
        Try
            afiseazaSumare(NewCmd)
        Finally
            NewCmd.Connection.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the field items between tsseparator1 and tsseparator2 of the column menu.
    ''' </summary>
    Private Sub populeazaMeniu()

        Dim menuItem As ToolStripMenuItem
        Dim ii As Integer = cmsCapTabel.Items.IndexOf(tsseparator2) - 1


        ' Removing from the end keeps the indexes valid: with the separators at 1 and 5, items 4,
        ' 3 and 2 are removed.
        For i As Integer = ii To cmsCapTabel.Items.IndexOf(tsseparator1) + 1 Step -1

            cmsCapTabel.Items.RemoveAt(i)

        Next

        For Each col As DataGridViewColumn In _lstDgvColVizibile


            menuItem = New ToolStripMenuItem(col.DataPropertyName)

            menuItem.Tag = col
            menuItem.CheckOnClick = True
            ' An item starts checked when the column shown for its field in the current mode is
            ' visible.
            menuItem.Checked = dgvProprietati.Columns(getDenumireCamp(col.Name, dtproprietati, tipAfisat)).Visible

            AddHandler menuItem.Click, AddressOf MeniuColoana_Click

            ' Inserting each item just before tsseparator2 keeps the items in field order.
            cmsCapTabel.Items.Insert(cmsCapTabel.Items.IndexOf(tsseparator2), menuItem)
        Next

    End Sub
    Private Sub SalveazaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalveazaToolStripMenuItem.Click

        salveazaColoaneVizibile()

        cmsCapTabel.Close()
    End Sub
    ''' <summary>
    ''' Closing on an item click is cancelled so several columns can be toggled in one go;
    ''' SalveazaToolStripMenuItem_Click closes the menu itself.
    ''' </summary>
    Private Sub cmsCapTabel_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsCapTabel.Closing

        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then

            e.Cancel = True

        End If

    End Sub
#End Region
    ''' <summary>
    ''' Reads the attached estimates' values and the euro rate from the database again, then
    ''' recalculates everything.
    ''' </summary>
    Public Sub Reimprospatare()

        reincarcareValoriDevize()

        reincarcareCursEuro()

        calculFormulaCelule()

    End Sub
    Private Sub reincarcareValoriDevize()

        ' Each write goes through the table handlers, so every refreshed row is validated,
        ' recorded as an edit and recalculated.
        For Each treeRow As DSDate.TreeViewSourceRow In _tblTree.Select("codStructura IS NOT NULL")

            Dim codStructuraDeviz As Long = CType(treeRow("codStructura"), Long)

            ' The grid table must hold a row for every attached node; indexing an empty result
            ' throws.
            Dim row As DataRow = dtproprietati.Select("codDevizGeneral = " & treeRow("codNod").ToString)(0)
            row.Item("Valoare") = getValoareDeviz(codStructuraDeviz)

        Next
    End Sub
    ''' <summary>
    ''' Copies the euro rate and its date from the parent structure of this general estimate into
    ''' ParametriDevizGeneralStructura, as parameters 'curs' and 'datacurs'. Each parameter is
    ''' rewritten only when its value differs from the MaxValue passed as fallback.
    ''' </summary>
    Private Sub reincarcareCursEuro()

        Dim cmdText As String
        Dim runConnection As SqlClient.SqlConnection
        Dim dataReader As SqlClient.SqlDataReader
        Dim cmd As SqlClient.SqlCommand
        Dim ValoareEuro As Decimal
        Dim DataEuro As DateTime

        cmdText = "SELECT     StructuraInv.CursEuro, StructuraInv.DataCurs" & vbCrLf & _
                    "FROM         Structura AS StructuraInv INNER JOIN" & vbCrLf & _
                    "                      Structura AS StructuraDG ON StructuraInv.codStructura = StructuraDG.codParinte" & vbCrLf & _
                    "WHERE     (StructuraDG.codStructura = " & CodStructura & ")"

        runConnection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        runConnection.Open()
        cmd = New SqlClient.SqlCommand(cmdText, runConnection)
        cmd.CommandTimeout = runConnection.ConnectionTimeout

        dataReader = cmd.ExecuteReader

        While dataReader.Read

            ValoareEuro = Optim.getDecimalValue(dataReader("CursEuro"), Decimal.MaxValue)
            DataEuro = Optim.getDateValue(dataReader("DataCurs"), Date.MaxValue)

        End While

        dataReader.Close()
        runConnection.Close()

        cmdText = String.Empty
        If ValoareEuro <> Decimal.MaxValue Then

            cmdText = "  UPDATE ParametriDevizGeneralStructura SET Valoare=" & Utilitare.utilDB.VirgulaInPunctDec(Optim.getDecimalValue(ValoareEuro)) & " WHERE codStructura=" & CodStructura & " AND Simbol='curs'"

        End If

        If DataEuro <> Date.MaxValue Then

            If Not String.IsNullOrEmpty(cmdText) Then cmdText = cmdText & ";" & vbCrLf
            ' The date is stored as an OLE Automation day number with the time of day cut off, so
            ' 45000.75 becomes 45000.
            cmdText = cmdText & "  UPDATE ParametriDevizGeneralStructura SET Valoare=" & Fix(DataEuro.ToOADate).ToString & " WHERE codStructura=" & CodStructura & " AND Simbol='datacurs'"

        End If


        ' Both updates are sent as one batch, separated by ';'.
        If Not String.IsNullOrEmpty(cmdText) Then utilDB.executeNonQuery(cmdText)

    End Sub
    ''' <summary>
    ''' Calculele se fac in raport de calculul cu baza de date (vezi proceduri calcul in sql), acestea returneaza valori imprecise decimale.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub calculFormulaCelule(Optional ByVal terminaEditarea As Boolean = True)

        ' The handlers are off during the calculation, so the values it writes are neither
        ' validated nor recorded as edits.
        If Not IsNothing(dtproprietati) Then

            RemoveHandler dtproprietati.ColumnChanged, AddressOf dtproprietati_ColumnChanged
            RemoveHandler dtproprietati.ColumnChanging, AddressOf dtproprietati_ColumnChanging

        End If
        ' terminaEditarea commits a pending cell edit first; ColumnChanged passes False because
        ' the grid is already committing.
        If terminaEditarea Then dgvProprietati.EndEdit()
        calculFormulaCelule(_codStructura, _
                            dtproprietati, _
                            _dtCampuri, _
                            _tblTree.FindBycodNod(codNodTop), _
                            _lstDtColVizible)

        ' The repaint lets CellPainting re-apply colours and read-only states to the new numbers.
        dgvProprietati.Refresh()


        If Not IsNothing(dtproprietati) Then

            AddHandler dtproprietati.ColumnChanged, AddressOf dtproprietati_ColumnChanged
            AddHandler dtproprietati.ColumnChanging, AddressOf dtproprietati_ColumnChanging

        End If

        ' The totals row under the grid is refreshed after every calculation.
        calculeazaSumareNou()

    End Sub

    ''' <summary>
    ''' Recalculates every computed column from the top node. Sum and formula passes alternate, so
    ''' formula results feed group sums and sums feed formulas that reference them. The [CM] totals
    ''' sit between the first two formula passes, and the din care CM copies come before the last
    ''' sum. Parameters are reloaded on every call.
    ''' </summary>
    Public Shared Sub calculFormulaCelule(ByVal codStructura As Long, _
                                          ByRef dtProprietati As DataTable, _
                                          ByVal dtCampuri As DataTable, _
                                          ByVal randTopNode As DSDate.TreeViewSourceRow, _
                                          ByVal listaColoaneVizibile As List(Of DataColumn))

        Dim conex As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        conex.Open()
        Dim tranz As SqlTransaction = conex.BeginTransaction
        Dim cmd As New SqlCommand("", conex, tranz)
        Dim DaParam As New SqlClient.SqlDataAdapter("SELECT * FROM ParametriDevizGeneralStructura  WHERE codStructura=" & codStructura.ToString, utilDB.dataBaseConnectionString)
        Dim dtParam As New dsEditareDG.ParametriSablonDevizGeneralDataTable
        DaParam.Fill(dtParam)
        Dim dtTree = CType(randTopNode.Table, DSDate.TreeViewSourceDataTable)

        Try

            calculSumare(dtProprietati, dtCampuri, randTopNode)

            parcurgereRanduriCopii(codStructura, dtProprietati, dtCampuri, randTopNode, listaColoaneVizibile, dtParam, cmd)

            calculFormuleSpeciale("CM", dtProprietati, dtCampuri)

            calculSumare(dtProprietati, dtCampuri, randTopNode)

            parcurgereRanduriCopii(codStructura, dtProprietati, dtCampuri, randTopNode, listaColoaneVizibile, dtParam, cmd)

            calculSumare(dtProprietati, dtCampuri, randTopNode)
            calculFormulaDinCareCM(dtProprietati, dtTree)
            calculSumare(dtProprietati, dtCampuri, randTopNode)

            ' The commands run inside one transaction, committed at the end; if a step throws,
            ' Finally rolls it back and the exception propagates.
            tranz.Commit()

        Finally
            Try
                tranz.Rollback()

            Catch
            End Try


            conex.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Evaluates the formulas of leaf rows. For each leaf it builds parallel lists of symbols and
    ''' value texts, fields first and parameters after. It then asks UtilDG.calculCampDG for each
    ''' function or editable field and writes the result into the matching _Calculat column.
    ''' </summary>
    Private Shared Sub parcurgereRanduriCopii(ByVal codStructura As Long, _
                                              ByRef dtProprietati As DataTable, _
                                              ByVal dtCampuri As DataTable, _
                                              ByVal randTopNode As DSDate.TreeViewSourceRow, _
                                              ByVal listaColoaneVizibile As List(Of DataColumn), _
                                              ByVal dtParam As dsEditareDG.ParametriSablonDevizGeneralDataTable, _
                                              ByVal cmd As SqlCommand)

        Dim codNode0 As Long
        Dim listaItems As String = "-1"
        Dim listaValori As List(Of String)
        Dim listaDen As List(Of String)
        Dim ValoriCalculateAnterior As Dictionary(Of Long, Decimal)
        Dim dtTree = CType(randTopNode.Table, DSDate.TreeViewSourceDataTable)

        ' Leaves are tree rows without children, taken among rows with codParinte >= 0, so a root
        ' whose parent code is negative is left out. The list starts with -1 so the IN filter is
        ' never empty: leaves 12 and 15 give "-1, 12, 15".
        For Each DrTree As DSDate.TreeViewSourceRow In dtTree.Select(dtTree.codParinteColumn.ColumnName & " >= 0")

            If dtTree.Select(dtTree.codParinteColumn.ColumnName & " = " & DrTree.codNod).Length = 0 Then

                listaItems = listaItems & ", " & DrTree.codNod

            End If

        Next

        ' The euro rate comes from the parent structure of the general estimate; its code is read
        ' with 0 as the fallback argument, and the rate with 1.
        codNode0 = Optim.getLongValue(utilDB.executeScalar("Select codParinte FROM Structura WHERE codStructura = " & codStructura, cmd), 0)
        Dim NumarCursEuro As Decimal = getCursEuro(codNode0, cmd)

        Optim.stergeVirgulaInitiala(listaItems)

        ' One dictionary serves all leaf rows of this pass and is passed to every calculCampDG
        ' call.
        ValoriCalculateAnterior = New Dictionary(Of Long, Decimal)

        For Each drProprietati As DataRow In dtProprietati.Select("codDevizGeneral IN (" & listaItems & ")", "")

            listaValori = New List(Of String)
            listaDen = New List(Of String)


            For Each col As DataColumn In listaColoaneVizibile


                ' The value is read from the field's column (its Denumire); formulas name it by its Simbol.
                Dim nume As String = dtCampuri.Select("Denumire='" & col.ColumnName & "'")(0)("Simbol").ToString
                Dim val As String = drProprietati(getDenumireCampBaza(col.ColumnName)).ToString


                Dim tipColoana As enum_TipCampDG = getTipColoana(col.ColumnName, dtCampuri)


                'se verifica daca coloana are continut boolean pentru ca acestea sa fie tratate ca string-uri literale
                If tipColoana = enum_TipCampDG.bool AndAlso Not IsDBNull(drProprietati.Item(col.ColumnName)) Then

                    If CBool(drProprietati.Item(col.ColumnName)) Then

                        val = "da"

                    ElseIf drProprietati("Valoare").ToString.Contains("[CM]") Then

                        'daca este formula de sumare cu din care CM
                        val = drProprietati.Item("Valoare_CM").ToString

                    Else
                        val = "nu"

                    End If

                End If

                ''formare lista de valori pentru calculul fiecarui rand
                listaDen.Add(nume)
                listaValori.Add(val)

            Next

            ' Parameters follow the fields in the lists, so a formula can refer to them by their
            ' symbol as well.
            For Each drCampuriParam As dsEditareDG.ParametriSablonDevizGeneralRow In dtParam.Rows

                ''formare lista de valori pentru calculul fiecarui rand
                listaDen.Add(drCampuriParam.Simbol)
                listaValori.Add(drCampuriParam.Valoare.ToString)

            Next

            For Each col As DataColumn In listaColoaneVizibile


                Dim nume As String = col.ColumnName
                Dim val As String
                Dim calculatValCamp As Decimal
                Select Case getTipColoana(nume, dtCampuri)

                    Case enum_TipCampDG.functie, enum_TipCampDG.editabil

                        'se calculeaza coloanele de valoare
                        '(in cazul in care exista un continut in coloana in care se face calculul de formule cu baza de date)
                        Dim denBd As String = dtCampuri.Select("Denumire='" & nume & "'")(0)("Simbol").ToString
                        ' The formula is the base column's text; denBd, the field's symbol, tells
                        ' calculCampDG which field is being computed.
                        val = drProprietati(nume).ToString
                        Select Case True

                            Case Not String.IsNullOrEmpty(val)

                                calculatValCamp = 0

                                ' A formula is evaluated only when the row's Valoare text is
                                ' non-empty, otherwise the result is 0; a NullReferenceException
                                ' from the evaluation also leaves 0.
                                If Not String.IsNullOrEmpty(drProprietati("Valoare").ToString) Then

                                    Try

                                        calculatValCamp = UtilDG.calculCampDG(codStructura, _
                                                                             CType(drProprietati("codDevizGeneral"), Long), _
                                                                             denBd, _
                                                                             listaDen, _
                                                                             listaValori, _
                                                                             val, _
                                                                             dtTree, _
                                                                             NumarCursEuro, _
                                                                             cmd, _
                                                                             dtCampuri, _
                                                                             ValoriCalculateAnterior)

                                    Catch ex As NullReferenceException
                                        'daca randul are formula dar nu are date
                                    End Try
                                End If

                                ' A zero result is stored as DBNull, except for Valoare, which
                                ' keeps 0.
                                If calculatValCamp = 0 And Not nume = "Valoare" Then

                                    drProprietati(getDenumireCampCalculat(nume, dtProprietati)) = DBNull.Value

                                Else

                                    drProprietati(getDenumireCampCalculat(nume, dtProprietati)) = calculatValCamp

                                End If


                                'campul valoare se populeaza doar in cazul in care formula editata este valoare
                                If nume = "Valoare" AndAlso IsNumeric(drProprietati(nume)) AndAlso IsNumeric(drProprietati(nume & sufixColoanaValoare)) AndAlso CDec(drProprietati(nume)) = CDec(drProprietati(nume & sufixColoanaValoare)) Then
                                    ' When Valoare holds a plain number equal to the computed one,
                                    ' its text is rewritten with the current decimals and
                                    ' grouping.
                                    drProprietati(nume) = getValoareFormatat(calculatValCamp.ToString)
                                End If

                            ' An empty formula clears both the text and the computed value.
                            Case nume = "Valoare"
                                ''al doilea caz curata valoarea daca pana acum a fost calculata
                                drProprietati(nume) = String.Empty
                                drProprietati(nume & sufixColoanaValoare) = DBNull.Value


                            Case Else
                                'in rest se curata formulele
                                drProprietati(nume) = String.Empty
                                drProprietati(nume & sufixColoanaValoare) = DBNull.Value

                        End Select

                End Select
            Next
        Next

    End Sub
    ''' <summary>
    ''' Resolves the [formula] token for editable fields. A row whose text contains, say, [CM] gets
    ''' in its _Calculat column the sum of that field's computed values over rows where the CM
    ''' column is True; the same total goes into the field's _CM column when it exists. Two ticked
    ''' rows with 100 and 50 give 150. A zero total leaves the row unchanged.
    ''' </summary>
    Private Shared Sub calculFormuleSpeciale(ByVal formula As String, ByRef dtProprietati As DataTable, ByVal dtCampuri As DataTable)

        Dim listaColoaneEditabile As List(Of String) = getListaCampuriEditabile(dtCampuri)

        For Each drProprietati As DataRow In dtProprietati.Select

            For Each item As String In listaColoaneEditabile

                If drProprietati(item).ToString.Contains("[" & formula & "]") Then

                    Dim val As Decimal = 0

                    For Each drSumare As DataRow In dtProprietati.Select(formula & " = True")

                        If IsNumeric(drSumare(item & sufixColoanaValoare)) Then

                            val = val + CType(drSumare(item & sufixColoanaValoare), Decimal)

                        End If

                    Next
                    If val <> 0 Then
                        drProprietati(item & sufixColoanaValoare) = val
                        If dtProprietati.Columns.Contains(item & sufixCM) Then
                            drProprietati(item & sufixCM) = val
                        End If
                    End If

                End If

            Next
        Next
    End Sub
    ''' <summary>
    ''' When a CM column exists, copies Valoare_Calculat into "din care CM_Calculat" for every row
    ''' with CM ticked, and for every attached estimate row whose parent row has CM ticked.
    ''' </summary>
    Private Shared Sub calculFormulaDinCareCM(ByVal dtProprietati As DataTable, ByVal dtTree As DataTable)

        Dim listaItems As String = "-1"
        Dim dr As DataRow
        Dim drtr0, drtr As DataRow

        ' Se fac liste cu codNodurile
        For Each dr In dtTree.Select("codStructura IS NOT NULL")

            ' The attached estimate nodes, those with codStructura, form the IN list, seeded with
            ' -1 so it is never empty.
            listaItems = listaItems & ", " & dr("codNod").ToString

        Next
        Optim.stergeVirgulaInitiala(listaItems)

        If dtProprietati.Columns.Contains("CM") Then

            For Each drProprietati As DataRow In dtProprietati.Select("CM = True")

                TransferValoare(drProprietati)

            Next

            For Each drProprietati As DataRow In dtProprietati.Select("codDevizGeneral IN (" & listaItems & ")")

                drtr = drProprietati
                ' The parent row must be in the table, otherwise indexing the empty result throws.
                drtr0 = dtProprietati.Select("codDevizGeneral = " & drtr("codParinte").ToString)(0)

                If Optim.getBoolValue(drtr0("CM")) Then

                    TransferValoare(drtr)
                End If

            Next
        End If

    End Sub
    ''' <summary>
    ''' Requires a field named "din care CM" with a computed twin column.
    ''' </summary>
    Private Shared Sub TransferValoare(ByVal rand As DataRow)

        rand("din care CM_Calculat") = rand("Valoare_Calculat")

    End Sub
    ''' <summary>
    ''' Runs the recursive sum for each function or editable field, in IndexCamp order.
    ''' </summary>
    Private Shared Sub calculSumare(ByRef tabelProprietati As DataTable, _
                                    ByVal tabelCampuri As DataTable, _
                                    ByVal randSursa As DSDate.TreeViewSourceRow)

        Dim CampuriDrDG As DataRow()
        CampuriDrDG = tabelCampuri.Select(String.Empty, "IndexCamp")
        'cautarea formulei pentru campul selectat, rezultatul se scrie in coloana selectata

        For Each DrCamp As DataRow In CampuriDrDG


            Dim tipColoana As enum_TipCampDG = CType(DrCamp("Tip"), enum_TipCampDG)

            Select Case tipColoana


                Case enum_TipCampDG.functie, enum_TipCampDG.editabil

                    calculSumare(randSursa, _
                                 CStr(DrCamp.Item("Denumire")), _
                                 tipColoana = enum_TipCampDG.editabil, tabelProprietati)

            End Select


        Next

    End Sub
    ''' <summary>
    ''' Post-order sum for one field: children are processed first, so their totals are current when
    ''' added, and non-numeric or empty child values count as 0. Only ReadOnly rows are written.
    ''' With Sumar ticked, the twin gets the sum and an editable field's text gets it formatted;
    ''' without Sumar, a row with children is cleared. Children at 100 and 250.5 give 350.5, shown
    ''' as "350.50".
    ''' </summary>
    Private Shared Sub calculSumare(ByVal drNod As DSDate.TreeViewSourceRow, _
                                                   ByVal numeCamp As String, _
                                                   ByVal eCampEditabil As Boolean, _
                                                   ByRef dtProprietati As DataTable)


        Dim tabelTree = CType(drNod.Table, DSDate.TreeViewSourceDataTable)
        Dim val As Decimal = 0

        For Each drNodUrmator As DSDate.TreeViewSourceRow In tabelTree.Select(tabelTree.codParinteColumn.ColumnName & " = " & drNod.codNod)

            calculSumare(drNodUrmator, _
                     numeCamp, _
                     eCampEditabil, _
                     dtProprietati)

            For Each dr As DataRow In dtProprietati.Select("codDevizGeneral = " & drNodUrmator.codNod)

                Dim val2 As Decimal
                Decimal.TryParse(dr(numeCamp & sufixColoanaValoare).ToString, val2)
                val = val + val2

            Next

        Next

        For Each drProprietati As DataRow In dtProprietati.Select("codDevizGeneral = " & drNod.codNod)

            ' ReadOnly rows must have a Sumar column, because it is read by name below.
            If CType(drProprietati("ReadOnly"), Boolean) Then
                Dim atinsNode As Boolean
                Boolean.TryParse(drProprietati("Sumar").ToString, atinsNode)
                If atinsNode Then
                    'Daca nodul este marcat ca sumar

                    If eCampEditabil Then

                        drProprietati(numeCamp) = getValoareFormatat(val.ToString)

                    End If
                    drProprietati(numeCamp & sufixColoanaValoare) = val

                Else

                    If tabelTree.Select("codParinte = " & drProprietati("codDevizGeneral").ToString).Length > 0 Then
                        'Daca nodul nu este marcat ca sumar si are copii se curata valoarea

                        If eCampEditabil Then

                            drProprietati(numeCamp) = ""

                        End If

                        drProprietati(numeCamp & sufixColoanaValoare) = DBNull.Value

                    End If
                End If
            End If

        Next


    End Sub


#Region "_________________Proprietati  calculFormulaCelule_____________________"
    ''' <summary>
    ''' Names of the editable fields, in the order Select returns them.
    ''' </summary>
    Private Shared ReadOnly Property getListaCampuriEditabile(ByVal tabelCampuri As DataTable) As List(Of String)
        Get
            Dim lst As New List(Of String)

            For Each dr As DataRow In tabelCampuri.Select("Tip = " & enum_TipCampDG.editabil)

                lst.Add(CType(dr("Denumire"), String))

            Next


            Return lst
        End Get
    End Property
    ''' <summary>
    ''' Reads through the command it is given, so it runs on that command's connection and
    ''' transaction; 1 is passed as the fallback argument.
    ''' </summary>
    Private Shared ReadOnly Property getCursEuro(ByVal codStructura As Long, ByVal cmd As SqlClient.SqlCommand) As Decimal
        Get
            cmd.CommandText = "SELECT CursEuro FROM Structura WHERE codStructura = " & codStructura.ToString
            Return Optim.getDecimalValue(cmd.ExecuteScalar, 1)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Removes a node's grid row. When the parent then has no child rows left, the parent row
    ''' becomes editable and its Valoare is cleared. ColumnChanging is detached for that write, so
    ''' no formula check or prompt runs, but ColumnChanged still records the write and recalculates.
    ''' </summary>
    Private Sub StergereLinie(ByVal codDevizGeneral As Long)

        Dim codParinteCurent As Long
        Dim rDtproprietati, rRanduriGen As DataRow
        Dim val As String
        For Each rDtproprietati In dtproprietati.Select("codDevizGeneral = " & codDevizGeneral)
            rDtproprietati.Delete()
        Next

        codParinteCurent = _tblTree.FindBycodNod(codDevizGeneral).codParinte

        ' Deleted rows are not returned by Select, so this counts only the children that remain.
        If dtproprietati.Select(_tblTree.codParinteColumn.ColumnName & " = " & codParinteCurent).Length = 0 Then
            For Each rRanduriGen In dtproprietati.Select("codDevizGeneral = " & codParinteCurent)

                RemoveHandler dtproprietati.ColumnChanging, AddressOf dtproprietati_ColumnChanging
                rRanduriGen.Item("ReadOnly") = False
                val = rRanduriGen.Item("Valoare").ToString
                rRanduriGen.Item("Valoare") = String.Empty
                AddHandler dtproprietati.ColumnChanging, AddressOf dtproprietati_ColumnChanging

            Next
        End If
    End Sub
    ''' <summary>
    ''' Switching between Formule and Valori swaps the visible text and computed columns and resizes
    ''' them.
    ''' </summary>
    Private Sub tscmbAfisare_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscmbAfisare.SelectedIndexChanged

        setGrupColoaneVizibile()
        setColumnsWidths()
    End Sub
    ''' <summary>
    ''' Opens the formula editor for the base field of the current cell, even when that cell is in a
    ''' _Calculat column. The accepted text goes through the table handlers for validation and edit
    ''' recording before the full recalculation.
    ''' </summary>
    Private Sub EditeazaFormulaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditeazaFormulaToolStripMenuItem.Click

        If dgvProprietati.CurrentCell Is Nothing Then Exit Sub


        Dim codDevizGeneral As Long = CType(CType(dgvProprietati.CurrentRow.DataBoundItem, DataRowView).Row("codDevizGeneral"), Long)
        Dim denumireCampBaza As String = getDenumireCampBaza(dgvProprietati.Columns(dgvProprietati.CurrentCell.ColumnIndex).DataPropertyName)

        Dim frmsimulare As New frmAddModifCampuriDG(_codStructura, codDevizGeneral, denumireCampBaza, frmAddModifCampuriDG.enum_operatieCampDG.editordg)

        If frmsimulare.ShowDialog = Windows.Forms.DialogResult.OK Then

            CType(dgvProprietati.CurrentCell.OwningRow.DataBoundItem, DataRowView).Row(denumireCampBaza) = frmsimulare.txtFormula.Text
            calculFormulaCelule()

            Salvat = False

        End If

    End Sub
    Private Sub cmsCampuri_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsCampuri.Opening

        ' With no current row, getCodNodSelectat returns -1, dr is Nothing and the menu does not open.
        Dim dr As DSDate.TreeViewSourceRow = _tblTree.FindBycodNod(getCodNodSelectat)
        If dr Is Nothing Then
            e.Cancel = True
            Exit Sub
        End If

        ' Attaching is offered only on editable forms, for nodes that are not categorieLucrari or
        ' CapitolVirtual rows and whose children, if any, are all such rows; a node without
        ' children qualifies. Each item is hidden whenever it is disabled.
        With tsmiAtaseazaDevize

            If _doarInCitire Then
                .Enabled = False
            Else

                'se verifica daca mai are copii care sunt valori
                Dim nodePrincipal As Long = dr.codNod
                Dim amFoarteValori As Boolean = True

                For Each drCopil As DSDate.TreeViewSourceRow In _tblTree.Select(_tblTree.codParinteColumn.ColumnName & " = " & dr.codNod)

                    Select Case CType(drCopil.Nivel, enum_NivelStructuri)

                        Case enum_NivelStructuri.categorieLucrari, enum_NivelStructuri.CapitolVirtual

                        Case Else

                            amFoarteValori = False
                            Exit For

                    End Select

                Next

                .Enabled = Not (dr.Nivel = enum_NivelStructuri.categorieLucrari OrElse dr.Nivel = enum_NivelStructuri.CapitolVirtual) AndAlso amFoarteValori

            End If

            .Visible = .Enabled

        End With

        With AtaseazaEchipamenteToolStripMenuItem

            .Enabled = tsmiAtaseazaDevize.Enabled
            .Visible = .Enabled

        End With

        ' The item is shown only when _tipEditare is Investitie.
        tsmiPreiaSablon.Visible = _tipEditare = moduriEditare.Investitie


        ' Detaching an estimate applies to categorieLucrari rows on editable forms, and detaching
        ' an equipment list applies to CapitolVirtual rows.
        tsmiDezataseazaDeviz.Enabled = Not _doarInCitire AndAlso dr.Nivel = enum_NivelStructuri.categorieLucrari
        DezataseazaListaDeEchipamenteToolStripMenuItem.Enabled = dr.Nivel = enum_NivelStructuri.CapitolVirtual

        ParametriSablonToolStripMenuItem.Enabled = Not _doarInCitire


        If Not dgvProprietati.CurrentCell Is Nothing Then

            ' Formulas can be edited only in writable text cells.
            EditeazaFormulaToolStripMenuItem.Enabled = Not (dgvProprietati.CurrentCell.ReadOnly OrElse TypeOf dgvProprietati.CurrentCell Is DataGridViewCheckBoxCell)

        Else

            EditeazaFormulaToolStripMenuItem.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' The parameters are read from ParametriDevizGeneralStructura at every calculation, so changes
    ''' made in this dialog apply at the next recalculation.
    ''' </summary>
    Private Sub ParametriSablonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParametriSablonToolStripMenuItem.Click

        Dim codDevizGeneral As Long = CType(CType(dgvProprietati.CurrentRow.DataBoundItem, DataRowView).Row("codDevizGeneral"), Long)
        Dim fp As New frmParametriDG(_codStructura, frmParametriDG.tipDschidereParametri.EditorDevizGeneral)
        fp.ShowDialog()


    End Sub
    ''' <summary>
    ''' Cancels every collapse, so a tree it is attached to stays fully expanded.
    ''' </summary>
    Private Sub trvEditare_BeforeCollapse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs)

        e.Cancel = True

    End Sub

    ''' <summary>
    ''' Tasta punct de pe tastatura numerica trimite separatorul zecimal al culturii curente
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData

            ' The original key is swallowed by returning True, and the culture's separator is
            ' typed instead, so keypad input matches what Decimal.TryParse and CellValidating
            ' expect; in a culture that uses a comma, the key types a comma.
            Case Keys.Decimal

                SendKeys.Send(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True

        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

#Region " Toolstrip and menu "

    ''' <summary>
    ''' The toolbar button always forces a save, even when nothing is marked changed.
    ''' </summary>
    Private Sub tsbtnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalvare.Click

        Salvare(True)

    End Sub

    Private Sub tsbtnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnRefresh.Click
        Reimprospatare()
    End Sub
    Private Sub tsbtnIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnIesire.Click
        Me.Close()
    End Sub
#End Region



End Class
