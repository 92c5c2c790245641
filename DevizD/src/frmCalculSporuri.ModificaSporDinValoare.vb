' Turns a changed increased value back into a percentage increase for the material, labour,
' equipment and transport categories of the increase dialog, and builds the form that shows them.
' getInstance calls the private constructor, which stores the input value sets, colours the
' read-only and editable boxes, ticks every calculate checkbox and, in quantity-indexing mode,
' hides the per-category increase controls. Each ModificaSporDinValoare method reads the initial
' and increased value of one category, writes the resulting percentage into that category's
' increase box, and then calls CalculeazaValoareArticol so the article totals follow the edit.
Imports GarneTo

Partial Public Class frmCalculSporuri
    Inherits System.Windows.Forms.Form

#Region "VARIABILE SI PROPRIETATI MEMBRU"

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in other parts of the partial class can attach
    ''' to these controls.
    ''' </summary>
    Private WithEvents ckbCalculeazaSporTransport_Fraht As System.Windows.Forms.CheckBox
    Private WithEvents txtSporTransport_Fraht As Utilitare.NumericTextBox
    Private WithEvents txtValIniDirTransport_Fraht As Utilitare.NumericTextBox
    Private WithEvents txtValSporitaDirTransport_Fraht As Utilitare.NumericTextBox
    Private WithEvents lblValoareTransport_TRA As System.Windows.Forms.Label
    Private WithEvents ckbCalculeazaSporTransport_TRA As System.Windows.Forms.CheckBox
    Private WithEvents txtSporTransport_TRA As Utilitare.NumericTextBox
    Private WithEvents txtValIniDirTransport_TRA As Utilitare.NumericTextBox
    Private WithEvents txtValSporitaDirTransport_TRA As Utilitare.NumericTextBox
    Private WithEvents lblValoareTransport_Santier As System.Windows.Forms.Label
    Private WithEvents panButoane As System.Windows.Forms.Panel
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents errValori As System.Windows.Forms.ErrorProvider
    Private WithEvents bgwCalcul As System.ComponentModel.BackgroundWorker
    Private WithEvents panVal As System.Windows.Forms.Panel
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents bnlPUPT As System.Windows.Forms.Panel
    Private WithEvents rbtSporestePretUnitar As System.Windows.Forms.RadioButton
    Private WithEvents rbtSporestePretTotal As System.Windows.Forms.RadioButton
    Private WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents chkTransportDetaliat As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The constructor always overwrites this, so the initial 19 only applies before construction
    ''' ends.
    ''' </summary>
    Private _TVA As Decimal = 19
    ''' <summary>
    ''' The constructor overwrites this and the next field with the caller's selection count and
    ''' quantity.
    ''' </summary>
    Private _nrArticoleSelectate As Long = 0
    Private _CantitateArticoleSelectate As Decimal = 1

    Private _activeazaEvenimentePeTextBoxuri As Boolean = False
    ''' <summary>
    ''' Holds the value of Activeaza_rbSporTransportIndividualActiv, so the getter returns it
    ''' without reading the checkbox.
    ''' </summary>
    Private m_rbSporTransportIndividualActiv As Boolean = True

    ''' <summary>
    ''' Starts at 1 and is exposed only through the read-only btnRadioActiv, so nothing outside can
    ''' set it.
    ''' </summary>
    Private m_btnradioActiv As Integer = 1

#End Region

#Region "PROPRIETATI PUBLICE"

    ''' <summary>
    ''' The setter keeps chkTransportDetaliat enabled exactly when the flag is True, so the
    ''' detailed-transport option can only be used while individual transport increase is active.
    ''' </summary>
    Public Property Activeaza_rbSporTransportIndividualActiv() As Boolean
        Get
            Return m_rbSporTransportIndividualActiv
        End Get
        Set(ByVal value As Boolean)
            m_rbSporTransportIndividualActiv = value
            ' Needs chkTransportDetaliat to exist; any instance from getInstance qualifies,
            ' because the private constructor runs InitializeComponent first.
            chkTransportDetaliat.Enabled = (m_rbSporTransportIndividualActiv)
        End Set
    End Property

    Public ReadOnly Property btnRadioActiv() As Integer
        Get
            Return m_btnradioActiv
        End Get

    End Property

#End Region

#Region "CONSTRUCTORI"

    ''' <param name="valoareCuResrusaListaFaraRecap">in cazul in care dialogul intra in ramura cu transfer resurse, valoareCuResrusaListaFaraRecap va contine valorile cu care se va face transferul resurselor (resurse preluate de este parinte resursele prezente pe nivelul pentru care deschidem calculatorul de sporuri)</param>
    ''' <param name="valoareFaraResrusaListaFaraRecap">valoareFaraResrusaListaFaraRecap=in cazul in care dialogul intra in ramura cu transfer resurse, valoareFaraResrusaListaFaraRecap este valoarea sporita fara transfer resurse (resursele sunt preluate de este parinte resursele prezente pe nivelul pentru care deschidem calculatorul de sporuri) si reprezinta valoarea cu care se va face transferul resurselor</param>
    Public Shared Function getInstance(ByVal valoareCuResrusaLista As clsImputValoriCalculSporuri, ByVal valoareFaraResrusaLista As clsImputValoriCalculSporuri, _
                                         ByVal valoareCuResrusaListaCuRecap As clsImputValoriCalculSporuri, ByVal valoareFaraResrusaListaCuRecap As clsImputValoriCalculSporuri, ByVal TVA As Decimal, ByVal tipSporire As TipSporireValori, _
                                         ByVal nrArticoleSelectate As Long, ByVal CantitateArticoleSelectate As Decimal) As frmCalculSporuri

        ' Arguments are passed in the same order, so getInstance's valoareCuResrusaLista reaches
        ' the constructor as valoareCuResrusaListaFaraRecap, and valoareFaraResrusaLista reaches
        ' it as valoareFaraResrusaListaFaraRecap.
        Return New frmCalculSporuri(valoareCuResrusaLista, valoareFaraResrusaLista, valoareCuResrusaListaCuRecap, valoareFaraResrusaListaCuRecap, TVA, tipSporire, nrArticoleSelectate, CantitateArticoleSelectate)
    End Function


    ''' <summary>
    ''' Private, so getInstance is the only way other code can create the form.
    ''' </summary>
    Private Sub New(ByVal valoareCuResrusaListaFaraRecap As clsImputValoriCalculSporuri, ByVal valoareFaraResrusaListaFaraRecap As clsImputValoriCalculSporuri, _
                    ByVal valoareCuResrusaListaCuRecap As clsImputValoriCalculSporuri, ByVal valoareFaraResrusaListaCuRecap As clsImputValoriCalculSporuri, _
                    ByVal TVA As Decimal, ByVal tipSporire As TipSporireValori, ByVal nrArticoleSelectate As Long, ByVal CantitateArticoleSelectate As Decimal)
        InitializeComponent()
        ' Set after InitializeComponent so the controls used further down already exist.
        _tipSporire = tipSporire
        _valoareCuResrusaListaFaraRecap = valoareCuResrusaListaFaraRecap
        _valoareCuResrusaListaCuRecap = valoareCuResrusaListaCuRecap
        'daca lucram cu un calculator de sporuri normal, pretul fara includerea resursei echivalente se va ascunde
        If (valoareFaraResrusaListaFaraRecap IsNot Nothing) Then
            ' The with-recap variant is also stored only in this branch, so a non-null
            ' valoareFaraResrusaListaCuRecap passed together with a null no-recap value is
            ' ignored.
            _valoareFaraResrusaListaFaraRecap = valoareFaraResrusaListaFaraRecap
            _valoareFaraResrusaListaCuRecap = valoareFaraResrusaListaCuRecap
        Else
            ' Without a "without list resource" value there is nothing to switch to, so the option
            ' is disabled and both related fields keep their defaults.
            chkSporesteValoareInclusivResursaDinLista.Enabled = False
        End If
        _nrArticoleSelectate = nrArticoleSelectate
        _CantitateArticoleSelectate = CantitateArticoleSelectate
        _TVA = TVA

        'setez culoarea
        Me.BackColor = Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        ' Initial values are shown in the read-only colour because they come from the caller and
        ' serve as the base for every percentage.
        txtValIniDirMaterial.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValIniDirManopera.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValIniDirUtilaj.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValIniDirTransport.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValIniDirTransport_TRA.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValIniDirTransport_Fraht.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValIniDirTransport_Santier.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly

        txtValIniCheltuieliDirecte.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValIniGreutate.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValIniOre.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValSporitaGreutate.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValSporitaOre.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly

        ' Material, labour, equipment and direct-cost increased values get the editable colour,
        ' while every transport increased value below gets the read-only one.
        txtValSporitaDirMaterial.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtValSporitaDirManopera.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtValSporitaDirUtilaj.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtValSporitaDirTransport.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValSporitaDirTransport_TRA.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValSporitaDirTransport_Fraht.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValSporitaDirTransport_Santier.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValSporitaCheltuieliDirecte.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        ' Only the material, labour and equipment percentages get the editable colour; the four
        ' transport percentages get the read-only one.
        txtSporMaterial.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtSporManopera.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtSporUtilaj.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtSporTransport.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtSporTransport_TRA.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtSporTransport_Fraht.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtSporTransport_Santier.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly

        ' Detailed transport starts unchecked whatever Activeaza_rbSporTransportIndividualActiv is
        ' later set to.
        chkTransportDetaliat.Checked = False 'Vizibil(transport detaliat) = NU

        ' All seven categories start included in the calculation.
        ckbCalculeazaSporMaterial.Checked = True
        ckbCalculeazaSporManopera.Checked = True
        ckbCalculeazaSporUtilaj.Checked = True
        ckbCalculeazaSporTransport.Checked = True
        ckbCalculeazaSporTransport_TRA.Checked = True
        ckbCalculeazaSporTransport_Fraht.Checked = True
        ckbCalculeazaSporTransport_Santier.Checked = True


        ' In quantity-indexing mode only the quantity-indexing box and its label are shown, and
        ' the per-category percentages, increased values, checkboxes and calculate buttons are
        ' hidden.
        If tipSporire = TipSporireValori.IndexareCantitateArticol Then
            txtIndexareCantArticole.Visible = True
            lblIndexareCantitateArticole.Visible = True

            ' The four percentage boxes are enabled and then hidden, so they stay enabled but
            ' cannot be seen; the TRA, Fraht and Santier controls are not changed by this branch.
            txtSporMaterial.Enabled = True
            txtSporManopera.Enabled = True
            txtSporUtilaj.Enabled = True
            txtSporTransport.Enabled = True

            txtSporMaterial.Visible = False
            txtSporManopera.Visible = False
            txtSporUtilaj.Visible = False
            txtSporTransport.Visible = False
            txtValSporitaDirMaterial.Visible = False
            txtValSporitaDirManopera.Visible = False
            txtValSporitaDirUtilaj.Visible = False
            txtValSporitaDirTransport.Visible = False
            ckbCalculeazaSporMaterial.Visible = False
            ckbCalculeazaSporManopera.Visible = False
            ckbCalculeazaSporUtilaj.Visible = False
            ckbCalculeazaSporTransport.Visible = False
            ckbPretInitial_dif_PretFinal.Visible = False
            btnCalculeazaSporuriDinPret.Visible = False
            btnCalculeazaPreturiDinSpor.Visible = False
            CalculeazaPreturiPeTipDinPretArticol.Visible = False
        End If
    End Sub



#End Region

#Region "CALCULARE SPOR DIN VALORI SPORITE"
    ''' <summary>
    ''' face calculul sporului final din valoarea sporita introdusa a materialelui
    ''' </summary>
    Private Sub ModificaSporDinValoareMaterial()
        'poate aparea impartirea la zero
        If (txtValIniDirMaterial.Valoare = 0) Then
            ' With an initial value of 0 the ratio below cannot be formed, so the percentage is
            ' set to 0 whatever the increased value is.
            txtSporMaterial.Valoare = 0

        ElseIf ckbPretInitial_dif_PretFinal.Checked AndAlso Utilitare.Optim.getDecimalValue(txtValSporitaDirMaterial.Text) <> Utilitare.Optim.getDecimalValue(txtValIniDirMaterial.Text) Then

            ' Percentage equals (increased / initial − 1) × 100; for an initial 200 and increased
            ' 250 it is (1.25 − 1) × 100 = 25, and for an increased 150 it is −25.
            txtSporMaterial.Valoare = ((txtValSporitaDirMaterial.Valoare / txtValIniDirMaterial.Valoare) - 1) * 100

        ElseIf ckbPretInitial_dif_PretFinal.Checked AndAlso Utilitare.Optim.getDecimalValue(txtValSporitaDirMaterial.Text) = Utilitare.Optim.getDecimalValue(txtValIniDirMaterial.Text) Then
            ' Equality here is judged on the parsed Text of both boxes, not on Valoare, so when
            ' the texts match the result is exactly 0 even if the Valoare values differ.
            txtSporMaterial.Valoare = 0

        ElseIf Not ckbPretInitial_dif_PretFinal.Checked Then
            ' With the checkbox cleared the formula runs without the text comparison; equal
            ' Valoare values give (1 − 1) × 100 = 0 anyway, so this differs from the checked
            ' branches only when texts and Valoare disagree.
            txtSporMaterial.Valoare = ((txtValSporitaDirMaterial.Valoare / txtValIniDirMaterial.Valoare) - 1) * 100
        End If
        ' Runs after every branch, including the zero-initial one, so the article value always
        ' reflects the new percentage.
        CalculeazaValoareArticol()
    End Sub

    ''' <summary>
    ''' face calculul sporului final din valoarea sporita introdusa a manoperei
    ''' </summary>
    Private Sub ModificaSporDinValoareManopera()
        'poate aparea impartirea la zero
        If (txtValIniDirManopera.Valoare = 0) Then
            ' Same zero guard as for material; a labour initial value of 0 gives a 0 percentage.
            txtSporManopera.Valoare = 0

        ElseIf ckbPretInitial_dif_PretFinal.Checked AndAlso Utilitare.Optim.getDecimalValue(txtValSporitaDirManopera.Text) <> Utilitare.Optim.getDecimalValue(txtValIniDirManopera.Text) Then

            ' For an initial labour value of 80 and an increased 100 the percentage is (100 / 80 −
            ' 1) × 100 = 25.
            txtSporManopera.Valoare = ((txtValSporitaDirManopera.Valoare / txtValIniDirManopera.Valoare) - 1) * 100

        ElseIf ckbPretInitial_dif_PretFinal.Checked AndAlso Utilitare.Optim.getDecimalValue(txtValSporitaDirManopera.Text) = Utilitare.Optim.getDecimalValue(txtValIniDirManopera.Text) Then
            ' Texts that parse to the same decimal give exactly 0 while the checkbox is ticked.
            txtSporManopera.Valoare = 0
        ElseIf Not ckbPretInitial_dif_PretFinal.Checked Then
            txtSporManopera.Valoare = ((txtValSporitaDirManopera.Valoare / txtValIniDirManopera.Valoare) - 1) * 100
        End If
        ' Recomputes the article after the labour percentage changes.
        CalculeazaValoareArticol()
    End Sub

    ''' <summary>
    ''' Gets the equipment percentage the same way as material and labour, from increased over
    ''' initial value, then recomputes the article.
    ''' </summary>
    Private Sub ModificaSporDinValoareUtilaj()
        'poate aparea impartirea la zero
        If (txtValIniDirUtilaj.Valoare = 0) Then
            ' An equipment initial value of 0 avoids the division and yields 0.
            txtSporUtilaj.Valoare = 0
        ElseIf ckbPretInitial_dif_PretFinal.Checked AndAlso Utilitare.Optim.getDecimalValue(txtValSporitaDirUtilaj.Text) <> Utilitare.Optim.getDecimalValue(txtValIniDirUtilaj.Text) Then
            ' For an initial 40 and an increased 30 the percentage is (30 / 40 − 1) × 100 = −25,
            ' so a lower increased value gives a negative percentage.
            txtSporUtilaj.Valoare = ((txtValSporitaDirUtilaj.Valoare / txtValIniDirUtilaj.Valoare) - 1) * 100
        ElseIf ckbPretInitial_dif_PretFinal.Checked AndAlso Utilitare.Optim.getDecimalValue(txtValSporitaDirUtilaj.Text) = Utilitare.Optim.getDecimalValue(txtValIniDirUtilaj.Text) Then
            txtSporUtilaj.Valoare = 0
        ElseIf Not ckbPretInitial_dif_PretFinal.Checked Then
            ' Used only while the checkbox is cleared, with no text comparison first.
            txtSporUtilaj.Valoare = ((txtValSporitaDirUtilaj.Valoare / txtValIniDirUtilaj.Valoare) - 1) * 100
        End If
        ' Keeps the article totals in step with the equipment percentage.
        CalculeazaValoareArticol()

    End Sub

    ''' <summary>
    ''' Gets the combined transport percentage from its increased and initial values with the same
    ''' four-branch rule, then recomputes the article; the TRA, Fraht and Santier transport parts
    ''' are not handled here.
    ''' </summary>
    Private Sub ModificaSporDinValoareTransport()
        'poate aparea impartirea la zero
        If (txtValIniDirTransport.Valoare = 0) Then
            ' A transport initial value of 0 gives 0 instead of dividing.
            txtSporTransport.Valoare = 0
        ElseIf ckbPretInitial_dif_PretFinal.Checked AndAlso Utilitare.Optim.getDecimalValue(txtValSporitaDirTransport.Text) <> Utilitare.Optim.getDecimalValue(txtValIniDirTransport.Text) Then
            ' For an initial 50 and an increased 60 the percentage is (60 / 50 − 1) × 100 = 20.
            txtSporTransport.Valoare = ((txtValSporitaDirTransport.Valoare / txtValIniDirTransport.Valoare) - 1) * 100
        ElseIf ckbPretInitial_dif_PretFinal.Checked AndAlso Utilitare.Optim.getDecimalValue(txtValSporitaDirTransport.Text) = Utilitare.Optim.getDecimalValue(txtValIniDirTransport.Text) Then
            txtSporTransport.Valoare = 0
        ElseIf Not ckbPretInitial_dif_PretFinal.Checked Then
            txtSporTransport.Valoare = ((txtValSporitaDirTransport.Valoare / txtValIniDirTransport.Valoare) - 1) * 100
        End If
        ' Recomputes the article after the transport percentage changes.
        CalculeazaValoareArticol()
    End Sub

#End Region


End Class
