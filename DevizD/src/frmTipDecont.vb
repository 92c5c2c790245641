' Dialog for choosing a settlement method with radio buttons. The constructor labels each button
' from the shared getDenumireDecontare and checks the non-updated option by default. Callers may
' preselect a method with SetTipDecont and read the choice with getTipSelectat once OK has set
' DialogResult.
Imports GarneTo.Utilitare

Partial Public Class frmTipDecont

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        ' The labels come from the shared mapping, so the buttons read the same as the names shown
        ' elsewhere for each method.
        rbtNeactualizat.Text = frmTipDecont.getDenumireDecontare(enum_tipDecont.Neactualizat)
        rbtActCurs.Text = frmTipDecont.getDenumireDecontare(enum_tipDecont.ActualizatCurs)
        rbtActIndividual.Text = frmTipDecont.getDenumireDecontare(enum_tipDecont.ActualizatPretAchizitie)
        rbActCAEN.Text = frmTipDecont.getDenumireDecontare(enum_tipDecont.ActualizatHG)
        rbtActPolinomial.Text = frmTipDecont.getDenumireDecontare(enum_tipDecont.ActualizatPolinomial)
        rbtNeactualizat.Checked = True
    End Sub

    ''' <summary>
    ''' Any value not listed below, including Neactualizat itself, checks the non-updated button.
    ''' </summary>
    Public Sub SetTipDecont(ByVal tipdecontInitial As enum_tipDecont)
        Select Case tipdecontInitial
            Case enum_tipDecont.ActualizatHG : rbActCAEN.Checked = True
            Case enum_tipDecont.ActualizatCurs : rbtActCurs.Checked = True
            Case enum_tipDecont.ActualizatPretAchizitie : rbtActIndividual.Checked = True
            Case enum_tipDecont.ActualizatPolinomial : rbtActPolinomial.Checked = True
            Case Else : rbtNeactualizat.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' The buttons are tested in a fixed order, and Neactualizat is returned when none is checked.
    ''' </summary>
    Public Function getTipSelectat() As enum_tipDecont
        Return If(rbtNeactualizat.Checked, enum_tipDecont.Neactualizat, _
            If(rbtActCurs.Checked, enum_tipDecont.ActualizatCurs, _
            If(rbtActPolinomial.Checked, enum_tipDecont.ActualizatPolinomial, _
            If(rbActCAEN.Checked, enum_tipDecont.ActualizatHG, _
            If(rbtActIndividual.Checked, enum_tipDecont.ActualizatPretAchizitie, _
                enum_tipDecont.Neactualizat)))))
    End Function
#Region "Control"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DialogResult becomes OK only when some button is checked; otherwise a warning is shown.
        If rbtNeactualizat.Checked _
            Or rbtActCurs.Checked _
            Or rbtActPolinomial.Checked _
            Or rbActCAEN.Checked _
            Or rbtActIndividual.Checked _
            Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("Selectati tipul decontului", "Neselectat", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Shared, so callers can get a method's name without creating the dialog. Neactualizat and any
    ''' unlisted value both map to the fixed-price label.
    ''' </summary>
    Public Shared Function getDenumireDecontare(ByVal tipDecont As enum_tipDecont) _
        As String
        Select Case tipDecont
            Case enum_tipDecont.ActualizatCurs : Return "Metoda curs euro"
            Case enum_tipDecont.ActualizatPolinomial : Return "Metoda polinomiala"
            Case enum_tipDecont.ActualizatHG : Return "Metoda HG 411/05.05.2005"
            Case enum_tipDecont.ActualizatPretAchizitie : Return "Pret de achizitie"
            Case Else : Return "Pret ferm"
        End Select
    End Function
End Class
