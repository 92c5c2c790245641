Imports System.ComponentModel

''' <summary>
''' A TreeView bound to a DSDate.TreeViewSource table. Each row becomes a DataSourceTreeNode under
''' the node of its codParinte; rows whose codParinte is codParinteTop are the top nodes. Siblings
''' follow OrdonareNoduriInParinte (Pozitie by default). The label is Denumire, preceded by WBS,
''' the position and Simbol as the Afiseaza* switches ask. Rows added, changed or deleted in the
''' table after binding are shown at once, and ticking a node writes its Checked column.
''' </summary>
Public Class dataSourceTreeView
    Inherits TreeView

    ''' <summary>
    ''' The kinds of node of the resources tree, as its rows carry them in their TipNod column.
    ''' </summary>
    Public Enum enTipNod As Long
        GandaEchipament = 1
        Echipamente = 11
        EchipamentSpecialitate = 111
        ListeEch = 21
        CAEN = 3
        CAEN_Materiale = 31
        CAEN_Echipamente = 311
        Manopera = 4
        COR = 41
        CORSpecialitati = 411
        GrupareUtilaje = 5
        Utilaje = 51
        GrupareTransport = 6
        Transporturi = 61
        GrupareMijlocTransport = 7
        MijlocTransport = 71
        COM = 9
        ComOferte = 91
        ComOferte_Materiale = 911
        ComOferte_Echipamente = 9111
        CPSAO = 10
        CPSAO_Utilaje = 101
        CPSAO_Utilaje_Judet = 1011
    End Enum

    Private WithEvents _dataSource As DSDate.TreeViewSourceDataTable
    Private _codParinteTop As Long = 0
    Private _ordonareNoduriInParinte As String = "Pozitie"
    Private _niveluriAscunse As String = String.Empty
    Private _afiseazaPozitieConcatenat As Boolean = False
    Private _afiseazaPozitieInParinte As Boolean = False
    Private _afiseazaSimbol As Boolean = False
    Private _afiseazaWBS As Boolean = False

    Private ReadOnly _noduri As New Dictionary(Of Long, DataSourceTreeNode)
    Private ReadOnly _coloaneSchimbate As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Private _actualizareDinCod As Boolean = False
    Private _nodColorat As TreeNode
    Private _culoareFundalNodColorat As Color
    Private _culoareScrisNodColorat As Color

    Public Sub New()
        MyBase.New()
        Me.HideSelection = False
    End Sub

#Region "Proprietati"

    ''' <summary>The table the nodes are built from. Setting it builds the tree anew.</summary>
    <DefaultValue(CType(Nothing, Object))> _
    Public Property DataSource() As DSDate.TreeViewSourceDataTable
        Get
            Return _dataSource
        End Get
        Set(ByVal value As DSDate.TreeViewSourceDataTable)
            _dataSource = value
            incarcaNoduri()
        End Set
    End Property

    ''' <summary>The codParinte of the rows shown as top nodes.</summary>
    <DefaultValue(0L)> _
    Public Property codParinteTop() As Long
        Get
            Return _codParinteTop
        End Get
        Set(ByVal value As Long)
            If _codParinteTop <> value Then
                _codParinteTop = value
                If _dataSource IsNot Nothing Then incarcaNoduri()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The sort expression of the siblings under one parent (for example "Nivel, Pozitie"). Empty
    ''' keeps the order of the table.
    ''' </summary>
    <DefaultValue("Pozitie")> _
    Public Property OrdonareNoduriInParinte() As String
        Get
            Return _ordonareNoduriInParinte
        End Get
        Set(ByVal value As String)
            _ordonareNoduriInParinte = value
            If _dataSource IsNot Nothing Then incarcaNoduri()
        End Set
    End Property

    ''' <summary>
    ''' Comma separated Nivel values whose rows, with everything under them, are not shown.
    ''' </summary>
    <DefaultValue("")> _
    Public Property NiveluriAscunse() As String
        Get
            Return _niveluriAscunse
        End Get
        Set(ByVal value As String)
            _niveluriAscunse = If(value, String.Empty)
            If _dataSource IsNot Nothing Then incarcaNoduri()
        End Set
    End Property

    ''' <summary>All the rows are loaded as nodes when the table is bound.</summary>
    <DefaultValue(True)> _
    Public Property IncarcareTreeComplet() As Boolean = True

    ''' <summary>The label starts with the row's PozitieConcatenat ("2.3.1").</summary>
    <DefaultValue(False)> _
    Public Property AfiseazaPozitieConcatenat() As Boolean
        Get
            Return _afiseazaPozitieConcatenat
        End Get
        Set(ByVal value As Boolean)
            _afiseazaPozitieConcatenat = value
            actualizeazaTexte()
        End Set
    End Property

    ''' <summary>The label starts with the row's Pozitie under its parent ("3.").</summary>
    <DefaultValue(False)> _
    Public Property AfiseazaPozitieInParinte() As Boolean
        Get
            Return _afiseazaPozitieInParinte
        End Get
        Set(ByVal value As Boolean)
            _afiseazaPozitieInParinte = value
            actualizeazaTexte()
        End Set
    End Property

    ''' <summary>The row's Simbol stands before Denumire.</summary>
    <DefaultValue(False)> _
    Public Property AfiseazaSimbol() As Boolean
        Get
            Return _afiseazaSimbol
        End Get
        Set(ByVal value As Boolean)
            _afiseazaSimbol = value
            actualizeazaTexte()
        End Set
    End Property

    ''' <summary>The row's WBS code stands first in the label.</summary>
    <DefaultValue(False)> _
    Public Property AfiseazaWBS() As Boolean
        Get
            Return _afiseazaWBS
        End Get
        Set(ByVal value As Boolean)
            _afiseazaWBS = value
            actualizeazaTexte()
        End Set
    End Property

    ''' <summary>Ticking or clearing a node does the same to every node under it.</summary>
    <DefaultValue(False)> _
    Public Property AutoCheckFii() As Boolean

    ''' <summary>A click outside every node leaves no node selected.</summary>
    <DefaultValue(False)> _
    Public Property PierdeSelectiaLaClick() As Boolean

    ''' <summary>A node whose label was edited becomes the selected node.</summary>
    <DefaultValue(False)> _
    Public Property SelectNodeAfterEdit() As Boolean

    ''' <summary>Any mouse button pressed on a node selects it, the right one too.</summary>
    <DefaultValue(False)> _
    Public Property SelectNodeOnMouseDown() As Boolean

    ''' <summary>The selected node shows its ImageIndex, not its SelectedImageIndex.</summary>
    <DefaultValue(False)> _
    Public Property SelectedNodeKeepsNodeIcon() As Boolean

    ''' <summary>The background of the selected node; Empty or Transparent leaves it alone.</summary>
    Public Property SelectedNodeBackColor() As Color = Color.Empty

    ''' <summary>The text colour of the selected node; Empty or Transparent leaves it alone.</summary>
    Public Property SelectedNodeForeColor() As Color = Color.Empty

    ''' <summary>The selected node, as the DataSourceTreeNode it is.</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property SelectedDataSourceNode() As DataSourceTreeNode
        Get
            Return TryCast(If(Me.SelectedNode, If(Me.IsHandleCreated, Nothing, _nodSelectatLaDistrugere)), DataSourceTreeNode)
        End Get
        Set(ByVal value As DataSourceTreeNode)
            Me.SelectedNode = value
        End Set
    End Property

    ''' <summary>
    ''' Mono drops the selection with the handle (a modal dialog's, as its ShowDialog returns), where
    ''' Windows keeps it for the caller that reads it then.
    ''' </summary>
    Private _nodSelectatLaDistrugere As TreeNode

    Protected Overrides Sub OnHandleDestroyed(ByVal e As EventArgs)
        _nodSelectatLaDistrugere = Me.SelectedNode
        MyBase.OnHandleDestroyed(e)
    End Sub

#End Region

#Region "Nodul selectat"

    ''' <summary>codNod of the selected node, -1 when none is selected.</summary>
    Public Function GetCodNod() As Long
        Dim nod As DataSourceTreeNode = Me.SelectedDataSourceNode
        If nod Is Nothing Then Return -1
        Return nod.codNod
    End Function

    ''' <summary>codParinte of the selected node, -1 when none is selected.</summary>
    Public Function GetCodParinte() As Long
        Dim nod As DataSourceTreeNode = Me.SelectedDataSourceNode
        If nod Is Nothing Then Return -1
        Return valoareLong(nod.DataSource, "codParinte", -1)
    End Function

    ''' <summary>
    ''' Nivel of the selected node, its depth in the tree where its row has no Nivel (the norms
    ''' catalogue's tree); -1 when none is selected.
    ''' </summary>
    Public Function GetNivel() As Long
        Dim nod As DataSourceTreeNode = Me.SelectedDataSourceNode
        If nod Is Nothing Then Return -1
        Return valoareLong(nod.DataSource, "Nivel", nod.Level)
    End Function

    ''' <summary>
    ''' The TipNod column of the selected node's row (see enTipNod), -1 when none is selected or
    ''' the table has no TipNod column.
    ''' </summary>
    Public Function GetTipNod() As Long
        Dim nod As DataSourceTreeNode = Me.SelectedDataSourceNode
        If nod Is Nothing Then Return -1
        Return valoareLong(nod.DataSource, "TipNod", -1)
    End Function

    ''' <summary>The TipNod column of the row with this code, -1 when the tree does not show it.</summary>
    Public Function GetTipNod(ByVal codNod As Long) As Long
        Dim nod As DataSourceTreeNode = getNod(codNod)
        If nod Is Nothing Then Return -1
        Return valoareLong(nod.DataSource, "TipNod", -1)
    End Function

    ''' <summary>The node of the row with this code, Nothing when the tree does not show it.</summary>
    Public Function getNod(ByVal codNod As Long) As DataSourceTreeNode
        Dim nod As DataSourceTreeNode = Nothing
        If _noduri.TryGetValue(codNod, nod) Then Return nod
        Return Nothing
    End Function

    ''' <summary>
    ''' Selects the node of the row with this code and brings it into view, expanding it when
    ''' asked. Returns False, leaving the selection as it was, when the tree does not show it.
    ''' </summary>
    Public Function selectNod(ByVal codNod As Long, Optional ByVal expandeaza As Boolean = False) As Boolean
        Dim nod As DataSourceTreeNode = getNod(codNod)
        If nod Is Nothing Then Return False
        Me.SelectedNode = nod
        nod.EnsureVisible()
        If expandeaza Then nod.Expand()
        Return True
    End Function

#End Region

#Region "Construirea nodurilor"

    ''' <summary>Builds every node anew from the table.</summary>
    Private Sub incarcaNoduri()
        Dim codSelectat As Long = Me.GetCodNod
        restaureazaCuloriSelectie()
        Me.BeginUpdate()
        Try
            Me.Nodes.Clear()
            ' Mono keeps a cleared node as the selected one, whose row the table may drop next.
            Me.SelectedNode = Nothing
            _noduri.Clear()
            If _dataSource Is Nothing Then Return

            Dim copii As New Dictionary(Of Long, List(Of DSDate.TreeViewSourceRow))
            For Each row As DSDate.TreeViewSourceRow In randuriOrdonate(String.Empty)
                If row.IscodParinteNull Then Continue For
                Dim lista As List(Of DSDate.TreeViewSourceRow) = Nothing
                If Not copii.TryGetValue(row.codParinte, lista) Then
                    lista = New List(Of DSDate.TreeViewSourceRow)
                    copii.Add(row.codParinte, lista)
                End If
                lista.Add(row)
            Next

            Dim expandate As New List(Of TreeNode)
            adaugaCopii(Me.Nodes, _codParinteTop, copii, expandate)
            For Each nod As TreeNode In expandate
                nod.Expand()
            Next
        Finally
            Me.EndUpdate()
        End Try
        If codSelectat <> -1 Then selectNod(codSelectat)
    End Sub

    Private Sub adaugaCopii(ByVal colectie As TreeNodeCollection, ByVal codParinte As Long, _
                           ByVal copii As Dictionary(Of Long, List(Of DSDate.TreeViewSourceRow)), _
                           ByVal expandate As List(Of TreeNode))
        Dim lista As List(Of DSDate.TreeViewSourceRow) = Nothing
        If Not copii.TryGetValue(codParinte, lista) Then Return
        For Each row As DSDate.TreeViewSourceRow In lista
            If _noduri.ContainsKey(row.codNod) OrElse esteAscuns(row) Then Continue For
            Dim nod As DataSourceTreeNode = creeazaNod(row)
            colectie.Add(nod)
            If valoareBoolean(row, "Expanded") Then expandate.Add(nod)
            adaugaCopii(nod.Nodes, row.codNod, copii, expandate)
        Next
    End Sub

    Private Function creeazaNod(ByVal row As DSDate.TreeViewSourceRow) As DataSourceTreeNode
        Dim nod As New DataSourceTreeNode(row)
        _noduri(row.codNod) = nod
        aplicaAspect(nod)
        Return nod
    End Function

    ''' <summary>The rows of the table in the sibling order, filtered as asked.</summary>
    Private Function randuriOrdonate(ByVal filtru As String) As List(Of DSDate.TreeViewSourceRow)
        Dim rezultat As New List(Of DSDate.TreeViewSourceRow)
        Dim randuri() As DataRow
        Try
            randuri = _dataSource.Select(filtru, If(_ordonareNoduriInParinte, String.Empty))
        Catch ex As Exception
            ' A sort naming a column the table lacks keeps the table order.
            randuri = _dataSource.Select(filtru)
        End Try
        For Each row As DataRow In randuri
            rezultat.Add(CType(row, DSDate.TreeViewSourceRow))
        Next
        Return rezultat
    End Function

    Private Function esteAscuns(ByVal row As DSDate.TreeViewSourceRow) As Boolean
        If _niveluriAscunse.Trim.Length = 0 OrElse row.IsNivelNull Then Return False
        For Each nivel As String In _niveluriAscunse.Split(","c)
            If nivel.Trim = row.Nivel.ToString Then Return True
        Next
        Return False
    End Function

    ''' <summary>Label, colour, font, icons, tooltip and tick of a node, from its row.</summary>
    Private Sub aplicaAspect(ByVal nod As DataSourceTreeNode)
        Dim row As DSDate.TreeViewSourceRow = nod.DataSource
        nod.Text = textNod(row)
        nod.Name = row.codNod.ToString
        nod.ToolTipText = valoareString(row, "ToolTip")

        Dim culoare As String = valoareString(row, "CuloareFont").Trim
        If culoare.Length > 0 Then
            Dim c As Color = Color.FromName(culoare)
            If c.IsKnownColor Then nod.ForeColor = c
        End If
        If valoareBoolean(row, "Bold") Then
            nod.NodeFont = New Font(Me.Font, FontStyle.Bold)
        ElseIf nod.NodeFont IsNot Nothing Then
            nod.NodeFont = Nothing
        End If

        Dim imagine As Long = valoareLong(row, "ImageIndex", -1)
        If imagine >= 0 Then nod.ImageIndex = CInt(imagine)
        Dim imagineSelectata As Long = valoareLong(row, "SelectedImageIndex", -1)
        If Me.SelectedNodeKeepsNodeIcon AndAlso imagine >= 0 Then
            nod.SelectedImageIndex = CInt(imagine)
        ElseIf imagineSelectata >= 0 Then
            nod.SelectedImageIndex = CInt(imagineSelectata)
        End If

        Dim bifat As Boolean = valoareBoolean(row, "Checked")
        If nod.Checked <> bifat Then
            Dim anterior As Boolean = _actualizareDinCod
            _actualizareDinCod = True
            Try
                nod.Checked = bifat
            Finally
                _actualizareDinCod = anterior
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Denumire, preceded by the WBS code, the position (concatenated, or the one under the
    ''' parent) and Simbol, each one when its switch is on and the row has it.
    ''' </summary>
    Protected Overridable Function textNod(ByVal row As DSDate.TreeViewSourceRow) As String
        Dim parti As New List(Of String)
        If _afiseazaWBS Then adaugaParte(parti, valoareString(row, "WBS"))
        If _afiseazaPozitieConcatenat Then
            adaugaParte(parti, valoareString(row, "PozitieConcatenat"))
        ElseIf _afiseazaPozitieInParinte Then
            Dim pozitie As String = valoareString(row, "Pozitie")
            If pozitie.Length > 0 Then adaugaParte(parti, pozitie & ".")
        End If
        If _afiseazaSimbol Then adaugaParte(parti, valoareString(row, "Simbol"))
        parti.Add(valoareString(row, "Denumire"))
        Return String.Join(" ", parti.ToArray)
    End Function

    Private Shared Sub adaugaParte(ByVal parti As List(Of String), ByVal valoare As String)
        If valoare.Trim.Length > 0 Then parti.Add(valoare.Trim)
    End Sub

    Private Sub actualizeazaTexte()
        If _noduri.Count = 0 Then Return
        Me.BeginUpdate()
        Try
            For Each nod As DataSourceTreeNode In _noduri.Values
                nod.Text = textNod(nod.DataSource)
            Next
        Finally
            Me.EndUpdate()
        End Try
    End Sub

    Private Shared Function valoare(ByVal row As DataRow, ByVal coloana As String) As Object
        If row Is Nothing OrElse row.RowState = DataRowState.Deleted OrElse row.RowState = DataRowState.Detached Then Return Nothing
        If Not row.Table.Columns.Contains(coloana) Then Return Nothing
        Dim v As Object = row(coloana)
        If v Is DBNull.Value Then Return Nothing
        Return v
    End Function

    Private Shared Function valoareString(ByVal row As DataRow, ByVal coloana As String) As String
        Dim v As Object = valoare(row, coloana)
        If v Is Nothing Then Return String.Empty
        Return v.ToString
    End Function

    Private Shared Function valoareLong(ByVal row As DataRow, ByVal coloana As String, ByVal implicit As Long) As Long
        Dim v As Object = valoare(row, coloana)
        If v Is Nothing Then Return implicit
        Dim rezultat As Long
        If Long.TryParse(v.ToString, rezultat) Then Return rezultat
        Return implicit
    End Function

    Private Shared Function valoareBoolean(ByVal row As DataRow, ByVal coloana As String) As Boolean
        Dim v As Object = valoare(row, coloana)
        If v Is Nothing Then Return False
        If TypeOf v Is Boolean Then Return CBool(v)
        Dim numar As Long
        If Long.TryParse(v.ToString, numar) Then Return numar <> 0
        Dim logic As Boolean
        Return Boolean.TryParse(v.ToString, logic) AndAlso logic
    End Function

#End Region

#Region "Schimbarile din tabel"

    Private Sub _dataSource_RowChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs) Handles _dataSource.RowChanged
        Dim row As DSDate.TreeViewSourceRow = CType(e.Row, DSDate.TreeViewSourceRow)
        Select Case e.Action
            Case DataRowAction.Add
                adaugaNod(row)
            Case DataRowAction.Change, DataRowAction.ChangeCurrentAndOriginal, DataRowAction.ChangeOriginal
                Dim nod As DataSourceTreeNode = Nothing
                If _noduri.TryGetValue(row.codNod, nod) AndAlso nod.DataSource Is row Then
                    Dim parinte As DataSourceTreeNode = TryCast(nod.Parent, DataSourceTreeNode)
                    Dim codParinteAfisat As Long = If(parinte Is Nothing, _codParinteTop, parinte.codNod)
                    If row.IscodParinteNull OrElse row.codParinte <> codParinteAfisat OrElse esteAscuns(row) Then
                        stergeNod(nod)
                        adaugaNod(row)
                    Else
                        aplicaAspect(nod)
                        If schimbaOrdinea() Then mutaInOrdine(nod)
                    End If
                Else
                    ' A row whose code changed, or one that had no place in the tree before.
                    For Each pereche As KeyValuePair(Of Long, DataSourceTreeNode) In New List(Of KeyValuePair(Of Long, DataSourceTreeNode))(_noduri)
                        If pereche.Value.DataSource Is row Then stergeNod(pereche.Value)
                    Next
                    adaugaNod(row)
                End If
            Case DataRowAction.Rollback
                incarcaNoduri()
        End Select
        _coloaneSchimbate.Clear()
    End Sub

    Private Sub _dataSource_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles _dataSource.ColumnChanged
        If e.Column IsNot Nothing Then _coloaneSchimbate.Add(e.Column.ColumnName)
    End Sub

    ''' <summary>
    ''' Whether a column named in OrdonareNoduriInParinte changed since the last row change, so
    ''' that a changed row may have to move among its siblings. Unknown changes count as yes.
    ''' </summary>
    Private Function schimbaOrdinea() As Boolean
        If String.IsNullOrEmpty(_ordonareNoduriInParinte) Then Return False
        If _coloaneSchimbate.Count = 0 Then Return True
        For Each parte As String In _ordonareNoduriInParinte.Split(","c)
            Dim cuvinte() As String = parte.Trim.Split(" "c)
            If cuvinte.Length > 0 AndAlso _coloaneSchimbate.Contains(cuvinte(0).Trim("["c, "]"c)) Then Return True
        Next
        Return False
    End Function

    Private Sub _dataSource_RowDeleting(ByVal sender As Object, ByVal e As DataRowChangeEventArgs) Handles _dataSource.RowDeleting
        Dim row As DSDate.TreeViewSourceRow = CType(e.Row, DSDate.TreeViewSourceRow)
        Dim nod As DataSourceTreeNode = Nothing
        If _noduri.TryGetValue(row.codNod, nod) AndAlso nod.DataSource Is row Then stergeNod(nod)
    End Sub

    Private Sub _dataSource_TableCleared(ByVal sender As Object, ByVal e As DataTableClearEventArgs) Handles _dataSource.TableCleared
        restaureazaCuloriSelectie()
        Me.Nodes.Clear()
        _noduri.Clear()
    End Sub

    ''' <summary>
    ''' Puts the node of a new row in its place among its siblings, with the rows already in the
    ''' table that hang under it.
    ''' </summary>
    Private Sub adaugaNod(ByVal row As DSDate.TreeViewSourceRow)
        If row.IscodParinteNull OrElse _noduri.ContainsKey(row.codNod) OrElse esteAscuns(row) Then Return
        Dim colectie As TreeNodeCollection
        If row.codParinte = _codParinteTop Then
            colectie = Me.Nodes
        Else
            Dim parinte As DataSourceTreeNode = getNod(row.codParinte)
            If parinte Is Nothing Then Return
            colectie = parinte.Nodes
        End If

        Dim index As Integer = pozitiaIntreFrati(row)
        Dim nod As DataSourceTreeNode = creeazaNod(row)
        colectie.Insert(Math.Min(index, colectie.Count), nod)

        For Each copil As DSDate.TreeViewSourceRow In randuriOrdonate(_dataSource.codParinteColumn.ColumnName & " = " & row.codNod.ToString)
            adaugaNod(copil)
        Next
    End Sub

    ''' <summary>Moves a node whose row changed to its place among its siblings.</summary>
    Private Sub mutaInOrdine(ByVal nod As DataSourceTreeNode)
        Dim colectie As TreeNodeCollection = If(nod.Parent Is Nothing, Me.Nodes, nod.Parent.Nodes)
        Dim index As Integer = pozitiaIntreFrati(nod.DataSource)
        If index >= colectie.Count Then index = colectie.Count - 1
        If colectie.IndexOf(nod) = index Then Return
        Dim eraSelectat As Boolean = Me.SelectedNode Is nod
        Dim eraExpandat As Boolean = nod.IsExpanded
        Me.BeginUpdate()
        Try
            nod.Remove()
            colectie.Insert(index, nod)
            If eraExpandat Then nod.Expand()
            If eraSelectat Then Me.SelectedNode = nod
        Finally
            Me.EndUpdate()
        End Try
    End Sub

    ''' <summary>How many shown siblings come before the row in the sibling order.</summary>
    Private Function pozitiaIntreFrati(ByVal row As DSDate.TreeViewSourceRow) As Integer
        Dim index As Integer = 0
        For Each frate As DSDate.TreeViewSourceRow In randuriOrdonate(_dataSource.codParinteColumn.ColumnName & " = " & row.codParinte.ToString)
            If frate Is row Then Exit For
            If _noduri.ContainsKey(frate.codNod) Then index += 1
        Next
        Return index
    End Function

    Private Sub stergeNod(ByVal nod As DataSourceTreeNode)
        scoateDinEvidenta(nod)
        If _nodColorat Is nod Then _nodColorat = Nothing
        ' Windows selects the next node, else the parent, else the previous one in place of the selected node
        ' removed; Mono's tree, its last node removed, selects none.
        Dim vecin As TreeNode = If(Me.SelectedNode Is Nothing, Nothing, If(nod.NextNode, If(nod.Parent, nod.PrevNode)))
        nod.Remove()
        If Me.SelectedNode Is Nothing AndAlso vecin IsNot Nothing Then Me.SelectedNode = vecin
    End Sub

    Private Sub scoateDinEvidenta(ByVal nod As DataSourceTreeNode)
        Dim existent As DataSourceTreeNode = Nothing
        If _noduri.TryGetValue(nod.codNod, existent) AndAlso existent Is nod Then _noduri.Remove(nod.codNod)
        For Each copil As TreeNode In nod.Nodes
            If TypeOf copil Is DataSourceTreeNode Then scoateDinEvidenta(CType(copil, DataSourceTreeNode))
        Next
    End Sub

#End Region

#Region "Evenimentele controlului"

    ''' <summary>
    ''' A tick from the user is written to the row's Checked column, and with AutoCheckFii to all
    ''' the nodes and rows under it, before the AfterCheck handlers run.
    ''' </summary>
    Protected Overrides Sub OnAfterCheck(ByVal e As TreeViewEventArgs)
        If Not _actualizareDinCod Then
            Dim nod As DataSourceTreeNode = TryCast(e.Node, DataSourceTreeNode)
            _actualizareDinCod = True
            Try
                If nod IsNot Nothing Then scrieBifa(nod)
                If Me.AutoCheckFii AndAlso e.Node IsNot Nothing Then bifeazaFii(e.Node, e.Node.Checked)
            Finally
                _actualizareDinCod = False
            End Try
        End If
        MyBase.OnAfterCheck(e)
    End Sub

    Private Sub bifeazaFii(ByVal nod As TreeNode, ByVal bifat As Boolean)
        For Each copil As TreeNode In nod.Nodes
            copil.Checked = bifat
            If TypeOf copil Is DataSourceTreeNode Then scrieBifa(CType(copil, DataSourceTreeNode))
            bifeazaFii(copil, bifat)
        Next
    End Sub

    Private Shared Sub scrieBifa(ByVal nod As DataSourceTreeNode)
        Dim row As DSDate.TreeViewSourceRow = nod.DataSource
        If row.RowState = DataRowState.Deleted OrElse row.RowState = DataRowState.Detached Then Return
        If row.IsCheckedNull OrElse row.Checked <> nod.Checked Then row.Checked = nod.Checked
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        If Me.SelectNodeOnMouseDown OrElse Me.PierdeSelectiaLaClick Then
            Dim nod As TreeNode = Me.GetNodeAt(e.X, e.Y)
            If nod IsNot Nothing Then
                If Me.SelectNodeOnMouseDown Then Me.SelectedNode = nod
            ElseIf Me.PierdeSelectiaLaClick Then
                Me.SelectedNode = Nothing
            End If
        End If
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnAfterLabelEdit(ByVal e As NodeLabelEditEventArgs)
        MyBase.OnAfterLabelEdit(e)
        If Me.SelectNodeAfterEdit AndAlso e.Node IsNot Nothing Then Me.SelectedNode = e.Node
    End Sub

    Protected Overrides Sub OnBeforeSelect(ByVal e As TreeViewCancelEventArgs)
        MyBase.OnBeforeSelect(e)
        If Not e.Cancel Then restaureazaCuloriSelectie()
    End Sub

    Protected Overrides Sub OnAfterSelect(ByVal e As TreeViewEventArgs)
        coloreazaSelectia(e.Node)
        MyBase.OnAfterSelect(e)
    End Sub

    Private Shared Function culoareFolosita(ByVal c As Color) As Boolean
        Return Not c.IsEmpty AndAlso c <> Color.Transparent
    End Function

    Private Sub coloreazaSelectia(ByVal nod As TreeNode)
        restaureazaCuloriSelectie()
        If nod Is Nothing Then Return
        If Not culoareFolosita(Me.SelectedNodeBackColor) AndAlso Not culoareFolosita(Me.SelectedNodeForeColor) Then Return
        _nodColorat = nod
        _culoareFundalNodColorat = nod.BackColor
        _culoareScrisNodColorat = nod.ForeColor
        If culoareFolosita(Me.SelectedNodeBackColor) Then nod.BackColor = Me.SelectedNodeBackColor
        If culoareFolosita(Me.SelectedNodeForeColor) Then nod.ForeColor = Me.SelectedNodeForeColor
    End Sub

    Private Sub restaureazaCuloriSelectie()
        If _nodColorat Is Nothing Then Return
        _nodColorat.BackColor = _culoareFundalNodColorat
        _nodColorat.ForeColor = _culoareScrisNodColorat
        _nodColorat = Nothing
    End Sub

#End Region

End Class
