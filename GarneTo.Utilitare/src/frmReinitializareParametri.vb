''' <summary>
''' Asks which stored resource values (name, unit of measure, unit price) should be refreshed from
''' their sources, matching resources by code. The label text is set on load. OK closes the dialog
''' with DialogResult.OK only when at least one of the three checkboxes is ticked; otherwise it
''' shows a warning and the form stays open. Cancel closes with DialogResult.Cancel. After the
''' dialog returns, the caller reads the three read-only properties. Each one reads its checkbox
''' state directly, so they must be read while the form's controls still exist.
''' </summary>
Public Class frmReinitializareParametri

    Private Sub frmReinitializareParametri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblTitlu.Text = "Reinitializarea parametrilor va da posibilitatea de a reimprospata datele curente (denumirile, UM-urile si preturile unitare) pentru resursele selectate din Baza de pret cu cele existente in surse/resurse." & vbCrLf & vbCrLf & "Criteriul de identificare a resurselor din Baza de pret cu cele din surse/resurse este Codul/Simbolul acestora."
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.ckbDenumire.Checked = True OrElse Me.ckbUM.Checked = True OrElse Me.ckbPretUnitar.Checked = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Bifati cel putin un camp pentru care doriti sa-i reinitializati valorile", "Atentie", MessageBoxButtons.OK)
        End If

    End Sub

    Public ReadOnly Property getDenumire() As Boolean
        Get
            Return Me.ckbDenumire.Checked
        End Get
    End Property

    Public ReadOnly Property getum() As Boolean
        Get
            Return Me.ckbUM.Checked
        End Get
    End Property

    Public ReadOnly Property getPretUnitar() As Boolean
        Get
            Return Me.ckbPretUnitar.Checked
        End Get
    End Property
End Class
