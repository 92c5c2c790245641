' Prompts for a positive ratio between two units, whose names are passed to the constructor and
' shown beside the box. The ratio is handed back through Raport after OK closes the dialog with
' DialogResult.OK. The text box starts with the current value and is copied into a label on each
' key release. The reverse button swaps the two pairs of labels and flips a flag that callers can
' read through Inversat.
Option Compare Text
Imports GarneTo.Utilitare
Public Class frmRaportUM
    Private _um1 As String
    Private _um2 As String


    ''' <summary>
    ''' The unit names are only stored here; the Load handler puts them into the labels.
    ''' </summary>
    Public Sub New(ByVal str1 As String, ByVal str2 As String, ByVal valCurenta As String)
        _um1 = str1
        _um2 = str2
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.lblRaport.Text = valCurenta
        Me.txtRaport.Text = valCurenta

        Me.txtRaport.Focus()

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtRaport.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    Private Sub frmRaportUM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The leading spaces are only padding; the reverse handler trims them away, so the labels
        ' lose this padding after the first swap.
        Me.lblMC.Text = "          " + _um1
        Me.lblMT.Text = "          " + _um2
        Me.txtRaport.Select()
    End Sub

    Private Sub txtRaport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRaport.KeyUp
        Me.lblRaport.Text = Me.txtRaport.Text
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.txtRaport.Text = "" Then
            Me.ErrorProvider1.SetError(Me.txtRaport, "Completati casuta text!")
            Exit Sub
        End If

        ' This check runs before the Raport comparison below, so Raport is only read for non-empty
        ' numeric text.
        If Not IsNumeric(Me.txtRaport.Text) Then
            Me.ErrorProvider1.SetError(Me.txtRaport, "Completati caseta cu o valoare numerica!")
            Exit Sub
        End If
        If Me.Raport <= 0 Then
            Me.ErrorProvider1.SetError(Me.txtRaport, "Raportul trebuie sa aiba o valoare pozitiva!")
            Exit Sub
        End If


        ' Clears any message left by an earlier failed attempt.
        Me.ErrorProvider1.SetError(Me.txtRaport, "")

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Public ReadOnly Property Raport() As Decimal
        Get
            Return Optim.FormatareNumar(Me.txtRaport.Text)
        End Get
    End Property

    ''' <summary>
    ''' Each reverse click toggles this; it starts False, so an even number of clicks leaves it
    ''' False.
    ''' </summary>
    Private m_reversed As Boolean = False
    Public ReadOnly Property Inversat() As Boolean
        Get
            Return m_reversed
        End Get
    End Property

    Private Sub btnReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReverse.Click
        Dim strOfertaMat, strMat, strMT, strMC As String

        strOfertaMat = Me.lblOfertaMat.Text.ToString
        strMat = Me.lblMat.Text.ToString
        strMT = Me.lblMT.Text.ToString
        strMC = Me.lblMC.Text.ToString

        ' The "1 " prefix toggles on each click: "          kg" trims to "kg" and becomes "1 kg",
        ' and on the next click "1 kg" loses its first character and trims back to "kg". The
        ' results then cross over to the opposite labels.
        If strMT.ToString.Trim.StartsWith("1") Then strMT = Me.lblMT.Text.ToString.Trim.Remove(0, 1) Else strMT = "1 " + Me.lblMT.Text.ToString.Trim
        If strMC.ToString.Trim.StartsWith("1") Then strMC = Me.lblMC.Text.ToString.Trim.Remove(0, 1) Else strMC = "1 " + Me.lblMC.Text.ToString.Trim

        Me.lblOfertaMat.Text = strMat
        Me.lblMat.Text = strOfertaMat
        Me.lblMC.Text = strMT.Trim
        Me.lblMT.Text = strMC.Trim
        m_reversed = Not m_reversed
    End Sub
End Class
