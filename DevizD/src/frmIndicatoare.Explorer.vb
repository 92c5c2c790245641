' Manages the explorer half of the indicator form: a tree of structure nodes whose selection
' filters the grid of children below it, plus shared factory methods that keep one live form each
' for the Save As and Select Var modes. Each node code packs its source table into the multiple of
' 10^15 and the row key into the remainder, and the code relies on this to pick the table, build
' SQL and decide tree membership. Tree selection sets _dvwList.RowFilter, and grid edits or the
' rename dialog write to the database and then patch the in-memory _dtList and _dtTree rows. New
' nodes are loaded from the database into those same tables, and variants and compound norms
' (codes from 4*10^15 up) go only to the list and never to the tree. Option Compare Text makes
' every string comparison case-insensitive, including the Select Case on control names and table
' names.
Option Compare Text

Imports GarneTo.DataSourceComponents.dsDate
Imports GarneTo.clipValues.clsValoriCopiate
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents

Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

    ' * salvata la Select Var aceasta variabila este dictionar in care avem perechi: 
    '   codArticol;codVariantaLink 
    ' * salvata din Save As este cheie: codArticolLink; valoare: codVariantaOriginal; si este filtrata sa contina doar varainte care vor fi adaugate

    Private WithEvents wbSpecReteta As New WebBrowserSpecificatii

    ''' <summary>
    ''' Its Interval is set to 200 ms in InitComunConstructori.
    ''' </summary>
    Private WithEvents tmrSumare As New System.Windows.Forms.Timer
    Private WithEvents _calculatorVariante As New Indicatoare

#Disable Warning IDE1006 ' Naming Styles
#Enable Warning IDE1006 ' Naming Styles

#Region "Save As"

    ''' <summary>
    ''' The cached form is reused only while it is alive and was built for the same chapter. When it
    ''' is reused, tipSalvare, coduriParintiTree and codVarianteSelectate are ignored, so a caller
    ''' cannot change them on an open instance.
    ''' </summary>
    Public Shared Function getInstanceSaveAs(ByVal tipSalvare As utilEdDev.TipSalvareIndicatoareCa, ByVal coduriParintiTree As Stack(Of Long), ByVal codCapitolTree As Long, ByVal codVarianteSelectate As String) As frmIndicatoare
        ' A disposed form, for example one closed by the user or by
        ' DistrugeInstanteSaveAsSelectVar, counts as absent and is rebuilt.
        If m_InstanceSaveAs Is Nothing OrElse m_InstanceSaveAs.IsDisposed OrElse m_InstanceSaveAs._codCapitolTree <> codCapitolTree Then
            m_InstanceSaveAs = New frmIndicatoare(tipSalvare, coduriParintiTree, codCapitolTree, codVarianteSelectate)
        End If
        Return m_InstanceSaveAs
    End Function

    ''' <summary>
    ''' Reports whether a usable Save As form exists, without creating one.
    ''' </summary>
    Public Shared Function isInstancedSaveAs() As Boolean
        If m_InstanceSaveAs Is Nothing OrElse m_InstanceSaveAs.IsDisposed Then
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Select Var Constructor"

    ''' <summary>
    ''' Only the form's direct child controls are visited. The tree and Panel1 are docked to fill,
    ''' and every other top-level control is hidden.
    ''' </summary>
    Private Sub ascundeTotFaraTree()
        For Each ctr As Control In Controls
            Select Case ctr.Name
                Case trvIndicatoare.Name
                    ctr.Dock = DockStyle.Fill
                Case Panel1.Name
                    ctr.Dock = DockStyle.Fill
                Case Else
                    ctr.Visible = False
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Private, so callers go through getInstanceSelectVar, which caches the result.
    ''' </summary>
    Private Sub New(ByVal codCapitolTree As Long)
        ' * Acest constructor este apelat din SelectVar
        InitializeComponent()
        ' The shared formatting and rights setup runs right after InitializeComponent, because it
        ' touches designer-created controls.
        InitComunConstructori()

        _codCapitolTree = codCapitolTree

        Me.Text = "Alegeti variantele pe care doriti sa le adaugati"

        ' The mode decides later behaviour: AfterSelect filters the grid in this mode but calls
        ' specificatii only in Normal mode, and double-click runs the recipe commands only in
        ' Normal mode.
        _modDeschidere = varModDeschidere.SelectVar
        btnOKTree.Visible = False ' * Momentan le acopar cu panoul de selectie. Fiindca scad inaltimea controlului ce afiseaza simbolul. Oricum nu are insemnatate buton OK la arborele de structura la SelectVar.
        showButoaneComparativ(True)
    End Sub

#End Region

#Region "Select Var"

    ''' <param name="codCapitolTree">id-ul din tabela capitol</param>
    Public Shared Function getInstanceSelectVar(ByVal codCapitolTree As Long) As frmIndicatoare
        ' Unlike the Save As factory, an existing live instance is returned even when
        ' codCapitolTree differs from the one it was built with.
        If m_InstanceSelectVar Is Nothing OrElse m_InstanceSelectVar.IsDisposed Then
            m_InstanceSelectVar = New frmIndicatoare(codCapitolTree)
        End If
        Return m_InstanceSelectVar
    End Function

    Public Shared Function isInstancedSelectVar() As Boolean
        If m_InstanceSelectVar Is Nothing OrElse m_InstanceSelectVar.IsDisposed Then
            Return False
        End If

        Return True
    End Function

#End Region

    ''' <summary>
    ''' The static fields are not cleared. The IsDisposed checks in the factories make the next
    ''' request build a new form anyway.
    ''' </summary>
    Public Shared Sub DistrugeInstanteSaveAsSelectVar()
        ' * la asta apelez de exemplu cand ies din prelucrare capitol si astfel caut variante
        If Not IsNothing(m_InstanceSaveAs) AndAlso Not m_InstanceSaveAs.IsDisposed Then
            m_InstanceSaveAs.Dispose()
        End If
        If Not IsNothing(m_InstanceSelectVar) AndAlso Not m_InstanceSelectVar.IsDisposed Then
            m_InstanceSelectVar.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Shared by the constructors. It styles the grid and background panels, sets the summing timer
    ''' period and enforces the editing right.
    ''' </summary>
    Private Sub InitComunConstructori()
        SetariFormatare.FormateazaDataGridViewExport(dgvExplorer)

        Splitter1.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Splitter2.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Splitter3.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        ColapPanel1.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Panel5.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        panSpecificatii.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        lblSpecificatii.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        tmrSumare.Interval = 200

        ' Without the Editoare right, both context menus are removed and the grid becomes
        ' read-only, so no add, rename or in-place edit path can be reached from those controls.
        If clsDrepturiAplicatie.drepturiAplicatie.Editoare = False Then
            trvIndicatoare.ContextMenuStrip = Nothing
            dgvExplorer.ContextMenuStrip = Nothing
            dgvExplorer.ReadOnly = True
        End If
    End Sub

    Private Sub showButoaneComparativ(ByVal show As Boolean)
        panBtnOkGrid.Visible = show
    End Sub

    ''' <summary>
    ''' Only collection, indicator and chapter levels (or index 0) may list children in the grid.
    ''' Any other level means a variant or compound norm reached the tree, so the error is shown
    ''' with the stack trace.
    ''' </summary>
    Private ReadOnly Property FiltruGrid() As String
        Get
            Select Case Me.indexBazaNod
                Case 0, enum_IndexStructura.IndexCol, enum_IndexStructura.IndexInd, enum_IndexStructura.IndexCap
                    Return FiltruGridSimplu
            End Select
            MessageBox.Show("Nu este corect sa apara variante sau norme compuse in copac" & vbCrLf & System.Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An empty RowFilter removes filtering on the DataView, so in the error case the grid
            ' shows every row of _dtList.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Example: a selected node with codNod 3000000000000042 gives "codParinte = 3000000000000042",
    ''' which lists the direct children of that node.
    ''' </summary>
    Private ReadOnly Property FiltruGridSimplu() As String
        Get
            Return "codParinte = " & trvIndicatoare.SelectedDataSourceNode.codNod
        End Get
    End Property

    Private Sub trvIndicatoare_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvIndicatoare.AfterSelect
        If Not IsNothing(trvIndicatoare.SelectedNode) Then
            ' The node code goes to CheckAddCopii as text, together with its image index, before
            ' the grid is filtered, so the filter runs after that call.
            Dim randSursa As dsDate.TreeViewSourceRow = CType(e.Node, DataSourceTreeNode).DataSource
            CheckAddCopii(randSursa.codNod.ToString(), CType(randSursa.ImageIndex, enum_ImageIndex), False)
            Select Case _modDeschidere
                Case varModDeschidere.Normal, varModDeschidere.SelectVar
                    ' The filter is applied first, then column visibility and headers are set for
                    ' the new level. specificatii is called only in Normal mode.
                    _dvwList.RowFilter = FiltruGrid
                    setVizibilitateEditabilitateColoane()
                    setColumnHeaderText()
                    If _modDeschidere = varModDeschidere.Normal Then
                        specificatii()
                    End If
            End Select
            ' Every row is resized after the filter changes, because rows shown under the new
            ' parent may have wrapped text of different heights.
            For indexRand As Integer = 0 To dgvExplorer.Rows.Count - 1
                dgvExplorer.AutoResizeRow(indexRand)
            Next
        Else
            Me.Text = "nik selectat :("
        End If
    End Sub

    ''' <summary>
    ''' Handles both Click and Enter, so controlSelectat follows the tree whether focus comes from
    ''' the mouse or the keyboard.
    ''' </summary>
    Private Sub trvIndicatoare_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles trvIndicatoare.Click, trvIndicatoare.Enter
        controlSelectat = CType(sender, Control)
    End Sub

    Private Sub trvIndicatoare_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvIndicatoare.BeforeExpand
        ' Called before every expand, so AddNodCopilFictiv gets the node before its children are
        ' shown.
        AddNodCopilFictiv(CType(e.Node, DataSourceTreeNode))
    End Sub

    ''' <summary>
    ''' Collapses each child of the first root node, and with ignoreChildren False their descendants
    ''' too. The root itself stays expanded.
    ''' </summary>
    Private Sub RestrangereNoduri()
        For Each nod As TreeNode In trvIndicatoare.Nodes(0).Nodes
            nod.Collapse(False)
        Next
    End Sub

    ''' <summary>
    ''' Expands nivelRelativ 0 and 1 and recurses. For example, a call with 0 expands the node, its
    ''' children and its grandchildren, and the grandchildren (level 2) are expanded without
    ''' CheckAddCopii or further recursion.
    ''' </summary>
    Private Sub ExpandareNodInclusivCopii(ByVal nod As TreeNode, ByVal nivelRelativ As Integer)
        nod.Expand()
        Dim randSursa As dsDate.TreeViewSourceRow
        Dim codNod As Long
        If nivelRelativ < 2 Then
            randSursa = CType(nod, DataSourceTreeNode).DataSource
            codNod = randSursa.codNod
            CheckAddCopii(codNod.ToString(), CType(randSursa.ImageIndex, enum_ImageIndex), False)
            For Each nodCopil As DataSourceTreeNode In nod.Nodes
                ExpandareNodInclusivCopii(nodCopil, nivelRelativ + 1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' A folder row navigates the tree to that node. A leaf row needs the Editoare right, opens the
    ''' recipe command matching its image index in Normal mode, and then calls schimbaNod in every
    ''' mode.
    ''' </summary>
    Private Sub dgvExplorer_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvExplorer.CellDoubleClick
        Dim codNod As Long
        If IsNothing(dgvExplorer.CurrentRow) Then
            Return
        End If
        Dim randCurent As dsDate.TreeViewSourceRow = Me(dgvExplorer.CurrentRow)
        codNod = randCurent.codNod
        ' The row is looked up again in _dtList by code. Indexing (0) assumes the grid row is
        ' present there, otherwise an IndexOutOfRangeException is thrown.
        If CType(_dtList.Select("codNod=" & codNod)(0), dsDate.TreeViewSourceRow).IsFolder Then
            trvIndicatoare.selectNod(codNod, True)
        Else
            If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                Return
            End If
            If _modDeschidere = varModDeschidere.Normal Then
                If IsNothing(dgvExplorer.CurrentRow) Then
                    Return
                End If
                ' Image index 4 opens cmnReteta and 5 opens cmnRetetaNorma. Other indexes run no
                ' command but still reach schimbaNod.
                Select Case CInt(randCurent.ImageIndex)
                    Case 4
                        cmnReteta_Click(sender, e)
                    Case 5
                        cmnRetetaNorma_Click(sender, e)
                End Select
            End If
            schimbaNod()
        End If
    End Sub

    Private Sub dgvExplorer_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvExplorer.CurrentCellChanged
        specificatii()
    End Sub

    ''' <summary>
    ''' Clicking a row header commits any pending cell edit. The shared right-click handler runs
    ''' only when at most one cell is selected.
    ''' </summary>
    Private Sub dgvExplorer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvExplorer.MouseDown
        If controlSelectat IsNot dgvExplorer Then
            controlSelectat = dgvExplorer
        End If
        Dim infoClic As DataGridView.HitTestInfo = dgvExplorer.HitTest(e.X, e.Y)
        If infoClic.Type = DataGridViewHitTestType.RowHeader Then
            dgvExplorer.EndEdit()
        End If
        If dgvExplorer.SelectedCells.Count <= 1 Then
            utilControale.DataGridViewClicDreapta(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' stabImaginiGrid is called again each time rows are bound or added.
    ''' </summary>
    Private Sub dgvExplorer_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvExplorer.RowsAdded
        stabImaginiGrid()
    End Sub

    ''' <summary>
    ''' Runs on every row repaint. Rows with image index 5 get blue text, and their NumarPuncte cell
    ''' is locked with the read-only background.
    ''' </summary>
    Private Sub dgvExplorer_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvExplorer.RowPrePaint
        Dim rand As DataGridViewRow = dgvExplorer.Rows(e.RowIndex)
        If Optim.getIntegerValue(CType(rand.DataBoundItem, DataRowView).Row(_dtList.ImageIndexColumn.ColumnName)) = 5 Then
            rand.DefaultCellStyle.ForeColor = Color.Blue
            Dim celula As DataGridViewCell = rand.Cells(dgcolNumarPuncte.Name)
            celula.ReadOnly = True
            celula.Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
    End Sub

    ''' <summary>
    ''' Writes an edited grid value straight to the database table behind the row. Returns False
    ''' when the column is hidden or when a Denumire or Simbol value already exists under the same
    ''' parent. Returns True after the UPDATE, or for any other visible column, which is left to
    ''' normal binding.
    ''' </summary>
    Private Function celulaUpdatabila(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer, ByVal valoareaPropusa As String) As Boolean
        Dim rezultat As Boolean = False
        Dim ghilimea As String
        Dim esteText As Boolean
        Dim codParinteTabela, codTabela, codNod As Long
        Dim rand As dsDate.TreeViewSourceRow
        Dim verificaUnicitate As Boolean
        If dgvExplorer.Columns(ColumnIndex).Visible Then
            Dim codBaza As Long
            Dim coloana, cheiePrimara, cheieStraina, tabela, sql, valoare As String
            Select Case ColumnIndex
                Case dgcolSimbol.Index, dgcolDenumire.Index, dgcolUM.Index, dgcolNumarPuncte.Index
                    Me.Cursor = Cursors.WaitCursor
                    rand = CType(CType(dgvExplorer.Rows(RowIndex).DataBoundItem, DataRowView).Row, dsDate.TreeViewSourceRow)
                    codNod = rand.codNod
                    ' The table part is the multiple of 10^15. Example: codNod 3000000000000042
                    ' gives codBaza 3000000000000000 and codTabela 42, and the parent's code is
                    ' reduced the same way for the foreign key.
                    codBaza = (codNod \ 1000000000000000) * 1000000000000000
                    codTabela = codNod Mod 1000000000000000
                    codParinteTabela = rand.codParinte Mod 1000000000000000
                    ' The table name drives getNumeCheiePrimara and getNumeCheieStraina, which
                    ' throw for any table they do not list.
                    tabela = getNumeTabela(codBaza, False)
                    coloana = String.Empty
                    cheiePrimara = getNumeCheiePrimara(tabela)
                    cheieStraina = getNumeCheieStraina(tabela)
                    Select Case ColumnIndex
                        Case dgcolDenumire.Index
                            coloana = "Denumire"
                            verificaUnicitate = True
                            esteText = True
                        Case dgcolSimbol.Index
                            coloana = "Simbol"
                            verificaUnicitate = True
                            esteText = True
                        Case dgcolUM.Index
                            coloana = "Um"
                            verificaUnicitate = False
                            esteText = True
                        Case dgcolNumarPuncte.Index
                            coloana = "NumarPuncte"
                            verificaUnicitate = False
                            esteText = False
                    End Select
                    If esteText Then
                        ghilimea = "'"
                    Else
                        ghilimea = String.Empty
                    End If
                    ' The duplicate check ignores the row being edited. For child tables it is
                    ' limited to rows with the same parent, and ColectiiIndicatoare has no foreign
                    ' key, so there the check covers the whole table.
                    sql = "SELECT COUNT(*) FROM " & tabela & " WHERE " & coloana & " = '" & utilDB.OptimizareStrForSql(valoareaPropusa, True) & "' " & vbCrLf & "AND " & cheiePrimara & " <> " & codTabela
                    If Not String.IsNullOrEmpty(cheieStraina) Then
                        sql = sql & vbCrLf & "AND " & cheieStraina & " = " & codParinteTabela
                    End If
                    ' AndAlso skips the COUNT query for Um and NumarPuncte, because only Denumire
                    ' and Simbol must be unique.
                    If verificaUnicitate AndAlso CLng(utilDB.executeScalar(sql)) > 0 Then
                        rezultat = False
                    Else
                        If esteText Then
                            valoare = utilDB.OptimizareStrForSql(valoareaPropusa, True)
                        Else
                            ' Numeric values go through CDec, so text that is not a number raises
                            ' an exception instead of producing SQL.
                            valoare = utilDB.VirgulaInPunctDec(CDec(valoareaPropusa))
                        End If
                        sql = "UPDATE " & tabela & " SET " & coloana & " = " & ghilimea & valoare & ghilimea & " WHERE " & cheiePrimara & " = " & codTabela
                        utilDB.executeNonQuery(sql)
                        rezultat = True
                    End If
                    ' The wait cursor set at the start of this branch is restored here.
                    Me.Cursor = Cursors.Default
                Case Else
                    rezultat = True
            End Select
        End If
        Return rezultat
    End Function

    ''' <summary>
    ''' Maps each table name that can back a node to its key column. Matching is case-insensitive
    ''' because of Option Compare Text.
    ''' </summary>
    Private Shared Function getNumeCheiePrimara(ByVal tabela As String) As String
        Select Case tabela
            Case "ColectiiIndicatoare"
                Return "codColectie"
            Case "Indicatoare"
                Return "codIndicator"
            Case "Capitole"
                Return "codCapitol"
            Case "Articole"
                Return "codArticol"
            Case "Variante"
                Return "codVarianta"
            Case "NormaCompusa"
                Return "codNormaCompusa"
        End Select
        Throw New Exception("Tabela " & tabela & " nu a fost prevazuta pentru a returna numele cheii primare")
    End Function

    ''' <summary>
    ''' Gives the column that links each table to its parent. ColectiiIndicatoare is top level and
    ''' returns an empty string, which celulaUpdatabila takes as "no parent condition".
    ''' </summary>
    Private Shared Function getNumeCheieStraina(ByVal tabela As String) As String
        Select Case tabela
            Case "Indicatoare"
                Return "codColectie"
            Case "Capitole"
                Return "codIndicator"
            Case "Articole"
                Return "codCapitol"
            Case "Variante", "NormaCompusa"
                Return "codArticol"
            Case "ColectiiIndicatoare"
                Return ""
        End Select
        Throw New Exception("Tabela " & tabela & " nu a fost prevazuta pentru a returna numele cheii straina")
    End Function

    Private Sub updateSimbolCapitole(ByVal coduriIndicator As String)
    End Sub

    Private Sub updateSimbolArticole(ByVal coduriCapitole As String)
    End Sub

    Private Sub updateSimbolVariante(ByVal coduriArticole As String)
    End Sub

    ''' <summary>
    ''' Accepts a comma-separated list of node codes. The first code alone picks the resource type
    ''' and the record opened in the dialog, and the saved result is then copied to every code in
    ''' the list.
    ''' </summary>
    Public Sub ModificareNod(ByVal coduriNod As String)
        Dim codPrimul As Long
        Dim codNodSelectat As Long = trvIndicatoare.SelectedDataSourceNode.codNod
        Dim codResursa As Long
        Dim frmModificare As frmModificareIndicator
        Dim tip As frmModificareIndicator.tipResursa
        Dim cod As Long
        Dim randList, randTree As dsDate.TreeViewSourceRow
        codPrimul = CLng(coduriNod.Split(","c)(0))
        tip = frmModificareIndicator.tipResursa.indicator
        ' The base is taken from the first code. Example: 4000000000000007 opens a variant dialog
        ' for resource 7. Any base other than 2, 3, 4 or 5 times 10^15 leaves without opening the
        ' dialog and without reselecting the node.
        Select Case Fix(codPrimul / 1000000000000000) * 1000000000000000
            Case 2000000000000000
                tip = frmModificareIndicator.tipResursa.indicator
                codResursa = codPrimul - 2000000000000000
            Case 3000000000000000
                tip = frmModificareIndicator.tipResursa.capitol
                codResursa = codPrimul - 3000000000000000
            Case 4000000000000000
                tip = frmModificareIndicator.tipResursa.varianta
                codResursa = codPrimul - 4000000000000000
            Case 5000000000000000
                tip = frmModificareIndicator.tipResursa.normaCompusa
                codResursa = codPrimul - 5000000000000000
            Case Else
                Exit Sub
        End Select
        frmModificare = New frmModificareIndicator(tip, codResursa)
        frmModificare.ShowDialog()
        ' Only a saved dialog updates the cached rows. The tree and list captions become "Simbol
        ' Denumire", while the tooltip keeps the bare name.
        If frmModificare.salvat Then
            For Each codText As String In coduriNod.Split(","c)
                cod = CLng(codText)
                randTree = _dtTree.FindBycodNod(cod)
                randList = _dtList.FindBycodNod(cod)
                If Not IsNothing(randTree) Then
                    randTree.Denumire = frmModificare.Simbol & " " & frmModificare.Denumire
                    randTree.ToolTip = frmModificare.Denumire
                    randTree.Simbol = frmModificare.Simbol
                End If
                If Not IsNothing(randList) Then
                    randList.Denumire = frmModificare.Simbol & " " & frmModificare.Denumire
                    randList.ToolTip = frmModificare.Denumire
                    randList.Simbol = frmModificare.Simbol
                    ' UM is copied only to list rows, and only when the dialog returned a
                    ' non-empty value and the table has a UM column.
                    If Not String.IsNullOrEmpty(frmModificare.UM) AndAlso randList.Table.Columns.Contains("UM") Then
                        randList("UM") = frmModificare.UM
                    End If
                End If
            Next
        End If
        ' Reselecting the node that was current before the dialog re-runs AfterSelect, so the grid
        ' filter and columns are refreshed.
        trvIndicatoare.selectNod(codNodSelectat, True)
    End Sub

    ''' <summary>
    ''' Turns node codes into plain variant keys by subtracting the variant base. Example:
    ''' "4000000000000012,4000000000000015" builds ", 12, 15", and Substring(2) removes the leading
    ''' separator to give "12, 15". The input must be non-empty, because CLng fails on an empty
    ''' piece.
    ''' </summary>
    Private Function extragCoduriVariante(ByVal coduriNodVarianta As String) As String
        Dim rezultat As String = ""
        For Each cod As String In coduriNodVarianta.Split(","c)
            rezultat = rezultat & ", " & (CLng(cod) - 4000000000000000).ToString()
        Next
        rezultat = rezultat.Substring(2)
        Return rezultat
    End Function

    ''' <summary>
    ''' Same method as for variants, with the compound-norm base of 5*10^15. Example:
    ''' "5000000000000003" gives "3".
    ''' </summary>
    Private Function extragCoduriNormeCompuse(ByVal coduriNodNorme As String) As String
        Dim rezultat As String = ""
        For Each cod As String In coduriNodNorme.Split(","c)
            rezultat = rezultat & ", " & (CLng(cod) - 5000000000000000).ToString()
        Next
        rezultat = rezultat.Substring(2)
        Return rezultat
    End Function

    Private Sub cmnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnAdd.Click
        preAdaugareStructuraNoua(False)
    End Sub

    ''' <summary>
    ''' The selected tree node becomes the parent. After the add, reselecting it refreshes the grid
    ''' so the new child shows, and the whole operation is timed by the stopwatch calls around it.
    ''' </summary>
    Private Sub preAdaugareStructuraNoua(ByVal NormaCompusa As Boolean)
        frmWinDocBase.frmCronometru_startCronometrare()
        Dim codParinte As Long = trvIndicatoare.SelectedDataSourceNode.codNod
        adaugareStructNoua(codParinte, NormaCompusa)
        trvIndicatoare.selectNod(codParinte, True)
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Indicator/Capitol/Articol/Varianta")
    End Sub

    ''' <summary>
    ''' A code of 0 from getDenumireSimbolDisponibila means no node was created. The function then
    ''' shows a message and ends without Return, so it yields 0.
    ''' </summary>
    Private Function adaugareStructNoua(ByVal codParinte As Long, ByVal NormaCompusa As Boolean) As Long
        Dim codNou As Long = getDenumireSimbolDisponibila(codParinte, NormaCompusa)
        If codNou = 0 Then
            MessageBox.Show("Adaugare nereusita. S-a iesit in afara tiparelor")
        Else
            addResurseNouAdaugate(codNou.ToString())
            Return codNou
        End If
    End Function

    ''' <summary>
    ''' If any of the codes is already cached in either table, mySetup is called instead of merging
    ''' rows one by one.
    ''' </summary>
    Private Sub addResurseNouAdaugate(ByVal coduriNod As String)
        Dim sql As String = "codNod IN(" & coduriNod & ")"
        Dim adaptor As SqlDataAdapter
        Dim tabelResurse As DataTable
        Dim randList, randTree As dsDate.TreeViewSourceRow
        If _dtList.Select(sql).Length > 0 Or _dtTree.Select(sql).Length > 0 Then
            mySetup()
        Else
            ' Reuses the structure query as a subquery and filters it by the new codes, so the
            ' loaded rows have the same columns as the ones already cached.
            sql = "   SELECT ResurseNoi.* " & vbCrLf & "   FROM " & vbCrLf & "   (" & vbCrLf & "       " & getSQLSStructura(True, False, String.Empty) & vbCrLf & "   ) AS ResurseNoi" & vbCrLf & "   WHERE ResurseNoi.codNod IN(" & coduriNod & ")"
            adaptor = New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
            tabelResurse = New DataTable()
            tabelResurse.Clear()
            adaptor.Fill(tabelResurse)
            For Each randResursa As DataRow In tabelResurse.Select()
                randList = _dtList.NewTreeViewSourceRow()
                randTree = Nothing
                ' Only codes below the variant base (4*10^15) get a tree row, so variants and
                ' compound norms appear in the grid but never in the tree, as FiltruGrid expects.
                If CLng(randResursa("codNod")) < 4000000000000000 Then
                    randTree = _dtTree.NewTreeViewSourceRow()
                End If
                For Each coloana As DataColumn In tabelResurse.Columns
                    ' List rows take only the columns that _dtList has. Tree rows take every
                    ' column of the result without that check.
                    If _dtList.Columns.Contains(coloana.ColumnName) Then
                        randList(coloana.ColumnName) = randResursa(coloana.ColumnName)
                    End If
                    If CLng(randResursa("codNod")) < 4000000000000000 Then
                        randTree(coloana.ColumnName) = randResursa(coloana.ColumnName)
                    End If
                Next
                _dtList.AddTreeViewSourceRow(randList)
                If CLng(randResursa("codNod")) < 4000000000000000 Then
                    _dtTree.AddTreeViewSourceRow(randTree)
                End If
            Next
        End If
    End Sub

End Class
