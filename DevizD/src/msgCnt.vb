' A modal dialog that asks for one number and, depending on why it was opened, also a currency, a
' partner or vehicle loaded from the database, a code, a freight value or a checkbox. Each
' constructor stores the opening reason in _sursa and sets the captions, then calls MySetup, which
' shows, hides and fills controls through one config routine per reason. The OK button runs
' Inchide, which applies the checks that match _sursa and sets DialogResult to OK only when they
' pass. The caller then reads the answer through the public properties. Any bounds from
' SeteazaInterval must be set before OK is pressed.
Option Compare Text
Imports GarneTo.Utilitare

Public Class msgCnt
    Inherits System.Windows.Forms.Form

    'variabile 
    Public Enum enum_TipCalculInversDecont
        Rest
        Procentual
        Valoare
    End Enum
    ''' <summary>
    ''' Drives both the layout chosen in MySetup and the checks chosen in Inchide. cantitate and
    ''' procent have no case in MySetup, so they keep the designer layout. atasarepretfurnizor and
    ''' pretautoacelasifurnizor have no case in Inchide, so they close through Case Else without any
    ''' check.
    ''' </summary>
    Public Enum enum_motivDeschidereMsgCnt
        pretgrupabp 'pretul pentru grupa de baza se modifica(=> se modifica si pretul material la baza centralizatorului)
        pretidenticbp 'baza preturi identice
        pretulmeubp 'utilizatorul isi seteaza pretul propriu
        pretulmeumaterialbp 'pretul propriu pt material
        greutatecodofertalista 'modificare greutate cod oferta lista anexe
        atasarepretfurnizor 'utilizatorul alege un furnizor la pret
        pretautototifurnizori 'se schimba pretul la un cod subcontract si i se asigneaza un furnizor
        pretautoacelasifurnizor
        distantaglobalalistapreturi
        pretulmeumanopera
        pretulmeuutilaj
        pretulmeutransport
        cantitate
        procent
        setarePozitieNumeric 'setare pozitie în numeric
        setarePozitieEditorDeviz 'setare pozitie în editorul Deviz
        calculInversDecont 'setare valoare
    End Enum
    ''' <summary>
    ''' Set by every constructor before MySetup runs, and read again by Inchide and verificaSuma
    ''' when OK is pressed.
    ''' </summary>
    Dim _sursa As enum_motivDeschidereMsgCnt
    ''' <summary>
    ''' Stays Nothing unless the reason is pretulmeumaterialbp or atasarepretfurnizor. fillFurnizori
    ''' calls Clear on it, so it must be created first, and btnFurn_Click tests it for Nothing
    ''' before reloading.
    ''' </summary>
    Dim _tblFurnizori As DataTable
    ''' <summary>
    ''' Only the last constructor sets it, otherwise it stays 0. It is used only to preselect the
    ''' combo entry in the atasarepretfurnizor layout.
    ''' </summary>
    Dim _codPartener As Long

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' For greutatecodofertalista the unit gets a "kg/" prefix: um "m" is shown as "kg/m". Any
    ''' other reason shows um unchanged.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_motivDeschidereMsgCnt, ByVal titlu As String, ByVal mesaj As String, ByVal um As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _sursa = sursa
        Me.Text = titlu
        Me.lblTitlu.Text = mesaj
        Select Case _sursa
            Case enum_motivDeschidereMsgCnt.greutatecodofertalista
                Me.txtUmRes.Text = "kg/" & um
            Case Else
                Me.txtUmRes.Text = um
        End Select
        Call MySetup()
    End Sub

    ''' <summary>
    ''' Same as the unit overload, but it sets the value bounds before MySetup. Those bounds are
    ''' later checked only for the procent and calculInversDecont reasons.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_motivDeschidereMsgCnt, ByVal titlu As String, ByVal mesaj As String, ByVal um As String, ByVal valoareMin As Decimal, ByVal valoareMax As Decimal)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _sursa = sursa
        Me.Text = titlu
        Me.lblTitlu.Text = mesaj
        Select Case _sursa
            Case enum_motivDeschidereMsgCnt.greutatecodofertalista
                Me.txtUmRes.Text = "kg/" & um
            Case Else
                Me.txtUmRes.Text = um
        End Select
        Call SeteazaInterval(valoareMin, valoareMax)
        Call MySetup()
    End Sub

    ''' <summary>
    ''' Leaves txtUmRes at its designer text, since no unit is supplied.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_motivDeschidereMsgCnt, ByVal titlu As String, ByVal mesaj As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _sursa = sursa
        Me.Text = titlu
        Me.lblTitlu.Text = mesaj
        Call MySetup()
    End Sub

    ''' <summary>
    ''' Caption and title keep their designer text unless the config routine picked by MySetup
    ''' overwrites them.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_motivDeschidereMsgCnt)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _sursa = sursa
        Call MySetup()
    End Sub

    ''' <summary>
    ''' codPartener is kept so that configPentruAtasarePretFurnizorFrmLista can preselect that
    ''' partner in the combo.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_motivDeschidereMsgCnt, ByVal codPartener As Long)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _sursa = sursa
        _codPartener = codPartener
        Call MySetup()
    End Sub

#End Region

    ''' <summary>
    ''' Runs last in every constructor, so a config routine can replace the caption and title the
    ''' constructor just set: configPentruPrGrBP always shows fixed texts, whatever titlu and mesaj
    ''' were passed.
    ''' </summary>
    Private Sub MySetup()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtCntRes.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtFurn.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtFraht.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.cmbMonedaFraht.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        Select Case _sursa
            Case enum_motivDeschidereMsgCnt.pretgrupabp, enum_motivDeschidereMsgCnt.pretidenticbp, enum_motivDeschidereMsgCnt.pretulmeubp
                Call configPentruPrGrBP()
            Case enum_motivDeschidereMsgCnt.pretulmeumaterialbp
                Call configPentruPrMeuMatBP()
            Case enum_motivDeschidereMsgCnt.greutatecodofertalista
                Call configPentruGreutateCodOfertaListaAnexe()
            Case enum_motivDeschidereMsgCnt.atasarepretfurnizor
                Call configPentruAtasarePretFurnizorFrmLista()
            Case enum_motivDeschidereMsgCnt.pretautototifurnizori
                Call configPentruPretAuto()
            Case enum_motivDeschidereMsgCnt.pretautoacelasifurnizor
                Call configPentruPretAutoAcelasiFurnizor()
            Case enum_motivDeschidereMsgCnt.distantaglobalalistapreturi
                Call configPentruDistantaGlobalaListaPreturi()
            Case enum_motivDeschidereMsgCnt.pretulmeumanopera
                Call configPentruPretulMeu()
            Case enum_motivDeschidereMsgCnt.pretulmeuutilaj
                Call configPentruPretulMeu()
            Case enum_motivDeschidereMsgCnt.pretulmeutransport
                Call configPentruPretulMeu()
            Case enum_motivDeschidereMsgCnt.setarePozitieNumeric
                Call configPentruSetareCantitate()
            Case enum_motivDeschidereMsgCnt.setarePozitieEditorDeviz
                Call configPentruSetareCantitate()
            Case enum_motivDeschidereMsgCnt.calculInversDecont
                Call configPentruCalculInversDecont()
        End Select
    End Sub

    ''' <summary>
    ''' Loads into _tblFurnizori the partners whose Atribute contains F. The table is cleared first,
    ''' so a reload after btnFurn does not duplicate rows. A load error is shown in a message box
    ''' and leaves the table empty. The adapter opens and closes the connection itself during Fill.
    ''' </summary>
    Private Sub fillFurnizori()
        Dim mySelect As String = "SELECT codPartener, Denumire FROM Parteneri WHERE Atribute LIKE '%F%'"
        Dim adp As New System.Data.SqlClient.SqlDataAdapter(mySelect, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
        _tblFurnizori.Clear()
        Try
            adp.Fill(_tblFurnizori)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Layout for the three price reasons that need only an amount and a currency. The partner
    ''' controls are hidden, so CodPartener is not meaningful here.
    ''' </summary>
    Private Sub configPentruPrGrBP()
        Me.lblFurn.Visible = False
        Me.cmbFurnizor.Visible = False
        Me.btnFurn.Visible = False
        Me.ckbPozitie.Visible = False
        Me.txtUmRes.Visible = False
        Me.cmbMoneda.Visible = True
        Me.cmbMoneda.Text = "lei"
        Me.Text = "Pret grupa"
        Me.lblTitlu.Text = "Introduceti Pretul"
        Me.lblCnt.Text = "Pret"
    End Sub

    ''' <summary>
    ''' The table must exist before fillFurnizori clears and fills it. Binding ValueMember to
    ''' codPartener makes CodPartener return the partner key, and DenumirePartener return the shown
    ''' name.
    ''' </summary>
    Private Sub configPentruPrMeuMatBP()
        _tblFurnizori = New DataTable
        fillFurnizori()
        Me.cmbFurnizor.DataSource = _tblFurnizori
        Me.cmbFurnizor.DisplayMember = "Denumire"
        Me.cmbFurnizor.ValueMember = "codPartener"
        Me.ckbPozitie.Visible = False
        Me.txtUmRes.Visible = False
        Me.cmbMoneda.Visible = True
        Me.cmbMoneda.Text = "lei"
        Me.Text = "Pret grupa"
        Me.lblTitlu.Text = "Introduceti Pretul"
        Me.lblCnt.Text = "Pret"
        Me.lblFurn.Visible = True
        Me.cmbFurnizor.Visible = True
        Me.btnFurn.Visible = True
    End Sub
    ''' <summary>
    ''' The initial weight and freight come from frmRetetaArticol.Resursa. Items(0) requires
    ''' cmbMonedaFraht to hold at least one item, or this line throws. ckbPozitie is relabelled and
    ''' read back through peAceeasiPozitie.
    ''' </summary>
    Private Sub configPentruGreutateCodOfertaListaAnexe()
        Me.lblCnt.Text = "Greutatea: "
        Me.txtCntRes.Text = frmRetetaArticol.Resursa.txtGreutateDefault
        Me.txtUmRes.Visible = True
        Me.lblFurn.Visible = True
        Me.lblFurn.Text = "Cod"
        Me.txtFurn.Visible = True
        Me.txtFraht.Text = frmRetetaArticol.Resursa.txtFrahtDefault
        Me.lblFraht.Visible = True
        Me.txtFraht.Visible = True
        Me.cmbMonedaFraht.Visible = True
        Me.cmbMonedaFraht.Text = Me.cmbMonedaFraht.Items(0).ToString
        Me.cmbFurnizor.Visible = False
        Me.cmbMoneda.Visible = False
        Me.btnFurn.Visible = False
        Me.ckbPozitie.Text = "Nu ma mai intreba"
        Me.ckbPozitie.Visible = True
    End Sub

    ''' <summary>
    ''' Partner-only layout. The amount row is hidden, and the partner row, the buttons and the form
    ''' height all move up by the same 30 pixels, so the gap left by the hidden row closes and the
    ''' controls stay aligned.
    ''' </summary>
    Private Sub configPentruAtasarePretFurnizorFrmLista()
        Me.Text = "Furnizori"
        Me.lblCnt.Visible = False
        Me.txtCntRes.Visible = False
        Me.cmbMoneda.Visible = False
        Me.txtUmRes.Visible = False
        Me.txtFurn.Visible = False
        Me.ckbPozitie.Visible = False
        Me.lblFurn.Visible = True
        Me.cmbFurnizor.Visible = True
        Me.btnFurn.Visible = True
        Me.lblFurn.Top -= 30
        Me.cmbFurnizor.Top = Me.lblFurn.Top
        Me.btnFurn.Top = Me.lblFurn.Top
        Me.btnOk.Top -= 30
        Me.btnCancel.Top = Me.btnOk.Top
        Me.Height -= 30
        lblTitlu.Text = "Alege un furnizor"
        Me._tblFurnizori = New DataTable("Furnizori")
        Me.fillFurnizori()
        Me.cmbFurnizor.DataSource = Me._tblFurnizori
        Me.cmbFurnizor.DisplayMember = "Denumire"
        Me.cmbFurnizor.ValueMember = "codPartener"
        ' Preselects the partner whose codPartener matches the value passed to the last
        ' constructor.
        Me.cmbFurnizor.SelectedValue = Me._codPartener
    End Sub

    ''' <summary>
    ''' Vehicle list, shared by both vehicle layouts. It is bound to cmbFurnizor, so codAuto and
    ''' DenumireAuto read that same combo.
    ''' </summary>
    Private _tblParcAuto As DataTable
    ''' <summary>
    ''' The combo that holds partners elsewhere holds vehicles here, keyed by codAuto. Unlike
    ''' fillFurnizori, this Fill has no Try, so a database error propagates out of the constructor.
    ''' </summary>
    Private Sub configPentruPretAuto()
        _tblParcAuto = New DataTable("ParcAuto")
        Dim mySelect As String = "SELECT codAuto, Denumire FROM ParcAuto"

        Dim adp As New SqlClient.SqlDataAdapter(mySelect, utilDB.dataBaseConnectionString)
        adp.Fill(_tblParcAuto)

        Me.cmbFurnizor.DataSource = _tblParcAuto
        Me.cmbFurnizor.DisplayMember = "Denumire"
        Me.cmbFurnizor.ValueMember = "codAuto"

        Me.lblCnt.Visible = True
        Me.lblCnt.Text = "Pret"
        Me.txtCntRes.Visible = True
        Me.cmbMoneda.Visible = True
        Me.cmbMoneda.Text = "lei"
        Me.lblFurn.Visible = True
        Me.cmbFurnizor.Visible = True
        Me.btnFurn.Visible = True
    End Sub

    ''' <summary>
    ''' Loads and binds the vehicle list like configPentruPretAuto, but hides the combo and its
    ''' button, so only the amount and currency are asked for.
    ''' </summary>
    Private Sub configPentruPretAutoAcelasiFurnizor()
        _tblParcAuto = New DataTable("ParcAuto")
        Dim mySelect As String = "SELECT codAuto, Denumire FROM ParcAuto"

        Dim adp As New SqlClient.SqlDataAdapter(mySelect, utilDB.dataBaseConnectionString)
        adp.Fill(_tblParcAuto)

        Me.cmbFurnizor.DataSource = _tblParcAuto
        Me.cmbFurnizor.DisplayMember = "Denumire"
        Me.cmbFurnizor.ValueMember = "codAuto"

        Me.lblCnt.Visible = True
        Me.lblCnt.Text = "Pret"
        Me.txtCntRes.Visible = True
        Me.cmbMoneda.Visible = True
        Me.cmbMoneda.Text = "lei"

        Me.lblFurn.Visible = False
        Me.cmbFurnizor.Visible = False
        Me.btnFurn.Visible = False
    End Sub

    ''' <summary>
    ''' Distance entry. The unit label stays visible and every partner, currency and checkbox
    ''' control is hidden.
    ''' </summary>
    Private Sub configPentruDistantaGlobalaListaPreturi()
        Me.lblCnt.Text = "Distanta: "
        Me.txtUmRes.Visible = True
        Me.lblFurn.Visible = False
        Me.txtFurn.Visible = False
        Me.cmbFurnizor.Visible = False
        Me.cmbMoneda.Visible = False
        Me.btnFurn.Visible = False
        Me.ckbPozitie.Visible = False
    End Sub

    ''' <summary>
    ''' Shared by the labour, equipment and transport price reasons. Inchide then checks both the
    ''' amount and the currency for each of them.
    ''' </summary>
    Private Sub configPentruPretulMeu()
        Me.lblCnt.Text = "Pret"
        Me.txtUmRes.Visible = False
        Me.cmbMoneda.Visible = True
        Me.cmbMoneda.Text = "lei"
    End Sub

    ''' <summary>
    ''' Shared by both position reasons. Only setarePozitieNumeric also gets the whole, non-negative
    ''' check in verificaSuma.
    ''' </summary>
    Private Sub configPentruSetareCantitate()
        Me.lblCnt.Text = "Pozitie"
        Me.txtUmRes.Visible = False
        Me.cmbMoneda.Visible = False
        Me.ckbPozitie.Visible = True
    End Sub

    ''' <summary>
    ''' Replaces the currency items with exactly "lei" and "%". The "%" choice switches both the
    ''' validation in verificaSumaIntervalCalculInversDecont and the result of
    ''' TipCalculInversDecont.
    ''' </summary>
    Private Sub configPentruCalculInversDecont()
        Me.txtUmRes.Visible = False
        Me.cmbMoneda.Visible = True
        Me.cmbMoneda.Items.Clear()
        Me.cmbMoneda.Items.Add("lei")
        Me.cmbMoneda.Items.Add("%")
        Me.cmbMoneda.SelectedIndex = 0

        Me.chkRealizatRest.Visible = True

    End Sub

    ''' <summary>
    ''' When chkRealizatRest is checked, the amount and currency cannot be edited, validation is
    ''' skipped, and TipCalculInversDecont reports Rest.
    ''' </summary>
    Private Sub chkRealizatRest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRealizatRest.CheckedChanged
        Me.cmbMoneda.Enabled = Not Me.chkRealizatRest.Checked
        Me.txtCntRes.Enabled = Not Me.chkRealizatRest.Checked
    End Sub

    ''' <summary>
    ''' The getter parses the text through Optim. The setter formats the value with the
    ''' NumarZecimalePretTotal decimals, so a value assigned and read back can differ by rounding.
    ''' </summary>
    Public Property Suma() As Decimal
        Get
            Return Optim.getDecimalValue(Optim.FormatareNumar(Me.txtCntRes.Text))
        End Get
        Set(ByVal value As Decimal)
            Me.txtCntRes.Text = Format(value, SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal))
        End Set
    End Property

    Public ReadOnly Property Moneda() As String
        Get
            Return Me.cmbMoneda.Text
        End Get
    End Property

    ''' <summary>
    ''' Returns -1 when nothing is selected. The selected key is converted through its string form,
    ''' so it must be a whole number that fits in an Integer.
    ''' </summary>
    Public ReadOnly Property CodPartener() As Integer
        Get
            If Me.cmbFurnizor.SelectedValue IsNot Nothing Then
                Return CInt(Me.cmbFurnizor.SelectedValue.ToString)
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Tests SelectedIndex, whereas DenumireAuto tests SelectedValue. Both return the combo's shown
    ''' text.
    ''' </summary>
    Public ReadOnly Property DenumirePartener() As String
        Get
            If Me.cmbFurnizor.SelectedIndex > -1 Then
                Return Me.cmbFurnizor.Text
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property CodEx() As String
        Get
            Return Me.txtFurn.Text
        End Get
    End Property

    ''' <summary>
    ''' Read only by callers of the weight layout, the only one that shows txtFraht.
    ''' </summary>
    Public ReadOnly Property Fraht() As Decimal
        Get
            Return Optim.getDecimalValue(Optim.FormatareNumar(Me.txtFraht.Text))
        End Get
    End Property

    Public ReadOnly Property DenumireAuto() As String
        Get
            If Me.cmbFurnizor.SelectedValue IsNot Nothing Then
                Return Me.cmbFurnizor.Text
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property codAuto() As Integer
        Get
            If Me.cmbFurnizor.SelectedValue IsNot Nothing Then
                Return CInt(Me.cmbFurnizor.SelectedValue.ToString)
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Converted with CDec rather than getDecimalValue, so text that CDec cannot parse raises an
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property PretAuto() As Decimal
        Get
            Return CDec(Optim.FormatareNumar(Me.txtCntRes.Text))
        End Get
    End Property

    ''' <summary>
    ''' The same checkbox serves as "do not ask again" in the weight layout and as the position
    ''' option in the position layouts.
    ''' </summary>
    Public ReadOnly Property peAceeasiPozitie() As Boolean
        Get
            Return Me.ckbPozitie.Checked
        End Get
    End Property

    ''' <summary>
    ''' Both sides are formatted with NumarZecimalePretTotal decimals before comparing, so an amount
    ''' equal to _valoareMaxima at the shown precision counts as Rest, just like the checkbox.
    ''' </summary>
    Public ReadOnly Property TipCalculInversDecont() As enum_TipCalculInversDecont
        Get
            If Me.chkRealizatRest.Checked OrElse SetariFormatare.FormatareNumar(Suma, SetariFormatare.NumarZecimalePretTotal) = SetariFormatare.FormatareNumar(_valoareMaxima, SetariFormatare.NumarZecimalePretTotal) Then
                Return enum_TipCalculInversDecont.Rest
            Else
                If Me.cmbMoneda.Text = "%" Then
                    Return enum_TipCalculInversDecont.Procentual
                Else
                    Return enum_TipCalculInversDecont.Valoare
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' The checks run in order: empty, not numeric, then, for setarePozitieNumeric only, not whole
    ''' or negative. "2.5" fails the last check because no long value equals 2.5. On success
    ''' err.Clear removes the error icons from every control, not just the amount box.
    ''' </summary>
    Private Function verificaSuma() As Boolean
        If Me.txtCntRes.Text = "" Then
            Me.err.SetError(Me.txtCntRes, "Trebuie sa introduceti o suma!")
            Return False
        ElseIf Not IsNumeric(Me.txtCntRes.Text) Then
            Me.err.SetError(Me.txtCntRes, "Trebuie sa introduceti o valoare!")
            Return False
        ElseIf _sursa = enum_motivDeschidereMsgCnt.setarePozitieNumeric And (Optim.getDecimalValue(Optim.getLongValue(Me.txtCntRes.Text)) <> Optim.getDecimalValue(Me.txtCntRes.Text) OrElse Optim.getDecimalValue(Me.txtCntRes.Text) < 0) Then
            Me.err.SetError(Me.txtCntRes, "Trebuie sa introduceti o valoare intreaga, pozitiva!")
            Return False
        Else
            Me.err.Clear()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Requires an item to be selected. Text that matches no item leaves SelectedIndex at -1.
    ''' </summary>
    Private Function verificaMoneda() As Boolean
        If Me.cmbMoneda.SelectedIndex = -1 Then
            Me.err.SetError(Me.cmbMoneda, "Trebuie sa alegeti o moneda!")
            Return False
        Else
            Me.err.Clear()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Value bounds default to 0 and 100 until SeteazaInterval replaces them. The percent bounds
    ''' are fixed at 0 and 100, since nothing else assigns them.
    ''' </summary>
    Private _valoareMinima As Decimal = 0
    Private _valoareMaxima As Decimal = 100
    Private _procentMinim As Decimal = 0
    Private _procentMaxim As Decimal = 100
    ''' <summary>
    ''' Changes only the value bounds, not the percent bounds. It must run before OK is pressed,
    ''' because the bounds are read only during validation.
    ''' </summary>
    Public Sub SeteazaInterval(ByVal valoareMinima As Decimal, ByVal valoareMaxima As Decimal)
        _valoareMinima = valoareMinima
        _valoareMaxima = valoareMaxima
    End Sub

    ''' <summary>
    ''' Both bounds are inclusive: with the defaults, 0 and 100 pass, and -1 and 101 fail.
    ''' </summary>
    Private Function verificaSumaInterval() As Boolean
        If Not verificaSuma() Then Return False
        If Suma < _valoareMinima Then
            Me.err.SetError(Me.txtCntRes, "Valoarea trebuie sa fie mai mare decat " & _valoareMinima.ToString & "!")
            Return False
        ElseIf Suma > _valoareMaxima Then
            Me.err.SetError(Me.txtCntRes, "Valoarea trebuie sa fie mai mica decat " & _valoareMaxima.ToString & "!")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Skips every check when chkRealizatRest is checked. With "%" the amount must lie in 0..100
    ''' inclusive. Otherwise an amount outside the value bounds is still accepted if it equals the
    ''' nearer bound once both are formatted to NumarZecimalePretTotal decimals.
    ''' </summary>
    Private Function verificaSumaIntervalCalculInversDecont() As Boolean
        If Me.chkRealizatRest.Checked Then Return True
        If Not verificaSuma() Then Return False

        If Me.cmbMoneda.Text = "%" Then
            If Suma < _procentMinim Or Suma > _procentMaxim Then
                Me.err.SetError(Me.txtCntRes, "NU puteti realiza procent negativ sau mai mare de " & _procentMaxim.ToString & " % !")
                Return False
            Else
                Return True
            End If
        Else
            If Suma < _valoareMinima Then
                If SetariFormatare.FormatareNumar(Suma, SetariFormatare.NumarZecimalePretTotal) = SetariFormatare.FormatareNumar(_valoareMinima, SetariFormatare.NumarZecimalePretTotal) Then
                    Return True
                Else
                    Me.err.SetError(Me.txtCntRes, "Valoarea trebuie sa fie mai mare decat " & _valoareMinima.ToString & "!")
                    Return False
                End If

            ElseIf Suma > _valoareMaxima Then
                If SetariFormatare.FormatareNumar(Suma, SetariFormatare.NumarZecimalePretTotal) = SetariFormatare.FormatareNumar(_valoareMaxima, SetariFormatare.NumarZecimalePretTotal) Then
                    Return True
                Else
                    Me.err.SetError(Me.txtCntRes, "Valoarea trebuie sa fie mai mica decat " & _valoareMaxima.ToString & "!")
                    Return False
                End If
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' On failure the dialog stays open with the error icon showing. On success, setting
    ''' DialogResult closes a form shown with ShowDialog and returns OK to the caller.
    ''' </summary>
    Private Sub Inchide()
        Select Case _sursa
            Case enum_motivDeschidereMsgCnt.pretgrupabp, enum_motivDeschidereMsgCnt.pretidenticbp, enum_motivDeschidereMsgCnt.pretulmeubp
                ' The currency is checked only after the amount passes, because the Clear in
                ' verificaMoneda would also wipe an amount error already shown.
                If verificaSuma() Then
                    If Not verificaMoneda() Then Exit Sub
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Case enum_motivDeschidereMsgCnt.pretulmeumaterialbp
                If verificaSuma() Then
                    If Not verificaMoneda() Then Exit Sub
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Case enum_motivDeschidereMsgCnt.greutatecodofertalista
                If Not verificaSuma() Then Exit Sub
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case enum_motivDeschidereMsgCnt.pretautototifurnizori
                If Not verificaSuma() Then Exit Sub
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case enum_motivDeschidereMsgCnt.distantaglobalalistapreturi
                If Not verificaSuma() Then Exit Sub
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case enum_motivDeschidereMsgCnt.pretulmeumanopera
                If verificaSuma() Then
                    If Not verificaMoneda() Then Exit Sub
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Case enum_motivDeschidereMsgCnt.pretulmeuutilaj
                If verificaSuma() Then
                    If Not verificaMoneda() Then Exit Sub
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Case enum_motivDeschidereMsgCnt.pretulmeutransport
                If verificaSuma() Then
                    If Not verificaMoneda() Then Exit Sub
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Case enum_motivDeschidereMsgCnt.setarePozitieNumeric
                If Not verificaSuma() Then Exit Sub
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case enum_motivDeschidereMsgCnt.setarePozitieEditorDeviz
                If Not verificaSuma() Then Exit Sub
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case enum_motivDeschidereMsgCnt.cantitate
                If Not verificaSuma() Then Exit Sub
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case enum_motivDeschidereMsgCnt.procent
                ' Uses the inclusive value bounds, which default to 0..100 unless set through
                ' SeteazaInterval or the bounded constructor.
                If Not verificaSumaInterval() Then Exit Sub
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case enum_motivDeschidereMsgCnt.calculInversDecont
                If Not verificaSumaIntervalCalculInversDecont() Then Exit Sub
                Me.DialogResult = Windows.Forms.DialogResult.OK
            ' Every reason without its own case above closes with no check at all.
            Case Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select
    End Sub

    ''' <summary>
    ''' The OK button's only action: closing is decided entirely in Inchide.
    ''' </summary>
    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Call Inchide()
    End Sub

    ''' <summary>
    ''' Opens the partner wizard modally, then reloads the list. The list is refreshed only when
    ''' _tblFurnizori exists, so in the vehicle layout the button opens the wizard but reloads
    ''' nothing.
    ''' </summary>
    Private Sub btnFurn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFurn.Click
        Dim frm As New WizAdaugModifPartener("adaugare", "F", 0)
        frm.ShowDialog()
        If Me._tblFurnizori IsNot Nothing Then Call Me.fillFurnizori()
    End Sub

End Class
