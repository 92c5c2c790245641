''' <summary>
''' A dialog for editing a project's calendar settings: the standard number of hours and which
''' weekdays are working days. The constructor copies these values from the given ProiectPM into the
''' numeric box and seven check boxes, and keeps the starting hours count. After the dialog closes,
''' callers read the choices back through the read-only properties. OK closes the dialog with
''' DialogResult.OK only when at least one day is checked.
''' </summary>
Public Class frmOptiuniCalendar
    Public ReadOnly Property NumarOreStandard() As Byte
        Get
            ' The Decimal value of the numeric box is narrowed to Byte on return.
            Return nud.Value
        End Get
    End Property
    Public ReadOnly Property Luni() As Boolean
        Get
            Return cbLuni.Checked
        End Get
    End Property
    Public ReadOnly Property Marti() As Boolean
        Get
            Return cbMarti.Checked
        End Get
    End Property
    Public ReadOnly Property Miercuri() As Boolean
        Get
            Return cbMiercuri.Checked
        End Get
    End Property
    Public ReadOnly Property Joi() As Boolean
        Get
            Return cbJoi.Checked
        End Get
    End Property
    Public ReadOnly Property Vineri() As Boolean
        Get
            Return cbVineri.Checked
        End Get
    End Property
    Public ReadOnly Property Sambata() As Boolean
        Get
            Return cbSambata.Checked
        End Get
    End Property
    Public ReadOnly Property Duminica() As Boolean
        Get
            Return cbDuminica.Checked
        End Get
    End Property

    Public Sub New(ByVal pr As ProiectPM)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nud.Value = pr.numarOreStandard
        ' Kept so that nud_Leave can restore the starting count if the box is left empty.
        _numarOreStandardInitial = pr.numarOreStandard

        cbLuni.Checked = pr.luni
        cbMarti.Checked = pr.marti
        cbMiercuri.Checked = pr.miercuri
        cbJoi.Checked = pr.joi
        cbVineri.Checked = pr.vineri
        cbSambata.Checked = pr.sambata
        cbDuminica.Checked = pr.duminica
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Me.Luni OrElse _
           Me.Marti OrElse _
           Me.Miercuri OrElse _
           Me.Joi OrElse _
           Me.Vineri OrElse _
           Me.Sambata OrElse _
           Me.Duminica _
        Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Dim rez As DialogResult = MessageBox.Show("Selectati cel putin o zi lucratoare din saptamana!", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
            ' Choosing Retry leaves DialogResult unset, so the form stays open with the current
            ' selections for the user to correct.
            If rez = Windows.Forms.DialogResult.Cancel Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


    ''' <summary>
    ''' One handler serves all seven text boxes. Digits and control keys such as Backspace pass
    ''' through, and any other key is marked handled so it never reaches the box.
    ''' </summary>
    Private Sub tbLuni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbLuni.KeyPress, tbMarti.KeyPress, tbMierc.KeyPress, tbJoi.KeyPress, tbVineri.KeyPress, tbSambata.KeyPress, tbDuminica.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private _numarOreStandardInitial As Byte

    ''' <summary>
    ''' If the user blanks the text and moves away, both Value and Text are reset to the
    ''' constructor's count. For example, a project with 8 hours shows 8 again.
    ''' </summary>
    Private Sub nud_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud.Leave
        If nud.Text.Trim.Equals(String.Empty) Then
            nud.Value = _numarOreStandardInitial
            nud.Text = _numarOreStandardInitial.ToString
        End If
    End Sub


End Class
