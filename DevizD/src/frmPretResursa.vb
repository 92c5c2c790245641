' Collects a resource price, its currency, a start date and an optional expiry date in a modal
' dialog. Each constructor builds the controls, then hands its arguments to initializariComune,
' which fills them and shows or hides the expiry panel. The caller reads the values back through
' the read-only properties after the dialog returns OK. OK closes the dialog only when the price
' text can be read as a decimal.
Option Compare Text

Imports GarneTo.Utilitare

Public Class frmPretResursa

#Region "Public Functions"

#Region "Constructor"

    ''' <summary>
    ''' Constructor pt. pret resursa la data curenta
    ''' </summary>
    ''' <param name="titluFereastra">titlul ferestrei</param>
    ''' <param name="denumireResursa">denumirea resursei pt. care se afiseaza pretul</param>
    Public Sub New(ByVal titluFereastra As String, ByVal denumireResursa As String, ByVal arataDataExpirare As Boolean)
        Me.InitializeComponent()
        ' Defaults to a price of 1 in "lei" dated today, and passes the sentinel date so the
        ' expiry picker gets its computed default.
        initializariComune(titluFereastra, denumireResursa, 1, "lei", Today, arataDataExpirare, DataExpirareNothing)
    End Sub

    ''' <summary>
    ''' Nothing converted to Date is the type's default value, which serves as the "no expiry
    ''' supplied" sentinel.
    ''' </summary>
    Private Shared ReadOnly Property DataExpirareNothing() As Date
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Constructor pt. pret resursa la data specificata
    ''' </summary>
    ''' <param name="titluFereastra">titlul ferestrei</param>
    ''' <param name="denumireResursa">denumirea resursei</param>
    ''' <param name="pret">pretul resursei</param>
    ''' <param name="moneda">moneda resursei</param>
    ''' <param name="data">data la care se introduce pretul resursei</param>
    Public Sub New(ByVal titluFereastra As String, ByVal denumireResursa As String, ByVal pret As Decimal, ByVal moneda As String, ByVal data As Date)
        Me.InitializeComponent()
        ' The expiry panel stays hidden, but the picker still receives its one-year default.
        initializariComune(titluFereastra, denumireResursa, pret, moneda, data, False, Nothing)
    End Sub

    ''' <summary>
    ''' Constructor pt. pret resursa la data specificata
    ''' </summary>
    ''' <param name="titluFereastra">titlul ferestrei</param>
    ''' <param name="denumireResursa">denumirea resursei</param>
    ''' <param name="pret">pretul resursei</param>
    ''' <param name="moneda">moneda resursei</param>
    ''' <param name="data">data la care se introduce pretul resursei</param>
    Public Sub New(ByVal titluFereastra As String, ByVal denumireResursa As String, ByVal pret As Decimal, ByVal moneda As String, ByVal data As Date, ByVal dataExpirare As Date)
        Me.InitializeComponent()
        initializariComune(titluFereastra, denumireResursa, pret, moneda, data, True, dataExpirare)
    End Sub

#End Region

    Private Sub initializariComune(ByVal titluFereastra As String, ByVal denumireResursa As String, ByVal pret As Decimal, ByVal moneda As String, ByVal data As Date, ByVal arataDataExpirare As Boolean, ByVal dataExpirare As Date)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.Text = titluFereastra
        Me.lblDenumire.Text = denumireResursa
        ' The text is formatted in the current culture, the same culture whose decimal separator
        ' ProcessCmdKey inserts.
        Me.txtPret.Text = pret.ToString()
        Me.cmbMoneda.Text = moneda
        Me.dtpData.Value = data
        Me.CuDataExpirare = arataDataExpirare
        ' A caller-supplied expiry equal to the default date counts as absent. The default ends
        ' the day before the same date a year later, so a start on 1 March gives the last day of
        ' February of the next year.
        If dataExpirare = DataExpirareNothing Then
            Me.dtpDataExpirare.Value = data.AddYears(1).AddDays(-1)
        Else
            Me.dtpDataExpirare.Value = dataExpirare
        End If
    End Sub

    Public ReadOnly Property Pret() As Decimal
        Get
            ' The text is parsed each time the property is read, so callers should read it only
            ' after valid() has accepted the price.
            Return Optim.getDecimalValue(Me.txtPret.Text)
        End Get
    End Property

    Public ReadOnly Property Moneda() As String
        Get
            Return Me.cmbMoneda.Text
        End Get
    End Property

    Public ReadOnly Property Data() As Date
        Get
            ' .Date strips any time part from the picker value.
            Return Me.dtpData.Value.Date
        End Get
    End Property

    Private _cuDataExpirare As Boolean
    Public Property CuDataExpirare() As Boolean
        Get
            Return _cuDataExpirare
        End Get
        Set(ByVal value As Boolean)
            _cuDataExpirare = value
            ' The setter also toggles the panel, so the visibility always matches the flag.
            Me.pnlDataExpirare.Visible = value
        End Set
    End Property

    Public ReadOnly Property DataExpirare() As Date
        Get
            If Me.CuDataExpirare Then
                Return Me.dtpDataExpirare.Value.Date
            Else
                ' With the expiry disabled, the property returns the default date rather than the
                ' picker value.
                Return Nothing
            End If
        End Get
    End Property

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Decimal
                ' The numeric-keypad decimal key is replaced with the current culture's separator,
                ' and returning True swallows the original key.
                SendKeys.Send(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function
#End Region

#Region "Private Functions"

    Private Function valid() As Boolean
        ' A result of Decimal.MinValue is taken to mean the text could not be read as a price.
        Dim pret As Decimal = Optim.getDecimalValue(Me.txtPret.Text, Decimal.MinValue)
        If pret = Decimal.MinValue Then
            MessageBox.Show("Introduceti pretul corect", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Selects the bad text so that typing replaces it.
            Me.txtPret.SelectAll()
            Return False
        End If

        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If valid() Then
            ' Setting DialogResult closes the modal dialog, so an invalid price leaves it open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

#End Region

#Region "Obsolete Functions"

    ''' <summary>
    ''' Selecteaza data
    ''' </summary>
    Public Sub selectDtpData()
        ' Moves focus to the start-date picker.
        Me.dtpData.Select()
    End Sub

#End Region

End Class
