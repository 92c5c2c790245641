''' <summary>
''' Draws one progress bar per row of its DSDate.ProgressBarSource table, top to bottom: the row's
''' Label in a column LatimeLabel pixels wide, then a bar Inaltime pixels high on CuloareFundal,
''' filled in CuloareBara for the share of ValoareActuala between ValoareMinima and ValoareMaxima.
''' Callers change the rows and call Refresh.
''' </summary>
Public Class MultiProgressBar
    Inherits Control

    Private _dataSource As DSDate.ProgressBarSourceDataTable

    Public Sub New()
        MyBase.New()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary>The rows of the bars.</summary>
    Public Property dataSource() As DSDate.ProgressBarSourceDataTable
        Get
            Return _dataSource
        End Get
        Set(ByVal value As DSDate.ProgressBarSourceDataTable)
            _dataSource = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If _dataSource Is Nothing Then Return
        Dim y As Integer = 0
        For Each row As DSDate.ProgressBarSourceRow In _dataSource.Select("", _dataSource.codProgressColumn.ColumnName)
            Dim inaltime As Integer = CInt(numar(row, _dataSource.InaltimeColumn, 20))
            Dim latimeLabel As Integer = Math.Max(0, CInt(numar(row, _dataSource.LatimeLabelColumn, 0)))
            Dim zonaLabel As New Rectangle(0, y, Math.Min(latimeLabel, Me.Width), inaltime)
            Dim zonaBara As New Rectangle(latimeLabel, y + 2, Math.Max(0, Me.Width - latimeLabel - 2), Math.Max(0, inaltime - 4))

            If Not row.IsLabelNull Then
                TextRenderer.DrawText(e.Graphics, row.Label, Me.Font, zonaLabel, Me.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            End If
            Using fundal As New SolidBrush(culoare(row, _dataSource.CuloareFundalColumn, Color.Silver))
                e.Graphics.FillRectangle(fundal, zonaBara)
            End Using
            Dim latimeUmpluta As Integer = CInt(Math.Round(zonaBara.Width * fractiune(row)))
            If latimeUmpluta > 0 Then
                Using bara As New SolidBrush(culoare(row, _dataSource.CuloareBaraColumn, Color.Green))
                    e.Graphics.FillRectangle(bara, New Rectangle(zonaBara.X, zonaBara.Y, latimeUmpluta, zonaBara.Height))
                End Using
            End If
            y += inaltime
        Next
    End Sub

    ''' <summary>
    ''' The filled share of a bar, 0 to 1: for minimum 0, maximum 200 and value 50 it is 0.25.
    ''' </summary>
    Private Function fractiune(ByVal row As DSDate.ProgressBarSourceRow) As Double
        Dim minim As Double = numar(row, _dataSource.ValoareMinimaColumn, 0)
        Dim maxim As Double = numar(row, _dataSource.ValoareMaximaColumn, 100)
        Dim actual As Double = numar(row, _dataSource.ValoareActualaColumn, minim)
        If maxim <= minim Then Return 0
        Return Math.Max(0, Math.Min(1, (actual - minim) / (maxim - minim)))
    End Function

    Private Shared Function numar(ByVal row As DataRow, ByVal coloana As DataColumn, ByVal implicit As Double) As Double
        If row.IsNull(coloana) Then Return implicit
        Return Convert.ToDouble(row(coloana))
    End Function

    Private Shared Function culoare(ByVal row As DataRow, ByVal coloana As DataColumn, ByVal implicit As Color) As Color
        If row.IsNull(coloana) Then Return implicit
        Dim c As Color = Color.FromName(row(coloana).ToString)
        If c.IsKnownColor Then Return c
        Return implicit
    End Function

End Class
