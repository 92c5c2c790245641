''' <summary>
''' Holds one undo snapshot: a named dsUndoLista with two code strings, plus the grid position that
''' setCurrentRowSelectedIndex fills in after construction.
''' </summary>
Public Class clsUndoListaPoint

    ''' <summary>
    ''' Set once, when the object is created.
    ''' </summary>
    Public OraAdaugareUndoPoint As Date = Now 'nu o umplem, o facem default de initializare

    Public DsUndo As dsUndoLista

    Public Denumire As String

    Public CoduriDeviz As String
    Public CoduriDecont As String

    Public IndexPrimaLinieVizibila As Integer

    Public IndexCurrentRow As Integer
    Public IndexLiniiSelectate As New List(Of Integer)

    Public Sub New(ByVal denumire As String, ByRef dsUndo As dsUndoLista, ByVal coduriDeviz As String, ByVal coduriDecont As String)
        Me.Denumire = denumire
        Me.DsUndo = dsUndo
        Me.CoduriDeviz = coduriDeviz
        Me.CoduriDecont = coduriDecont
    End Sub


    ''' <summary>
    ''' Until this is called, both indexes stay 0 and the selection list is empty.
    ''' </summary>
    Public Sub setCurrentRowSelectedIndex(ByVal indexPrimaLinieVizibila As Integer, ByVal indexCurrentRow As Integer, ByVal indexLiniiSelectate As List(Of Integer))
        Me.IndexPrimaLinieVizibila = indexPrimaLinieVizibila

        Me.IndexCurrentRow = indexCurrentRow
        ' The caller's list is kept as is, not copied, so later edits to it change this snapshot.
        Me.IndexLiniiSelectate = indexLiniiSelectate
    End Sub

End Class
