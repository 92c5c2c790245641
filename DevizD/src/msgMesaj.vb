' A dialog form that shows either a plain titled message or, when no message text was given, a
' breakdown of indicator, chapter, article and variant names with their combined symbols. Callers
' must set the public fields before the form loads, because Load copies them into labels only
' once. OK and Cancel set the DialogResult that the caller reads before closing.
Option Compare Text

Imports GarneTo.Utilitare

Public Class msgMesaj

    Dim lab As String
    Public indicator As String
    Public capitol As String
    Public articol As String
    Public varianta As String
    Public SimbIndicator As String
    Public SimbCapitol As String
    Public SimbArticol As String
    Public SimbVarianta As String
    Public Um As String

    Dim myMesaj As String
    Dim myTitlu As String

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.InitComunConstructori()

    End Sub

    ''' <summary>
    ''' A non-empty mesaj selects the plain message layout when the form loads.
    ''' </summary>
    Public Sub New(ByVal titlu As String, _
                   ByVal mesaj As String)

        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.myMesaj = mesaj
        myTitlu = titlu

        Me.InitComunConstructori()
    End Sub

    Private Sub InitComunConstructori()

        'seteaza culoarea fundalului formei
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub
    Public Property MesajText() As String
        Get
            Return lab
        End Get
        Set(ByVal Value As String)
            lab = Value
        End Set
    End Property

    Private Sub Mesaj_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nothing compares equal to "" in VB, so the parameterless constructor also leads to the
        ' breakdown layout.
        If myMesaj = "" Then

            boxIndicatoare.Visible = True

            Me.lblTitlu.Text = Me.myTitlu
            Me.lblTitlu.Font = New Font("", 10, FontStyle.Regular)

            Me.lblInd.Text = "Indicator"
            Me.lblCap.Text = "Capitol"
            Me.lblArt.Text = "Articol"
            Me.lblVar.Text = "Varianta"

            lblIndicator.Text = indicator
            lblCapitol.Text = capitol
            lblArticol.Text = articol
            lblVarianta.Text = varianta

            lblin.Text = SimbIndicator
            ' Each level prefixes the symbols of the levels above it, e.g. SimbIndicator "A" and
            ' SimbCapitol "1" show "A1".
            lblCp.Text = SimbIndicator & SimbCapitol
            lblAr.Text = SimbIndicator & SimbCapitol & SimbArticol
            lblVr.Text = SimbIndicator & SimbCapitol & SimbArticol & SimbVarianta

        Else
            GroupBox1.Visible = True
            lblMesaj.Text = myMesaj
            lblTitlu.Text = "           " & myTitlu

        End If


    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click

        ' DialogResult is set before Close so a ShowDialog caller receives OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
