''' <summary>
''' A small panel with a date picker that a form shows over a grid or a tree to ask for a date.
''' OK raises ReturnData with the chosen day, which Value also gives; the form checks it and calls
''' Commit, which hides the panel. Cancel only hides it.
''' </summary>
Public Class PanDateTimePicker
    Inherits Panel

    ''' <summary>
    ''' The month nodes of the date trees are coded year * 100 + month, so March 2021 is 202103.
    ''' </summary>
    Public Class TreeInfo
        Public Shared Function getcodLuna(ByVal an As Integer, ByVal luna As Integer) As Long
            Return CLng(an) * 100 + luna
        End Function

        Public Shared Function getIndexLuna(ByVal codLuna As Long) As Integer
            Return CInt(codLuna Mod 100)
        End Function

        Public Shared Function getAnReal(ByVal codLuna As Long) As Long
            Return codLuna \ 100
        End Function

        Public Shared Function getData(ByVal codLuna As Long) As Date
            Return New Date(CInt(getAnReal(codLuna)), getIndexLuna(codLuna), 1)
        End Function
    End Class

    Public Event ReturnData(ByVal Data As Date)

    Private WithEvents _dtp As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(4, 4), .Width = 110}
    Private WithEvents _btnOK As New Button With {.Text = "OK", .Location = New Point(118, 3), .Width = 40}
    Private WithEvents _btnAnulare As New Button With {.Text = "X", .Location = New Point(160, 3), .Width = 24}

    Public Sub New()
        Me.Size = New Size(188, 30)
        Me.BorderStyle = BorderStyle.FixedSingle
        Me.Visible = False
        Me.Controls.Add(_dtp)
        Me.Controls.Add(_btnOK)
        Me.Controls.Add(_btnAnulare)
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property Value() As Date
        Get
            Return _dtp.Value.Date
        End Get
        Set(ByVal value As Date)
            If value >= _dtp.MinDate AndAlso value <= _dtp.MaxDate Then _dtp.Value = value.Date
        End Set
    End Property

    ''' <summary>
    ''' Shows the panel where it stands, with the last date chosen.
    ''' </summary>
    Public Sub Arata()
        Arata(Me.Value)
    End Sub

    Private Sub Arata(ByVal data As Date)
        Me.Value = data
        Me.Visible = True
        Me.BringToFront()
        _dtp.Focus()
    End Sub

    ''' <summary>
    ''' Shows the panel over the given cell of the grid, inside the panel's parent.
    ''' </summary>
    Public Sub Arata(ByVal data As Date, ByVal grid As DataGridView, ByVal celula As DataGridViewCell)
        If grid IsNot Nothing AndAlso celula IsNot Nothing AndAlso Me.Parent IsNot Nothing Then
            Dim zona As Rectangle = grid.GetCellDisplayRectangle(celula.ColumnIndex, celula.RowIndex, False)
            Me.Location = Me.Parent.PointToClient(grid.PointToScreen(zona.Location))
        End If
        Arata(data)
    End Sub

    ''' <summary>
    ''' Shows the panel next to the selected node of the tree, inside the panel's parent.
    ''' </summary>
    Public Sub Arata(ByVal data As Date, ByVal tree As TreeView)
        If tree IsNot Nothing AndAlso tree.SelectedNode IsNot Nothing AndAlso Me.Parent IsNot Nothing Then
            Me.Location = Me.Parent.PointToClient(tree.PointToScreen(tree.SelectedNode.Bounds.Location))
        End If
        Arata(data)
    End Sub

    ''' <summary>
    ''' Accepts the chosen day: the panel is hidden and Value keeps the day.
    ''' </summary>
    Public Sub Commit()
        Me.Visible = False
    End Sub

    Private Sub _btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnOK.Click
        RaiseEvent ReturnData(_dtp.Value.Date)
    End Sub

    Private Sub _btnAnulare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnAnulare.Click
        Me.Visible = False
    End Sub
End Class
