Partial Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

    Public WithEvents txtToneTransportate As GarneTo.Utilitare.NumericTextBox
    Public WithEvents txtKmParcursi As GarneTo.Utilitare.NumericTextBox
    Public WithEvents txtCapacitateAuto As GarneTo.Utilitare.NumericTextBox
    Public WithEvents txtConsumCarburant As GarneTo.Utilitare.NumericTextBox
    Public WithEvents txtOreFunctionare As GarneTo.Utilitare.NumericTextBox
    Public WithEvents txtPretCarburant As GarneTo.Utilitare.NumericTextBox
    Public WithEvents txtPretManoperaTRA As GarneTo.Utilitare.NumericTextBox
    Public WithEvents txtCheltuieliTransport As GarneTo.Utilitare.NumericTextBox
    Private WithEvents rbtAlias As System.Windows.Forms.RadioButton
    Private WithEvents rbtPretCalculatTransport As System.Windows.Forms.RadioButton
    Public WithEvents txtCursEuro As GarneTo.Utilitare.NumericTextBox
    Public WithEvents txtCantitate As GarneTo.Utilitare.NumericTextBox

#Region " Code "
    ''' <summary>
    ''' Shared registry holding at most one window per list, matched by reference. A window leaves
    ''' it when it closes; a disposed one still found is replaced when getInstance is next called
    ''' for the same list.
    ''' </summary>
    Private Shared aaa As New List(Of frm_Caracteristici_2012)
    Private Shared NumarLiniiLimitareFill As Integer = 100
    Public Shared Function getInstance(ByRef lista As frmLista_2012) As frm_Caracteristici_2012
        Dim gasit As frm_Caracteristici_2012 = Nothing
        For Each frm_c_2012 As frm_Caracteristici_2012 In aaa
            ' Matching uses Is, so only the exact list object finds its window. Another list with
            ' equal content gets its own window. The first match ends the search.
            If frm_c_2012._lista Is lista Then gasit = frm_c_2012 : Exit For
        Next
        ' No window was found, so one is created for this list and registered. The Remove here
        ' finds no entry to take out.
        If gasit Is Nothing Then
            aaa.Remove(gasit) : gasit = New frm_Caracteristici_2012(lista) : aaa.Add(gasit)
        ElseIf gasit.IsDisposed Then
            aaa.Remove(gasit) : gasit = New frm_Caracteristici_2012(lista) : aaa.Add(gasit)
        End If
        ' The caller gets an undisposed window, but it may not be visible yet.
        Return gasit
    End Function

    ''' <summary>
    ''' Reports only whether the registry holds an entry for the list; a window leaves it when it
    ''' closes.
    ''' </summary>
    Public Shared Function isInstanced(ByVal lista As frmLista_2012) As Boolean
        For Each frm_c_2012 As frm_Caracteristici_2012 In aaa
            If frm_c_2012._lista Is lista Then Return True
        Next
        Return False
    End Function
#End Region
End Class
