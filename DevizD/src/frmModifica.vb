' Text comparison makes the Select Case in the constructor case-insensitive, so "fs" selects the
' same entry as "FS".
Option Compare Text

Imports GarneTo.Utilitare


Public Class frmModifica

    Public ReadOnly Property TipPrecedenta() As String
        Get
            ' The index-to-code order here must match the order used in the constructor, so
            ' reordering the combo items breaks both mappings.
            Select Case cmbTipPrecedenta.SelectedIndex
                Case 0
                    Return "FS"
                Case 1
                    Return "FF"
                Case 2
                    Return "SF"
                Case 3
                    Return "SS"
                ' Reached for any index outside 0 to 3, such as when no item is selected, after
                ' which the caller receives an empty string.
                Case Else
                    MessageBox.Show("Caz neprevazut: " & cmbTipPrecedenta.SelectedIndex & vbCrLf & Environment.StackTrace, "Eroare programator", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return String.Empty
            End Select
        End Get
    End Property

    Public ReadOnly Property intarziere() As Integer
        Get
            Return Optim.getIntegerValue(txtIntarziere.Value)
        End Get
    End Property

    Public Sub New(ByVal denumireStart As String, ByVal denumireTarget As String, ByVal tipPrecedenta As String, ByVal intarziere As Integer)
        Call InitializeComponent()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        fromTextBox.Text = denumireStart
        toTextBox.Text = denumireTarget
        ' A code matching none of the four cases leaves the combo selection as it was.
        Select Case tipPrecedenta
            Case "FS"
                cmbTipPrecedenta.SelectedIndex = 0
            Case "FF"
                cmbTipPrecedenta.SelectedIndex = 1
            Case "SF"
                cmbTipPrecedenta.SelectedIndex = 2
            Case "SS"
                cmbTipPrecedenta.SelectedIndex = 3
        End Select
        txtIntarziere.Value = intarziere
    End Sub

End Class
