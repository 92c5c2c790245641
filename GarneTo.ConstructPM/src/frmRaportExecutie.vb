' Lets the user redistribute the quantities in an execution report file onto activities in the
' project dataset, in two directions. Report rows marked Adaugat are allocated onto activities in
' the upper tree and recorded in _dtAdaugate. Rows marked Renuntat are taken off existing resource
' attachments in the lower tree and recorded in _dtSterse. Each allocation lowers the report row's
' Realizat and each undo adds it back, so Realizat holds what is still free. _dsPM is only read
' until OK, which turns both pending tables into resources and attachments and may set the Sterge
' flag.
Imports GarneTo.Utilitare
Imports GarneTo.PMDatasets
Imports GarneTo.PMClase

Public Class frmRaportExecutie

    ''' <summary>
    ''' Project dataset supplied by the caller; the trees are built from it, and it is written only
    ''' in btnOK_Click.
    ''' </summary>
    Private _dsPM As pmDataSet
    ''' <summary>
    ''' Path of the report file; Load builds the table adapter connection from it.
    ''' </summary>
    Private _caleRE As String
    ''' <summary>
    ''' Pending changes kept in memory: _dtAdaugate holds quantities to attach per activity and
    ''' report row, and _dtSterse holds quantities to remove from existing attachments; btnOK_Click
    ''' consumes both.
    ''' </summary>
    Private _dtAdaugate, _dtSterse As DataTable
    ''' <summary>
    ''' Set only in btnOK_Click, when the user agrees to delete a report that still has unallocated
    ''' quantities; the caller reads it through Sterge.
    ''' </summary>
    Private _sterge As Boolean = False
    Public ReadOnly Property Sterge() As Boolean
        Get
            Return _sterge
        End Get
    End Property
    ''' <summary>
    ''' Tag of each activity node in the lower tree: the attachment's activity and resource ids and
    ''' its attached quantity, which caps how much Renuntat quantity can be taken off it.
    ''' </summary>
    Private Class ResAt

        Public idActivitate As Integer
        Public idResursa As Integer
        Public cant As Double
        Public Sub New(ByVal idAct As Integer, ByVal idres As Integer, ByVal cnt As Double)
            idActivitate = idAct
            idResursa = idres
            cant = cnt
        End Sub

    End Class
    ''' <summary>
    ''' Only stores its arguments and shapes the two pending tables; the report itself is read
    ''' later, in Load.
    ''' </summary>
    Public Sub New(ByVal cale As String, ByVal dsPM As pmDataSet)

        ' This call is required by the designer.
        InitializeComponent()
        _caleRE = cale
        _dsPM = dsPM
        'constructor tabela adaugate
        _dtAdaugate = New DataTable()
        ' Column order matters because btnAdaugaSus_Click adds rows as Object arrays by position,
        ' with index 0 idActivitate through index 7 UM.
        Dim dcIDACT As New DataColumn("idActivitate", Type.GetType("System.Int32"))
        Dim dcCodWin As New DataColumn("codWindoc", Type.GetType("System.Int32"))
        Dim dcTip As New DataColumn("tipResursa", Type.GetType("System.Int32"))
        Dim dcDen As New DataColumn("denumire", Type.GetType("System.String"))
        Dim dcCant As New DataColumn("cantitate", Type.GetType("System.Decimal"))
        Dim dcPret As New DataColumn("pret", Type.GetType("System.Decimal"))
        ' Holds the report row's AutoNr, so an undo can find that row again with FindByAutoNr and
        ' give back its quantity.
        Dim dcAutoNr As New DataColumn("AutoNr", Type.GetType("System.Int32"))
        Dim dcUM As New DataColumn("UM", Type.GetType("System.String"))
        _dtAdaugate.Columns.Add(dcIDACT)
        _dtAdaugate.Columns.Add(dcCodWin)
        _dtAdaugate.Columns.Add(dcTip)
        _dtAdaugate.Columns.Add(dcDen)
        _dtAdaugate.Columns.Add(dcCant)
        _dtAdaugate.Columns.Add(dcPret)
        _dtAdaugate.Columns.Add(dcAutoNr)
        _dtAdaugate.Columns.Add(dcUM)
        'constructor tabela sterse
        _dtSterse = New DataTable()
        ' Same positional rule for btnAdaugaJos_Click, with seven columns: idResursa takes the
        ' place of codWindoc and there is no UM.
        Dim dcIDACT1 As New DataColumn("idActivitate", Type.GetType("System.Int32"))
        Dim dcIDRES As New DataColumn("idResursa", Type.GetType("System.Int32"))
        Dim dcTip1 As New DataColumn("tipResursa", Type.GetType("System.Int32"))
        Dim dcDen1 As New DataColumn("denumire", Type.GetType("System.String"))
        Dim dcCant1 As New DataColumn("cantitate", Type.GetType("System.Decimal"))
        Dim dcPret1 As New DataColumn("pret", Type.GetType("System.Decimal"))
        Dim dcAutoNr1 As New DataColumn("AutoNr", Type.GetType("System.Int32"))
        _dtSterse.Columns.Add(dcIDACT1)
        _dtSterse.Columns.Add(dcIDRES)
        _dtSterse.Columns.Add(dcTip1)
        _dtSterse.Columns.Add(dcDen1)
        _dtSterse.Columns.Add(dcCant1)
        _dtSterse.Columns.Add(dcPret1)
        _dtSterse.Columns.Add(dcAutoNr1)


    End Sub
    ''' <summary>
    ''' Rebuilds the lower tree for one Renuntat report row. Each activity that has a matching
    ''' attachment (idSalvare 99, same type and resource code) becomes a node. Removals already
    ''' pending for that activity and resource are re-added as its children.
    ''' </summary>
    Private Sub UmpleTreeActivitatiResurse(ByVal codRes As Long, ByVal tipRes As TipResursa)
        Me.trvSterse.Nodes.Clear()

        Dim vects() As pmDataSet.AtasataRow
        ' Keys the activities that already have a node, so an activity appears once even when
        ' several matching attachment rows point to it; only the first row's resource and quantity
        ' go into the Tag.
        Dim ht As New Hashtable()


        vects = _dsPM.Atasata.Select("idSalvare = " & 99 & " AND  tip=" & CInt(tipRes).ToString & " AND codres = " & codRes.ToString())
        ' With no matching attachment the tree stays empty.
        If vects.Length = 0 Then Return
        For Each earow As pmDataSet.AtasataRow In vects
            If Not ht.ContainsKey(earow.idActivitate) Then
                ' A node is built only when no activity row with idSalvare 99 has codObiect equal
                ' to this activity's id; otherwise the activity is skipped.
                Dim arow() As pmDataSet.ActivitateRow = _dsPM.Activitate.Select("codObiect=" & earow.idActivitate.ToString() & " AND idSalvare=" & 99 & "")
                If arow.Length = 0 Then
                    'uneori activitatea nu este salvata in tabela locala, dar resursele sunt index by activitate
                    Dim aarow As pmDataSet.ActivitateRow = _dsPM.Activitate.FindByidActivitateidSalvare(earow.idActivitate, 99)
                    Dim tnode As New TreeNode(aarow.denumire)
                    tnode.Tag = New ResAt(aarow.idActivitate, earow.idResursa, earow.cantitate)
                    ' Children come from _dtSterse, so switching to another grid row and back does
                    ' not lose what was already distributed.
                    For Each r As DataRow In _dtSterse.Select("idActivitate= " & aarow.idActivitate.ToString & " AND idResursa = " & earow.idResursa.ToString)
                        Dim chnode As New TreeNode(r("denumire").ToString)
                        ' The child's Tag is the report row's AutoNr, which btnStergeJos_Click
                        ' reads back.
                        chnode.Tag = r("AutoNr")
                        tnode.Nodes.Add(chnode)
                    Next
                    Me.trvSterse.Nodes.Add(tnode)
                    ht.Add(earow.idActivitate, tnode)
                End If

            End If

        Next
        ht.Clear()

    End Sub
    ''' <summary>
    ''' Fills the upper tree with activities at idSalvare 99 that no activity points to through
    ''' codObiect. Each Tag is the activity id, which becomes idActivitate of the rows added to
    ''' _dtAdaugate.
    ''' </summary>
    Private Sub UmpleTreeActivitati()
        Me.trvAdaugate.Nodes.Clear()

        Dim arow() As pmDataSet.ActivitateRow


        For Each vrow As pmDataSet.ActivitateRow In _dsPM.Activitate.Select("idSalvare=" & 99 & "")
            arow = _dsPM.Activitate.Select("codObiect=" & vrow.idActivitate.ToString() & " AND idSalvare=" & 99 & "")
            If arow.Length = 0 Then
                Dim tnode As New TreeNode(vrow.denumire)
                tnode.Tag = vrow.idActivitate
                Me.trvAdaugate.Nodes.Add(tnode)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Order matters: the report table must be filled before the views are bound and before the
    ''' first SelectionChanged call reads a row.
    ''' </summary>
    Private Sub frmRaportExecutie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        taCorpDeviz.Connection = DBUtils.ConnectionFromFile(_caleRE)
        taCorpDeviz.Fill(Me.dsLocal.corpDeviz)
        dvSterse.Table = dsLocal.corpDeviz
        ' Rows whose Provenienta is A are left out of both views.
        dvSterse.RowFilter = "TipCorpDeviz='Renuntat' AND Provenienta <>'A'"


        dvAdaugate.Table = dsLocal.corpDeviz
        ' Because of Realizat>0, a fully allocated row drops out of the grid once
        ' btnAdaugaSus_Click lowers its Realizat; btnOK_Click relies on this view's count.
        dvAdaugate.RowFilter = "TipCorpDeviz='Adaugat' AND Provenienta <>'A' AND Realizat>0"
        UmpleTreeActivitati()
        ' Attached only after the views are set up, then called once by hand so the lower tree
        ' matches the grid's first current row.
        AddHandler Me.dgvSterse.SelectionChanged, AddressOf Me.dgvSterse_SelectionChanged
        Me.dgvSterse_SelectionChanged(New Object, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Uses codResursa and TipCorectat of the selected Renuntat row as the attachment's code and
    ''' type; with no current row the tree keeps its old contents.
    ''' </summary>
    Private Sub dgvSterse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.dgvSterse.CurrentRow Is Nothing Then
            Return
        Else
            Dim dsplitr As dsReorganizareActivitati.corpDevizRow
            dsplitr = CType(Me.dgvSterse.CurrentRow.DataBoundItem, DataRowView).Row
            UmpleTreeActivitatiResurse(CType(dsplitr.codResursa, Long), CType(dsplitr.TipCorectat, TipResursa))

        End If
    End Sub


    ''' <summary>
    ''' Allocates Adaugat report rows to the selected top-level activity. With several grid rows
    ''' selected, each row's whole Realizat moves without a prompt; with one, the user types a
    ''' quantity that may not exceed Realizat. Allocating the same report row to the same activity
    ''' again adds to the existing pending row instead of creating a second node.
    ''' </summary>
    Private Sub btnAdaugaSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdaugaSus.Click

        If Me.trvAdaugate.SelectedNode Is Nothing Then
            MsgBox("Selectati o activitate din partea dreapta!")
            Return
        ElseIf Not trvAdaugate.SelectedNode.Parent Is Nothing Then
            MsgBox("Selectati o activitate din partea dreapta!")
            Return
        ElseIf Me.dgvAdaugate.CurrentRow Is Nothing Then
            MsgBox("Selectati o resursa din partea stanga!")
            Return
        ElseIf dgvAdaugate.SelectedRows.Count = 0 Then
            MsgBox("Selectati o resursa din partea stanga!")
            Return

        End If
        Dim nrsel As Integer = Me.dgvAdaugate.SelectedRows.Count
        For Each dgvRow As DataGridViewRow In Me.dgvAdaugate.SelectedRows
            Dim sdrow As dsReorganizareActivitati.corpDevizRow
            sdrow = CType(dgvRow.DataBoundItem, DataRowView).Row
            If nrsel > 1 Then
                ' Merge key is activity plus AutoNr: one pending row and one child node per report
                ' row per activity.
                Dim lrow As DataRow() = Me._dtAdaugate.Select("idActivitate = " & Me.trvAdaugate.SelectedNode.Tag.ToString & " AND AutoNr = " & sdrow.AutoNr.ToString)
                If lrow.Length > 0 Then
                    lrow(0)("cantitate") = CType(lrow(0)("cantitate"), Decimal) + CDec(sdrow.Realizat)
                    ' Subtracting the value from itself leaves Realizat at 0, so the row leaves
                    ' dvAdaugate.
                    sdrow.Realizat -= CDec(sdrow.Realizat)
                Else
                    Dim tnode As New TreeNode(sdrow.Denumire)
                    tnode.Tag = sdrow.AutoNr
                    Me.trvAdaugate.SelectedNode.Nodes.Add(tnode)
                    ' Eight slots, in the column order of _dtAdaugate.
                    Dim drow As Object() = New Object(7) {}
                    drow(0) = trvAdaugate.SelectedNode.Tag
                    drow(1) = sdrow.codResursa
                    drow(2) = sdrow.TipCorectat
                    drow(3) = sdrow.Denumire
                    drow(4) = CDec(sdrow.Realizat)
                    ' Null unit prices are set to 0 on the report row itself so that the sum below
                    ' has a value.
                    If IsDBNull(sdrow("PretUnitarMaterialeMonedaLucru")) Then
                        sdrow.PretUnitarMaterialeMonedaLucru = 0
                    End If
                    If IsDBNull(sdrow("PretUnitarManoperaMonedaLucru")) Then
                        sdrow.PretUnitarManoperaMonedaLucru = 0
                    End If
                    If IsDBNull(sdrow("PretUnitarUtilajMonedaLucru")) Then
                        sdrow.PretUnitarUtilajMonedaLucru = 0
                    End If
                    If IsDBNull(sdrow("PretUnitarTransportMonedaLucru")) Then
                        sdrow.PretUnitarTransportMonedaLucru = 0
                    End If
                    ' The pending price is the sum of the four unit prices, e.g. 10 + 25 + 0 + 5
                    ' gives 40; btnOK_Click matches existing resources on this sum.
                    drow(5) = sdrow.PretUnitarManoperaMonedaLucru + sdrow.PretUnitarMaterialeMonedaLucru + sdrow.PretUnitarUtilajMonedaLucru + sdrow.PretUnitarTransportMonedaLucru
                    drow(6) = sdrow.AutoNr
                    drow(7) = sdrow.UM
                    Me._dtAdaugate.Rows.Add(drow)
                    sdrow.Realizat -= CDec(sdrow.Realizat)
                End If
            Else
                ' The prompt is pre-filled with the remaining Realizat.
                Dim inputboxcantitate As New InputBox("Cantitate " & sdrow.Denumire, "Cantitate", sdrow.Realizat, "text", 190, False)

                If inputboxcantitate.ShowDialog() = DialogResult.OK Then


                    ' Example: with Realizat 10, entering 12 is refused and nothing changes;
                    ' entering 4 leaves 6, and entering 6 later for the same activity raises the
                    ' pending row to 10 and Realizat to 0.
                    If CDbl(inputboxcantitate.Value) > sdrow.Realizat Then
                        MsgBox("Cantitatea selectata este mai mare decat cea din raportul de executie!")
                    Else
                        Dim lrow As DataRow() = Me._dtAdaugate.Select("idActivitate = " & Me.trvAdaugate.SelectedNode.Tag.ToString & " AND AutoNr = " & sdrow.AutoNr.ToString)
                        If lrow.Length > 0 Then
                            lrow(0)("cantitate") = CType(lrow(0)("cantitate"), Decimal) + CDec(CType(inputboxcantitate.Value, Decimal))
                            sdrow.Realizat -= CDec(CType(inputboxcantitate.Value, Decimal))
                        Else
                            Dim tnode As New TreeNode(sdrow.Denumire)
                            tnode.Tag = sdrow.AutoNr
                            Me.trvAdaugate.SelectedNode.Nodes.Add(tnode)
                            Dim drow As Object() = New Object(7) {}
                            drow(0) = trvAdaugate.SelectedNode.Tag
                            drow(1) = sdrow.codResursa
                            drow(2) = sdrow.TipCorectat
                            drow(3) = sdrow.Denumire
                            drow(4) = CDec(CType(inputboxcantitate.Value, Decimal))
                            If IsDBNull(sdrow("PretUnitarMaterialeMonedaLucru")) Then
                                sdrow.PretUnitarMaterialeMonedaLucru = 0
                            End If
                            If IsDBNull(sdrow("PretUnitarManoperaMonedaLucru")) Then
                                sdrow.PretUnitarManoperaMonedaLucru = 0
                            End If
                            If IsDBNull(sdrow("PretUnitarUtilajMonedaLucru")) Then
                                sdrow.PretUnitarUtilajMonedaLucru = 0
                            End If
                            If IsDBNull(sdrow("PretUnitarTransportMonedaLucru")) Then
                                sdrow.PretUnitarTransportMonedaLucru = 0
                            End If
                            drow(5) = sdrow.PretUnitarManoperaMonedaLucru + sdrow.PretUnitarMaterialeMonedaLucru + sdrow.PretUnitarUtilajMonedaLucru + sdrow.PretUnitarTransportMonedaLucru
                            drow(6) = sdrow.AutoNr
                            drow(7) = sdrow.UM
                            Me._dtAdaugate.Rows.Add(drow)
                            sdrow.Realizat -= CDec(CType(inputboxcantitate.Value, Decimal))
                        End If

                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Undoes one allocation in the upper tree: the selected child's Tag is the report row's
    ''' AutoNr, and its parent's Tag is the activity id. Each matching pending row gives its
    ''' quantity back to Realizat, so the report row shows again in dvAdaugate once Realizat is
    ''' above 0.
    ''' </summary>
    Private Sub btnStergeSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStergeSus.Click
        If Me.trvAdaugate.SelectedNode Is Nothing Then
            MsgBox("Selectati o activitate din partea dreapta!")
            Return
        ElseIf Me.trvAdaugate.SelectedNode.Parent Is Nothing Then
            MsgBox("Selectati o resursa din partea dreapta!")
            Return

        End If
        Dim idres As Integer = CInt(Me.trvAdaugate.SelectedNode.Tag)
        Dim idact As Integer = CInt(Me.trvAdaugate.SelectedNode.Parent.Tag)


        Dim alaltrow As DataRow
        For Each alaltrow In Me._dtAdaugate.Select("idActivitate = " & idact.ToString & " AND AutoNr = " & idres.ToString)
            Dim row As dsReorganizareActivitati.corpDevizRow = CType(Me.dvAdaugate.Table, dsReorganizareActivitati.corpDevizDataTable).FindByAutoNr(idres)
            row.Realizat += CDbl(alaltrow("cantitate"))

            ' Delete on a row added at run time removes it from the table, so btnOK_Click no
            ' longer sees it.
            alaltrow.Delete()
        Next
        Dim noada As TreeNode
        ' Removes the child nodes with this AutoNr under the same activity; the merge in
        ' btnAdaugaSus_Click keeps this to one node.
        For Each noada In Me.trvAdaugate.SelectedNode.Parent.Nodes
            If noada.Tag.Equals(idres) Then
                noada.Remove()
            End If
        Next noada

    End Sub

    ''' <summary>
    ''' Records that part of a Renuntat report row comes off an existing attachment, which is the
    ''' selected top-level node in the lower tree. Two caps apply. The amount cannot exceed the
    ''' row's Realizat. Together with what is already pending for the same activity and resource, it
    ''' cannot exceed the attached quantity in the node's ResAt.
    ''' </summary>
    Private Sub btnAdaugaJos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdaugaJos.Click
        If Me.trvSterse.SelectedNode Is Nothing Then
            MsgBox("Selectati o activitate din partea dreapta!")
            Return
        ElseIf Not trvSterse.SelectedNode.Parent Is Nothing Then
            MsgBox("Selectati o activitate din partea dreapta!")
            Return
        ElseIf Me.dgvSterse.CurrentRow Is Nothing Then
            MsgBox("Selectati o resursa din partea stanga!")
            Return
        ElseIf dgvSterse.SelectedRows.Count = 0 Then
            MsgBox("Selectati o resursa din partea stanga!")
            Return
        ElseIf IsDBNull(CType(Me.dgvSterse.CurrentRow.DataBoundItem, DataRowView).Row.Item("Realizat")) Then
            MsgBox("Cantitatea renuntata a fost distribuita in totalitate!")
            Return
        ElseIf CType(CType(Me.dgvSterse.CurrentRow.DataBoundItem, DataRowView).Row.Item("Realizat"), Decimal) = 0 Then
            MsgBox("Cantitatea renuntata a fost distribuita in totalitate!")
            Return

        End If
        Dim sdrow As dsReorganizareActivitati.corpDevizRow
        sdrow = CType(Me.dgvSterse.CurrentRow.DataBoundItem, DataRowView).Row
        Dim maxatasat As Double
        maxatasat = Math.Min(sdrow.Realizat, CType(Me.trvSterse.SelectedNode.Tag, ResAt).cant)

        ' The prompt is pre-filled with the row's full Realizat, even when the attachment allows
        ' less.
        Dim inputboxcantitate As New InputBox("Cantitatea la care s-a renuntat", "Cantitate", sdrow.Realizat, "text", 190, False)

        If inputboxcantitate.ShowDialog() = DialogResult.OK Then


            If CDbl(inputboxcantitate.Value) > sdrow.Realizat Then
                MsgBox("Cantitatea selectata este mai mare decat cea din raportul de executie!")
                Return
            ElseIf CDbl(inputboxcantitate.Value) + CantDistribuita(CType(Me.trvSterse.SelectedNode.Tag, ResAt)) > CType(Me.trvSterse.SelectedNode.Tag, ResAt).cant Then
                MsgBox("Cantitatea selectata este mai mare decat cea atasata!")
                Return
            Else
                Dim lrow As DataRow()

                ' Merging is keyed on the attachment's activity and resource, not on AutoNr, so
                ' different report rows aimed at one attachment add into a single pending row and
                ' child node.
                lrow = _dtSterse.Select("idActivitate = " & CType(Me.trvSterse.SelectedNode.Tag, ResAt).idActivitate.ToString & " AND idResursa = " & CType(Me.trvSterse.SelectedNode.Tag, ResAt).idResursa.ToString)
                If lrow.Length > 0 Then
                    lrow(0)("cantitate") = CType(lrow(0)("cantitate"), Double) + CDec(CType(inputboxcantitate.Value, Decimal))
                    sdrow.Realizat -= CDec(CType(inputboxcantitate.Value, Decimal))
                Else
                    Dim tnode As New TreeNode(sdrow.Denumire)
                    tnode.Tag = sdrow.AutoNr
                    Me.trvSterse.SelectedNode.Nodes.Add(tnode)

                    ' Seven slots, in the column order of _dtSterse; idActivitate and idResursa
                    ' come from the attachment, not from the report row.
                    Dim drow As Object() = New Object(6) {}
                    drow(0) = CType(Me.trvSterse.SelectedNode.Tag, ResAt).idActivitate
                    drow(1) = CType(Me.trvSterse.SelectedNode.Tag, ResAt).idResursa
                    drow(2) = sdrow.TipCorectat
                    drow(3) = sdrow.Denumire
                    drow(4) = CDec(CType(inputboxcantitate.Value, Decimal))
                    If IsDBNull(sdrow("PretUnitarMaterialeMonedaLucru")) Then
                        sdrow.PretUnitarMaterialeMonedaLucru = 0
                    End If
                    If IsDBNull(sdrow("PretUnitarManoperaMonedaLucru")) Then
                        sdrow.PretUnitarManoperaMonedaLucru = 0
                    End If
                    If IsDBNull(sdrow("PretUnitarUtilajMonedaLucru")) Then
                        sdrow.PretUnitarUtilajMonedaLucru = 0
                    End If
                    If IsDBNull(sdrow("PretUnitarTransportMonedaLucru")) Then
                        sdrow.PretUnitarTransportMonedaLucru = 0
                    End If
                    drow(5) = sdrow.PretUnitarManoperaMonedaLucru + sdrow.PretUnitarMaterialeMonedaLucru + sdrow.PretUnitarUtilajMonedaLucru + sdrow.PretUnitarTransportMonedaLucru
                    drow(6) = sdrow.AutoNr
                    Me._dtSterse.Rows.Add(drow)
                    sdrow.Realizat -= CDec(CType(inputboxcantitate.Value, Decimal))
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Sums the quantities already pending in _dtSterse for one attachment; returns 0 when there
    ''' are none.
    ''' </summary>
    Private Function CantDistribuita(ByVal ra As ResAt) As Double
        Dim total As Double = 0
        For Each r As DataRow In _dtSterse.Select("idActivitate = " & ra.idActivitate.ToString & " AND idResursa = " & ra.idResursa.ToString)
            total += CDbl(r("cantitate"))
        Next
        Return total
    End Function

    ''' <summary>
    ''' Undoes a pending removal. It finds _dtSterse rows by the parent's activity id and the
    ''' child's AutoNr, returns each quantity to the report row's Realizat, deletes the row, and
    ''' then drops the child node.
    ''' </summary>
    Private Sub btnStergeJos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStergeJos.Click
        If Me.trvSterse.SelectedNode Is Nothing Then
            MsgBox("Selectati o activitate din partea dreapta!")
            Return
        ElseIf Me.trvSterse.SelectedNode.Parent Is Nothing Then
            MsgBox("Selectati o resursa din partea dreapta!")
            Return

        End If
        Dim idres As Integer = CInt(Me.trvSterse.SelectedNode.Tag)
        Dim idact As Integer = CInt(CType(Me.trvSterse.SelectedNode.Parent.Tag, ResAt).idActivitate)


        Dim alaltrow As DataRow
        For Each alaltrow In Me._dtSterse.Select("idActivitate = " & idact.ToString & " AND AutoNr = " & idres.ToString)
            ' dvSterse.Table is the same corpDeviz table as dvAdaugate.Table, and the lookup uses
            ' AutoNr alone.
            Dim row As dsReorganizareActivitati.corpDevizRow = CType(Me.dvSterse.Table, dsReorganizareActivitati.corpDevizDataTable).FindByAutoNr(idres)
            row.Realizat += CDbl(alaltrow("cantitate"))

            alaltrow.Delete()
        Next
        Dim noada As TreeNode
        For Each noada In Me.trvSterse.SelectedNode.Parent.Nodes
            If noada.Tag.Equals(idres) Then
                noada.Remove()
            End If
        Next noada

    End Sub



    ''' <summary>
    ''' Applies the pending tables to _dsPM: additions first, then removals, then a check for
    ''' quantities still left in the report. The changes to _dsPM are made before that check, so
    ''' they stand whatever the user answers.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Salveaza resursele locale adaugate din raportul de executie
        For Each adrow As DataRow In Me._dtAdaugate.Rows

            ' se cauta o valoare in tabela de resurse care va fi atasata, daca nu exista, se insereaza

            Dim arr() As pmDataSet.ResursaRow = _dsPM.Resursa.Select("codWindoc = " & adrow("codWindoc").ToString & " AND tip = " & adrow("tipResursa").ToString & " AND pret=" & PMClase.Utils.DecimalToString(CType(adrow("pret"), Decimal)))
            Dim r As PMClase.Resursa

            ' A resource with the same codWindoc, type and summed price is reused; otherwise a new
            ' one is built from the pending row and saved. DecimalToString turns the price into
            ' the text used in the filter.
            If arr.Length > 0 Then

                r = PMClase.Resursa.GetResursa(arr(0).idResursa, 99, True, Me._dsPM.Resursa)

            Else

                r = PMClase.Resursa.NewResursa(True, Me._dsPM.Resursa)
                r.Pret = CType(adrow("pret"), Decimal)
                r.CodWindoc = CInt(adrow("codWindoc"))
                r.Denumire = adrow("denumire").ToString
                r.Tip = CInt(adrow("tipResursa"))
                r.UM = adrow("UM").ToString
                r.Save()

            End If
            'pentru fiecare resursa adaugata se actualizeaza legaturile
            Dim act As PMClase.Activitate = PMClase.Activitate.GetActivitate(CInt(adrow("idActivitate")), True, Me._dsPM.Activitate, True, False, 99)

            ' Attaches the resource to the activity with the pending quantity and saves; this runs
            ' once per pending row, so one activity may be loaded and saved several times.
            act.Resurse.Ataseaza(r.IDResursa, CDec(adrow("cantitate")))
            act.Save()


        Next


        'Continua cu cele sterse, caare nu vor aparea in urma salvarii
        For Each dRow As DataRow In Me._dtSterse.Rows
            ' The attachment is looked up by activity, resource and idSalvare 99.
            Dim rowatasat As pmDataSet.AtasataRow = Me._dsPM.Atasata.FindByidActivitateidResursaidSalvare(CInt(dRow("idActivitate")), CInt(dRow("idResursa")), 99)
            ' Example: attached 5, removing 3 leaves 2; removing 5 or more deletes the attachment.
            If rowatasat.cantitate > CDbl(dRow("cantitate")) Then
                rowatasat.cantitate -= CDbl(dRow("cantitate"))
            Else
                rowatasat.Delete()
            End If



        Next
        ' Rows still in dvAdaugate mean some Adaugat quantity was never allocated; Yes sets the
        ' flag, and No returns with it unset.
        If Me.dvAdaugate.Count > 0 Then

            If MsgBox("Au ramas resurse din raport nealocate! Stergeti raportul de executie?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me._sterge = True
            Else
                Return
            End If
        Else
            ' Otherwise the Renuntat grid is scanned; the first row with Realizat above 0 asks the
            ' same question and ends the scan whatever the answer.
            For Each dgv As DataGridViewRow In Me.dgvSterse.Rows
                If Not IsDBNull(CType(dgv.DataBoundItem, DataRowView).Row.Item("Realizat")) AndAlso CType(CType(dgv.DataBoundItem, DataRowView).Row.Item("Realizat"), Decimal) > 0 Then
                    If MsgBox("Au ramas resurse din raport nealocate! Stergeti raportul de executie?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Me._sterge = True
                    End If
                    Return
                End If
            Next dgv
        End If
    End Sub
End Class
