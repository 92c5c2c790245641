' Modal dialog for choosing a distribution mode (ordered per article, manual or percentage), a
' sort column and sort direction for the ordered mode, and whether to apply the choice only to
' selected rows. On load, a one-shot timer fills the two sort combo boxes from small in-memory
' tables. Radio-button handlers enable or disable the dependent controls as the mode changes. The
' caller reads the choices through the read-only properties once the OK button has set
' DialogResult.
Imports GarneTo

Public Class frmDistribuieCantitateBeneficiar
    Private _diferentaCantitate As Decimal

    Public Sub New(ByVal diferentaCantitate As Decimal)
        ' Acest apel este necesar de catre Windows Form Designer.
        InitializeComponent()

        ' Adaugaţi orice iniţializări după apelul InitializeComponent().
        _diferentaCantitate = diferentaCantitate
    End Sub

    ''' <summary>
    ''' The sort column and direction only matter for the ordered mode, so both combos are enabled
    ''' just while that option is checked. A second handler also reacts to this same event.
    ''' </summary>
    Private Sub rbtDistribuieCompletPeArticol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtDistribuieCompletPeArticol.CheckedChanged
        cmbColoanaSortare.Enabled = rbtDistribuieCompletPeArticol.Checked
        cmbTipSortare.Enabled = rbtDistribuieCompletPeArticol.Checked
    End Sub

    ''' <summary>
    ''' The checkbox is enabled for the ordered and percentage modes, so it is disabled only when
    ''' neither of those options is checked.
    ''' </summary>
    Private Sub rbtProcentual_rbtDistribuieCompletPeArticol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtDistribuieCompletPeArticol.CheckedChanged, rbtProcentual.CheckedChanged
        chkAplicaSelectate.Enabled = rbtProcentual.Checked Or rbtDistribuieCompletPeArticol.Checked
    End Sub

    ''' <summary>
    ''' The timer is switched off first so the combo lists are built only once per load. Each
    ''' display text is the enum name with the "Ordonat_" prefix removed and underscores turned into
    ''' spaces, so Ordonat_Cod_Resursa shows as "Cod Resursa".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dim tblColoanaOrdonare As New Utilitare.dsListaPreturi.TabelOrdonareDataTable
        tblColoanaOrdonare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Pozitie, Utilitare.enum_ColoanaOrdonare.Ordonat_Pozitie.ToString.Replace("Ordonat_", "").Replace("_", " "))
        tblColoanaOrdonare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Cod_Resursa, Utilitare.enum_ColoanaOrdonare.Ordonat_Cod_Resursa.ToString.Replace("Ordonat_", "").Replace("_", " "))
        tblColoanaOrdonare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Cantitate, Utilitare.enum_ColoanaOrdonare.Ordonat_Cantitate.ToString.Replace("Ordonat_", "").Replace("_", " "))
        tblColoanaOrdonare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Material_Utilaj_Manopera, Utilitare.enum_ColoanaOrdonare.Ordonat_Material_Utilaj_Manopera.ToString.Replace("Ordonat_", "").Replace("_", " "))
        tblColoanaOrdonare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Valori, Utilitare.enum_ColoanaOrdonare.Ordonat_Valori.ToString.Replace("Ordonat_", "").Replace("_", " "))
        tblColoanaOrdonare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Materiale, Utilitare.enum_ColoanaOrdonare.Ordonat_Materiale.ToString.Replace("Ordonat_", "").Replace("_", " "))
        tblColoanaOrdonare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Utilaje, Utilitare.enum_ColoanaOrdonare.Ordonat_Utilaje.ToString.Replace("Ordonat_", "").Replace("_", " "))
        ' DisplayMember and ValueMember are set before DataSource, so the binding picks up the
        ' "Denumire" text and the "cod" value as soon as the data is attached.
        cmbColoanaSortare.DisplayMember = "Denumire"
        cmbColoanaSortare.ValueMember = "cod"
        cmbColoanaSortare.DataSource = tblColoanaOrdonare

        Dim tblTipSortare As New Utilitare.dsListaPreturi.TabelOrdonareDataTable
        ' The sort direction uses members of the same enum_ColoanaOrdonare enum, which is why
        ' tipSortare is declared with that type.
        tblTipSortare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Crescator, Utilitare.enum_ColoanaOrdonare.Ordonat_Crescator.ToString.Replace("Ordonat_", "").Replace("_", " "))
        tblTipSortare.AddTabelOrdonareRow(Utilitare.enum_ColoanaOrdonare.Ordonat_Descrescator, Utilitare.enum_ColoanaOrdonare.Ordonat_Descrescator.ToString.Replace("Ordonat_", "").Replace("_", " "))
        cmbTipSortare.DisplayMember = "Denumire"
        cmbTipSortare.ValueMember = "cod"
        cmbTipSortare.DataSource = tblTipSortare
    End Sub

    ''' <summary>
    ''' Filling of the combos is deferred to the timer tick rather than done directly in Load.
    ''' </summary>
    Private Sub frmDistribuieCantitateBeneficiar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Public ReadOnly Property tipDistribuire() As Utilitare.enum_TipDistributieMaterialBeneficiar
        Get
            ' The first checked radio button decides the mode. If none of the three is checked,
            ' the getter ends without a Return and yields the enum's default value.
            Select Case True
                Case rbtDistribuieCompletPeArticol.Checked
                    Return Utilitare.enum_TipDistributieMaterialBeneficiar.Ordonat
                Case rbtDistribuireManuala.Checked
                    Return Utilitare.enum_TipDistributieMaterialBeneficiar.Manual
                Case rbtProcentual.Checked
                    Return Utilitare.enum_TipDistributieMaterialBeneficiar.Procentual
            End Select
        End Get
    End Property

    Public ReadOnly Property coloanasortare() As Utilitare.enum_ColoanaOrdonare
        Get
            ' SelectedValue is an Object holding the row's "cod" value and is implicitly converted
            ' to the enum.
            Return cmbColoanaSortare.SelectedValue
        End Get
    End Property

    Public ReadOnly Property tipSortare() As Utilitare.enum_ColoanaOrdonare
        Get
            Return cmbTipSortare.SelectedValue
        End Get
    End Property

    Public ReadOnly Property AplicaDoarLaSelectate() As Boolean
        Get
            Return chkAplicaSelectate.Checked
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' When RadioButton1 is checked, pressing OK closes the dialog with Cancel, so the caller
        ' treats that option like a cancellation.
        If RadioButton1.Checked Then
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        Else
            DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
