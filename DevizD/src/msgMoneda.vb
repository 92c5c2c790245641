' Dialog that asks the user to resolve an unrecognized currency symbol, or to retype a price or
' weight whose format could not be read. Each constructor fills the message text and shows one of
' two panels: panMoneda, with choices for Lei, euro or a typed rate, or panPret, a text box. OK()
' checks panPret.Visible to see which panel is active and fills only the matching public fields.
' Callers read solutie, raport, pret and Salt after the dialog closes with OK. Cancel closes
' without writing them.
Option Compare Text

Public Class msgMoneda

    Public solutie As String
    Public raport As Double
    Public pret As String
    Public Enum tipFereastra
        CantitateInvalida = 1
    End Enum

    Public Sub New(ByVal moneda As String)
        MyBase.New()
        InitializeComponent()
        InitComunConsturctori()
        lblMesaj.Text = " Simbol monetar necunoscut "" " & moneda & " "" , alegeti una dintre optiunile de mai jos:"
        rbtRaport.Text = "     Cursul "" " & moneda & " "" este de ... "
        panMoneda.Visible = True
    End Sub

    ''' <summary>
    ''' When afiseazaTipRap is true, the first combo entry becomes "Lei" and is preselected. The
    ''' combo then replaces lblRap whenever the rate option is checked.
    ''' </summary>
    Public Sub New(ByVal moneda As String, ByVal afiseazaTipRap As Boolean)
        MyBase.New()
        afisTipRap = afiseazaTipRap
        InitializeComponent()
        InitComunConsturctori()
        lblMesaj.Text = " Simbol monetar necunoscut "" " & moneda & " "" , alegeti una dintre optiunile de mai jos:"
        rbtRaport.Text = "     Cursul "" " & moneda & " "" este de ... "
        panMoneda.Visible = True
        If afisTipRap Then
            cboMon.Items(0) = "Lei"
            cboMon.SelectedIndex = 0
        End If
    End Sub

    Public Sub New(ByVal moneda As String, ByVal pret As String, ByVal mesaj As String)
        MyBase.New()
        InitializeComponent()
        InitComunConsturctori()
        lblMesaj.Text = " Formatul pretului este atipic in linia:" & vbCrLf & "    " & mesaj _
            & vbCrLf & " Introduceti pretul intr-un format fara separator de mii. " & vbCrLf _
            & "( De exemplu: 10.000.000,5 = 10000000,5 )"
        txtPret.Text = pret ' Pretul trimis
        lblPret.Text = moneda
        panPret.Visible = True
        txtPret.Select()
    End Sub

    ''' <summary>
    ''' Reuses the price panel for a weight, so OK() returns the edited weight in pret. The tipF
    ''' value itself is never read.
    ''' </summary>
    Public Sub New(ByVal greutate As String, ByVal mesaj As String, ByVal tipF As tipFereastra)
        MyBase.New()
        InitializeComponent()
        InitComunConsturctori()
        lblMesaj.Text = " Formatul greutatii este atipic in linia:" & vbCrLf & "    " & mesaj _
            & vbCrLf & " Introduceti greutatea intr-un format fara separator de mii. " & vbCrLf _
            & "( De exemplu: 10.000.000,5 = 10000000,5 )"
        txtPret.Text = greutate
        lblPret.Text = "Greutatea"
        panPret.Visible = True
        txtPret.Select()
    End Sub

    Private Sub InitComunConsturctori()
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        txtPret.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtRap.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    ''' <summary>
    ''' On the currency panel, if no option is checked, solutie keeps its previous value and the
    ''' dialog still closes with OK. On the price panel, Salt is set from ckbSalt on every accept.
    ''' </summary>
    Private Sub OK()
        If panPret.Visible = True Then
            pret = txtPret.Text
            If ckbSalt.Checked = True Then
                Salt = True
            Else
                Salt = False
            End If
        Else
            If rbtLei.Checked Then
                solutie = "Lei"
            End If
            If rbtEuro.Checked Then
                solutie = "euro"
            End If
            If rbtRaport.Checked Then
                ' An invalid rate shows a message and exits before DialogResult is set, so the
                ' dialog stays open for a retry.
                If Not IsNumeric(txtRap.Text) Or txtRap.Text = "" Then
                    MsgBox("Introduceti valori numerice")
                    Exit Sub
                Else
                    solutie = "raport"
                    raport = CDbl(GarneTo.Utilitare.Optim.FormatareNumar(txtRap.Text))
                End If
            End If
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbtRaport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtRaport.CheckedChanged
        If rbtRaport.Checked = True Then
            lblRap.Visible = True
            txtRap.Visible = True
            If afisTipRap Then
                cboMon.Visible = True
                lblRap.Visible = False
            End If
        Else
            lblRap.Visible = False
            txtRap.Visible = False
            If afisTipRap Then
                cboMon.Visible = False
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OK()
    End Sub

    ''' <summary>
    ''' Forces ckbSalt on before accepting, so Salt ends True whenever the price panel is showing.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ckbSalt.Checked = True
        OK()
    End Sub

    Public Salt As Boolean = False

    ''' <summary>
    ''' Set only by the two-argument currency constructor and False for all other constructors.
    ''' </summary>
    Private afisTipRap As Boolean

End Class
