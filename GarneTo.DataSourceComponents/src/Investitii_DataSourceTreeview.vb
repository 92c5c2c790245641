''' <summary>
''' The tree of investments, objects, estimates and settlements: a dataSourceTreeView that shows
''' the icons of ilstFolder and the rows' tooltips, and tells how deep and how wide it is.
''' </summary>
Public Class Investitii_DataSourceTreeview
    Inherits dataSourceTreeView

    ''' <summary>
    ''' The icons of the tree; the first ones stand in the order of Fisiere.enum_NivelFisier.
    ''' </summary>
    Public ReadOnly ilstFolder As ImageList

    Private Const NumarImagini As Integer = 32

    Public Sub New()
        MyBase.New()
        ilstFolder = New ImageList
        ilstFolder.ColorDepth = ColorDepth.Depth32Bit
        ilstFolder.ImageSize = New Size(16, 16)
        For i As Integer = 0 To NumarImagini - 1
            ilstFolder.Images.Add(desenImagine(i))
        Next
        Me.ImageList = ilstFolder
        Me.ShowNodeToolTips = True
    End Sub

    ''' <summary>
    ''' A small folder drawn in the colour of its kind: folder, investment, object, estimate,
    ''' settlement, then a spread of hues for the other indexes.
    ''' </summary>
    Private Shared Function desenImagine(ByVal index As Integer) As Bitmap
        Dim culori() As Color = {Color.Goldenrod, Color.Navy, Color.DarkGreen, Color.Blue, Color.Maroon}
        Dim culoare As Color
        If index < culori.Length Then
            culoare = culori(index)
        Else
            culoare = Color.FromArgb(255, (index * 53) Mod 200, (index * 97) Mod 200, (index * 151) Mod 200)
        End If
        Dim imagine As New Bitmap(16, 16)
        Using g As Graphics = Graphics.FromImage(imagine)
            g.Clear(Color.Transparent)
            Using pensula As New SolidBrush(culoare)
                g.FillRectangle(pensula, 1, 3, 6, 2)
                g.FillRectangle(pensula, 1, 4, 14, 10)
            End Using
            g.DrawRectangle(Pens.Black, 1, 4, 13, 9)
        End Using
        Return imagine
    End Function

    ''' <summary>The depth of the deepest node, 0 for the top nodes, -1 for an empty tree.</summary>
    Public ReadOnly Property MaxLevel() As Integer
        Get
            Return nivelMaxim(Me.Nodes)
        End Get
    End Property

    ''' <summary>The most children any node has (the top nodes counted as children of the tree).</summary>
    Public ReadOnly Property MaxNumberOfChildrenPerNode() As Integer
        Get
            Return numarMaximCopii(Me.Nodes)
        End Get
    End Property

    Private Shared Function nivelMaxim(ByVal noduri As TreeNodeCollection) As Integer
        Dim maxim As Integer = -1
        For Each nod As TreeNode In noduri
            maxim = Math.Max(maxim, Math.Max(nod.Level, nivelMaxim(nod.Nodes)))
        Next
        Return maxim
    End Function

    Private Shared Function numarMaximCopii(ByVal noduri As TreeNodeCollection) As Integer
        Dim maxim As Integer = noduri.Count
        For Each nod As TreeNode In noduri
            maxim = Math.Max(maxim, numarMaximCopii(nod.Nodes))
        Next
        Return maxim
    End Function

End Class
