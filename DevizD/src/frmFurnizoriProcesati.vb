' Shows the distinct supplier names from an imported table in a tree and lets the user settle each
' one against the partners table loaded from the database. Selecting a supplier filters the
' partner grid by name. The tree's context menu marks the supplier as a new partner. The grid's
' context menu matches it to the current grid row. Each settled supplier is removed from the tree.
' The OK button publishes both result sets through the two properties and closes with DialogResult
' OK. Option Compare Text makes every "=" string test below case-insensitive, including the checks
' against the root node text.
Option Compare Text

Imports GarneTo.Utilitare

Public Class frmFurnizoriProcesati
    ''' <summary>
    ''' Imported data; it must contain a "Lista" table with a "Furnizor" column.
    ''' </summary>
    Dim datasetExcel As New DataSet
    ''' <summary>
    ''' Its first table feeds the grid and must supply the Denumire, CodPartener and Contact columns
    ''' that the handlers read.
    ''' </summary>
    Dim datasetDinBaza As New DataSet
    ''' <summary>
    ''' Working set of suppliers marked as new, with the name as both key and value; the caller sees
    ''' it only after OK.
    ''' </summary>
    Dim dtTabelParteneriNoiHash As Hashtable
    ''' <summary>
    ''' Despite its name, a DataSet holding one "Parteneri" table of matched suppliers.
    ''' </summary>
    Dim dtTabelParteneriExistentiHash As DataSet
    ''' <summary>
    ''' Backing fields for the properties; they stay empty unless btnOk_Click replaces them.
    ''' </summary>
    Dim _hashParteneriNoi As New Hashtable
    Dim _parteneriexistenti As New DataSet

#Region "Proprietati"
    Public Property ParteneriNoi() As Hashtable
        Get
            Return _hashParteneriNoi
        End Get
        Set(ByVal value As Hashtable)
            _hashParteneriNoi = value
        End Set
    End Property

    Public Property ParteneriExistenti() As DataSet
        Get
            Return _parteneriexistenti
        End Get
        Set(ByVal value As DataSet)
            _parteneriexistenti = value
        End Set
    End Property


#End Region


    Public Sub New(ByRef dataset As DataSet, ByRef datasetbaza As DataSet)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        datasetExcel = dataset
        datasetDinBaza = datasetbaza
        ' The root must exist before mySetup runs, because incarcaTree adds under Nodes(0); its
        ' text is the marker every handler tests for "no supplier selected".
        trvFurnizoriExcel.Nodes.Add("Furnizori Importati")
        dtTabelParteneriNoiHash = New Hashtable
        dtTabelParteneriExistentiHash = New DataSet
        dtTabelParteneriExistentiHash.Tables.Add("Parteneri")
        addColoaneDatasetParteneriExistenti()
        mySetup()
    End Sub

    Private Sub mySetup()
        incarcaTree()
        dgvFurnizoriEchivalenti.DataSource = datasetDinBaza.Tables(0).DefaultView
    End Sub

    Private Sub addColoaneDatasetParteneriExistenti()
        ' Int64 matches the Long conversion done in cmsEchivalare_Click.
        dtTabelParteneriExistentiHash.Tables("Parteneri").Columns.Add("CodPartener", Type.GetType("System.Int64"))
        dtTabelParteneriExistentiHash.Tables("Parteneri").Columns.Add("Denumire", Type.GetType("System.String"))
        dtTabelParteneriExistentiHash.Tables("Parteneri").Columns.Add("Contact", Type.GetType("System.String"))
        dtTabelParteneriExistentiHash.Tables("Parteneri").Columns.Add("PartenerExcel", Type.GetType("System.String"))
    End Sub

    Private Sub incarcaTree()
        'incarc in tree furnizorii distincti
        Dim row As DataRow
        Dim exista As Boolean
        Dim nod As TreeNode
        For Each row In datasetExcel.Tables("Lista").Rows
            ' Deleted rows are skipped because reading their items raises an exception.
            If row.RowState <> DataRowState.Deleted Then
                exista = False
                If trvFurnizoriExcel.Nodes(0).Nodes.Count = 0 Then
                    exista = False
                Else
                    ' Linear scan of the existing children with lowercase comparison, so "ABC SRL"
                    ' and "abc srl" give one node that keeps the first spelling seen.
                    For Each nod In trvFurnizoriExcel.Nodes(0).Nodes
                        If nod.Text.ToLower = row.Item("Furnizor").ToString.ToLower Then
                            exista = True
                        End If
                    Next
                End If
                If exista = False Then
                    trvFurnizoriExcel.Nodes(0).Nodes.Add(row.Item("Furnizor").ToString)
                End If
            End If
        Next
        ' Selecting the root raises AfterSelect, whose handler clears the grid filter so the grid
        ' starts unfiltered.
        trvFurnizoriExcel.SelectedNode = trvFurnizoriExcel.Nodes(0)
    End Sub

    Private Sub incarcaGrid(ByVal nodSelectat As TreeNode)
        If nodSelectat.Text = "Furnizori Importati" Then
            datasetDinBaza.Tables(0).DefaultView.RowFilter = ""
        Else
            ' Single quotes are doubled so the name stays a valid RowFilter string literal.
            Dim textFiltru As String = trvFurnizoriExcel.SelectedNode.Text.Replace("'", "''")
            ' Names shorter than 2 characters, with no space, or whose first space is before the
            ' third character use only the full-text pattern. This keeps IndexOf(" ") at 2 or more,
            ' so the Substring length below is never zero or negative.
            If trvFurnizoriExcel.SelectedNode.Text.Length < 2 OrElse trvFurnizoriExcel.SelectedNode.Text.IndexOf(" ") < 2 Then
                datasetDinBaza.Tables(0).DefaultView.RowFilter = "Denumire LIKE '%" & textFiltru & "%'"
                Exit Sub
            End If
            ' Example: "Alfa Construct SRL" has its first space at 4, so Substring(0, 3) gives
            ' "Alf" and the filter matches '%Alfa Construct SRL%' or '%Alf%'.
            datasetDinBaza.Tables(0).DefaultView.RowFilter = "Denumire LIKE '%" & textFiltru & "%'" & " OR Denumire LIKE '%" & trvFurnizoriExcel.SelectedNode.Text.Substring(0, trvFurnizoriExcel.SelectedNode.Text.IndexOf(" ") - 1).Replace("'", "''") & "%'"
        End If
    End Sub


    Private Sub trvFurnizoriExcel_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvFurnizoriExcel.AfterSelect
        incarcaGrid(trvFurnizoriExcel.SelectedNode)
    End Sub

    Private Sub cmsTree_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTree.Opening
        ' The root is not a supplier, so the menu item is greyed out for it.
        If trvFurnizoriExcel.SelectedNode.Text = "Furnizori Importati" Then
            cmsAddPartenerNou.Enabled = False
        Else
            cmsAddPartenerNou.Enabled = True
        End If

    End Sub

    Private Sub cmsAddPartenerNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsAddPartenerNou.Click
        If trvFurnizoriExcel.SelectedNode.Text = "Furnizori Importati" Then Exit Sub
        ' Hashtable.Add throws on a duplicate key; removing the node next keeps the same name from
        ' being added twice.
        dtTabelParteneriNoiHash.Add(trvFurnizoriExcel.SelectedNode.Text, trvFurnizoriExcel.SelectedNode.Text)
        trvFurnizoriExcel.SelectedNode.Remove()
        ' Reselecting the root clears the grid filter through AfterSelect.
        trvFurnizoriExcel.SelectedNode = trvFurnizoriExcel.Nodes(0)
    End Sub

    Private Sub cmsGrid_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsGrid.Opening
        If trvFurnizoriExcel.SelectedNode.Text = "Furnizori Importati" Then
            cmsEchivalare.Enabled = False
        Else
            cmsEchivalare.Enabled = True
        End If
    End Sub

    Private Sub cmsEchivalare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsEchivalare.Click
        If trvFurnizoriExcel.SelectedNode.Text = "Furnizori Importati" Then Exit Sub
        If dgvFurnizoriEchivalenti.CurrentRow Is Nothing Then Exit Sub
        ' The current row's CodPartener must hold a number convertible to Long.
        Dim codpartener As Long = CType(dgvFurnizoriEchivalenti.CurrentRow.Cells("CodPartener").Value, Long)
        Dim denumire As String = dgvFurnizoriEchivalenti.CurrentRow.Cells("Denumire").Value.ToString
        Dim contact As String = dgvFurnizoriEchivalenti.CurrentRow.Cells("Contact").Value.ToString
        Dim partenerExcel As String = trvFurnizoriExcel.SelectedNode.Text.ToString
        ' Rows.Add with no values appends a row of defaults, which the next lines fill in.
        Dim row As DataRow = CType(dtTabelParteneriExistentiHash.Tables("Parteneri").Rows.Add, DataRow)
        row("CodPartener") = codpartener
        row("Denumire") = denumire
        row("Contact") = contact
        row("PartenerExcel") = partenerExcel
        ' The matched supplier leaves the tree, so it cannot also be marked as new.
        trvFurnizoriExcel.SelectedNode.Remove()
        trvFurnizoriExcel.SelectedNode = trvFurnizoriExcel.Nodes(0)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Results reach the properties only here.
        ParteneriNoi = dtTabelParteneriNoiHash
        ParteneriExistenti = dtTabelParteneriExistentiHash
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without copying the working sets, so the properties keep their initial empty
        ' values.
        Me.Dispose()
    End Sub


End Class
