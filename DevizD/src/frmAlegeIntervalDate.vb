' Lets the user pick a date interval: the constructor loads two pickers, each picker's change
' handler copies its value into a field, and the caller reads Din and PanaIn after the filter
' button closes the dialog with OK.
Option Compare Text

Public Class frmAlegeIntervalDate
    Private _din As Date = Date.Now
    Private _panaIn As Date = Date.Now
    Public Sub New(ByVal din As Date, ByVal panaIn As Date)
        ' Apel necesar pentru implementarea Windows Form Designer.
        InitializeComponent()

        ' Setting a picker's Value raises its ValueChanged handler when the value changes, which
        ' stores it in _din or _panaIn.
        dtpStart.Value = din
        dtpFinish.Value = panaIn

        'culoarea de fundal
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    Public ReadOnly Property Din() As Date
        Get
            Return _din
        End Get
    End Property
    Public ReadOnly Property PanaIn() As Date
        Get
            Return _panaIn
        End Get
    End Property

    Private Sub btnFiltreaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltreaza.Click
        ' Assigning DialogResult closes a form shown with ShowDialog and returns OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub dtpStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStart.ValueChanged
        _din = dtpStart.Value
    End Sub

    Private Sub dtpFinish_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFinish.ValueChanged
        _panaIn = dtpFinish.Value
    End Sub
End Class
