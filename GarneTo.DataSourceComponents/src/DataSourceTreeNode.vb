''' <summary>
''' A node of dataSourceTreeView: it carries the TreeViewSource row it was built from as its
''' DataSource, and that row's codNod.
''' </summary>
Public Class DataSourceTreeNode
    Inherits TreeNode

    Private _dataSource As DSDate.TreeViewSourceRow

    Public Sub New(ByVal dataSource As DSDate.TreeViewSourceRow)
        MyBase.New()
        _dataSource = dataSource
    End Sub

    ''' <summary>The row the node shows.</summary>
    Public ReadOnly Property DataSource() As DSDate.TreeViewSourceRow
        Get
            Return _dataSource
        End Get
    End Property

    ''' <summary>The code of the node's row.</summary>
    Public ReadOnly Property codNod() As Long
        Get
            Return _dataSource.codNod
        End Get
    End Property

    ''' <summary>
    ''' The labels from the top node down to this one, joined by the separator: "Investitii/Alfa".
    ''' </summary>
    Public Function GetFullPath(ByVal separator As String) As String
        Dim texte As New List(Of String)
        Dim nod As TreeNode = Me
        While nod IsNot Nothing
            texte.Insert(0, nod.Text)
            nod = nod.Parent
        End While
        Return String.Join(separator, texte.ToArray)
    End Function

End Class
