' Lets the user pick an investment node from a tree so its options can be taken over. The
' constructor copies the supplied rows into a private table, then MySetup removes top-level rows
' of other collections and binds the rest to the tree. OK accepts only a node at the Investitie
' level, stores its node code in codInvestitieSelectat and closes with DialogResult.OK for the
' caller to read.
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Public Class frmAtasareOptiuniDinSabloane
    Private _tblTree As DSDate.TreeViewSourceDataTable
    Private _tipFereastra As enum_TipFereastraInvestitii


    ''' <summary>
    ''' Cod investitie de unde se vor prelua optiunile
    ''' </summary>
    Private _nodulSelectat As Long = 0


    Private nod As Long
    Public Property codInvestitieSelectat As Long
        Get
            Return nod
        End Get
        Set(ByVal value As Long)
            nod = value
        End Set
    End Property

    Public Sub New(ByVal dsDateTreeViewSource As DSDate.TreeViewSourceDataTable, ByVal tipFereastra As enum_TipFereastraInvestitii)

        InitializeComponent()

        ' Rows are copied into a new table, so the deletions in MySetup leave the caller's table
        ' unchanged.
        _tblTree = New DSDate.TreeViewSourceDataTable

        Dim dr As DataRow
        For Each dr In dsDateTreeViewSource.Rows
            _tblTree.ImportRow(dr)
        Next

        _tipFereastra = tipFereastra

        MySetup()
    End Sub

    Private Sub MySetup()
        pnlControale.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Dim parinteTop As Long = 0
        Dim tipColectie As enum_tipuriColectii

        ' Income keeps the income collection and Cheltuieli keeps the expense collection; any
        ' other window type leaves tipColectie at its default value.
        If _tipFereastra = enum_TipFereastraInvestitii.Income Then
            parinteTop = 13
            tipColectie = enum_tipuriColectii.InvestitiiVenitBirouProiectare
        ElseIf _tipFereastra = enum_TipFereastraInvestitii.Cheltuieli Then
            parinteTop = 12
            tipColectie = enum_tipuriColectii.InvestitiiCheltuieliBirouProiectare
        End If

        ' Select returns an array, so deleting rows inside the loop does not change the set being
        ' looped over.
        For Each dr As DSDate.TreeViewSourceRow In _tblTree.Select("TipColectie<>" & tipColectie & " AND Nivel IN(1, 1501)")  'Nivel in ( 1, 1501 )
            dr.Delete()
        Next

        ' Sorting by Pozitie and then Nivel sets the order the bound tree reads the rows in.
        _tblTree.DefaultView.Sort = "Pozitie, Nivel"

        trvInvestitii.DataSource = _tblTree
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If VerificareNodSelectat() Then
            _nodulSelectat = trvInvestitii.SelectedDataSourceNode.DataSource.codNod
            codInvestitieSelectat = _nodulSelectat
            DialogResult = DialogResult.OK
            Close()
        Else
            MessageBox.Show("Trebuie sa selectati un nod de tip Investitie")
        End If
    End Sub

    Private Function VerificareNodSelectat() As Boolean
        Dim vRez As Boolean = False

        Dim dr As DSDate.TreeViewSourceRow = Nothing
        ' With no selection, dr stays Nothing and the check returns False.
        If Not IsNothing(trvInvestitii.SelectedDataSourceNode) Then
            dr = trvInvestitii.SelectedDataSourceNode.DataSource
        End If


        If Not IsNothing(dr) Then
            If dr.Nivel = enum_NivelStructuri.Investitie Then
                vRez = True
            End If
        End If

        Return vRez
    End Function
End Class
