''' <summary>
''' One undo step of the estimate editor: a copy of the estimate's tables and where the grid stood
''' (first visible row, current row, selected rows) when the step was taken.
''' </summary>
Public Class clsUndoDevizPoint

    ''' <summary>
    ''' The initializer runs per instance, so this holds the moment the step was built.
    ''' </summary>
    Public OraAdaugareUndoPoint As Date = Now

    Public DsUndo As dsUndoDeviz

    Public Denumire As String

    Public IndexPrimaLinieVizibila As Integer

    Public IndexCurrentRow As Integer
    Public IndexLiniiSelectate As New List(Of Integer)

    Public Sub New(ByVal denumire As String, ByRef dsUndo As dsUndoDeviz)
        Me.Denumire = denumire
        Me.DsUndo = dsUndo
    End Sub

    Public Sub setCurrentRowSelectedIndex(ByVal indexPrimaLinieVizibila As Integer, ByVal indexCurrentRow As Integer, ByVal indexLiniiSelectate As List(Of Integer))
        Me.IndexPrimaLinieVizibila = indexPrimaLinieVizibila
        Me.IndexCurrentRow = indexCurrentRow
        Me.IndexLiniiSelectate = indexLiniiSelectate
    End Sub

End Class
