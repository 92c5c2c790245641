''' <summary>
''' Dialog that lists rows of a caller's DataTable in a combo box, with the window caption and label
''' text passed in; double-clicking the combo box sets DialogResult to OK, which ends a ShowDialog
''' call, and the caller then reads the choice through SelectedValue or SelectedText.
''' </summary>
Public Class frmComboBox

    Public Sub New(ByVal tabelSursa As DataTable, ByVal displayMember As String, ByVal valueMember As String, ByVal titlu As String, ByVal label As String)

        ' This call is required by the designer.
        InitializeComponent()

        cmbPrincipal.DataSource = tabelSursa
        cmbPrincipal.DisplayMember = displayMember
        cmbPrincipal.ValueMember = valueMember

        Me.Text = titlu
        lblDetalii.Text = label
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub cmbPrincipal_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPrincipal.MouseDoubleClick
        ' Double-click is the only way this class sets OK.
        Me.DialogResult = DialogResult.OK
    End Sub

    Public Property SelectedValue() As Object
        Get
            ' Gives the valueMember column of the selected row.
            Return cmbPrincipal.SelectedValue
        End Get
        Set(ByVal value As Object)
            cmbPrincipal.SelectedValue = value
        End Set
    End Property

    Public Property SelectedText() As String
        Get
            Return cmbPrincipal.Text
        End Get
        Set(ByVal value As String)
            cmbPrincipal.Text = value
        End Set
    End Property

End Class
