' Lets the user pick a node of a required tree level as the target of an import. The constructor
' stores the level, the node-type label, the restriction flag and the window type before MySetup
' runs, because MySetup reads all four to build the SQL, filter rows and write the title. MySetup
' fills a TreeViewSourceDataTable from the database, binds it to trvDevize, removes two top-level
' nodes and sets icons on the first root's children. The accept handler checks the selected node's
' level and exposes its code through _codNodSelectat with DialogResult OK.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Public Class frmSelectieNod


    Sub New(ByVal nivel As Int64, ByVal tipNod As String, Optional ByVal cuRestrictie As Boolean = False, Optional ByVal tipFereastraInvestitii As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Normal)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _nivelNod = nivel
        _tipNod = tipNod
        _cuRestrictie = cuRestrictie
        _tipFereastraInvestitii = tipFereastraInvestitii

        ' Add any initialization after the InitializeComponent() call.
        MySetup()

    End Sub

    Dim _tblTree As New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
    Dim _nod As DataSourceTreeNode

    Dim _dtTree As DSDate.TreeViewSourceDataTable

    Dim _nivelNod As Int64

    ''' <summary>
    ''' Stays 0 unless btnAccepta_Click accepts a node; then it holds that node's codNod.
    ''' </summary>
    Public _codNodSelectat As Int64 = 0

    Dim _tipNod As String = ""

    Dim _cuRestrictie As Boolean = False
    Dim _tipFereastraInvestitii As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Normal
    Private Sub MySetup()
        lblTitlu.Text = "Selectati " & _tipNod & " in care doriti sa se faca importul"

        Dim sql As String = UtilInv.getSQLSFillInvestitii(False, _cuRestrictie, _tipFereastraInvestitii, True, False, "", True, False)
        Dim daTree As SqlDataAdapter = New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        _dtTree = New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
        _dtTree.Clear()
        daTree.Fill(_dtTree)
        ' Below level 2, rows whose Denumire starts with "#" and whose Nivel lies between 1 and 99
        ' are marked deleted before the table is bound to the tree, so they are not offered; at
        ' level 2 or higher they are kept.
        If (_nivelNod < 2) Then
            Dim drl() As DataRow = _dtTree.Select("Denumire LIKE '#%' AND Nivel<" & 100 & " AND Nivel>" & 0)
            For Each dr In drl
                dr.Delete()
            Next
        End If
        trvDevize.DataSource = _dtTree

        'stergerea colectiei si subcolectiei din namespace
        Dim nodColectieFoaie As TreeNode = Nothing
        Dim nodSubcolectieFoaie As TreeNode = Nothing
        For Each nodP As TreeNode In trvDevize.Nodes
            ' Top-level nodes with codNod 5 or 3 are only remembered here and removed after the
            ' loop, so the Nodes collection is not changed while it is being enumerated.
            If CType(nodP, DataSourceTreeNode).DataSource.codNod = 5 Then
                nodSubcolectieFoaie = nodP
            End If
            If CType(nodP, DataSourceTreeNode).DataSource.codNod = 3 Then
                nodColectieFoaie = nodP
            End If
        Next

        If nodColectieFoaie IsNot Nothing Then
            trvDevize.Nodes.Remove(nodColectieFoaie)
        End If

        If nodSubcolectieFoaie IsNot Nothing Then
            trvDevize.Nodes.Remove(nodSubcolectieFoaie)
        End If


        ' Requires at least one root left after the removals, since Nodes(0) throws otherwise.
        ' Children with TipColectie 5 or 3 get one image when they have child nodes and another
        ' when empty, e.g. a type 5 node with two children gets 20 and an empty one gets 19.
        For Each nod As DataSourceTreeNode In trvDevize.Nodes(0).Nodes
            If nod.DataSource.TipColectie = 5 Then
                If (nod.Nodes.Count > 0) Then
                    nod.DataSource.ImageIndex = 20
                    nod.DataSource.SelectedImageIndex = 20
                Else
                    nod.DataSource.ImageIndex = 19
                    nod.DataSource.SelectedImageIndex = 19
                End If
            ElseIf (nod.DataSource.TipColectie = 3) Then
                If (nod.Nodes.Count > 0) Then
                    nod.DataSource.ImageIndex = 15
                    nod.DataSource.SelectedImageIndex = 15
                Else
                    nod.DataSource.ImageIndex = 14
                    nod.DataSource.SelectedImageIndex = 14
                End If
            End If
        Next

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

    End Sub

    Private Sub btnAccepta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccepta.Click
        If trvDevize.SelectedNode Is Nothing Then
            MessageBox.Show("Nu ati selectat nici un nod!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' And binds tighter than OrElse, so a node is accepted when its level equals _nivelNod, or
        ' when _nivelNod is 2 and it is a root whose Denumire starts with "#". With _nivelNod 2, a
        ' level-0 node "#A" passes while a level-1 node fails.
        If (CType(trvDevize.SelectedDataSourceNode, TreeNode).Level = _nivelNod OrElse _nivelNod = 2 And CType(trvDevize.SelectedDataSourceNode, TreeNode).Level = 0 And trvDevize.SelectedDataSourceNode.DataSource.Denumire.StartsWith("#")) Then
            Me._codNodSelectat = trvDevize.SelectedDataSourceNode.codNod
            ' Setting DialogResult closes a modally shown form, letting the caller read
            ' _codNodSelectat; on rejection the dialog stays open for another choice.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("Nu ati selectat nici un nod de tip """ & _tipNod & """.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    Public Shared Sub Afiseaza(ByVal nivel As Int64, ByVal tipNod As String, ByVal cuRestrictie As Boolean, ByVal tipFereastraInvestitii As enum_TipFereastraInvestitii)
        ' The constructor alone loads, filters and binds the tree through MySetup.
        Dim f As New frmSelectieNod(nivel, tipNod, cuRestrictie, tipFereastraInvestitii)

    End Sub
End Class
