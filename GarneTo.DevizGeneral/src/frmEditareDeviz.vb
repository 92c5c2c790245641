''' <summary>
''' Edits a name and a choice of recapitulation from a caller-supplied table, optionally prefilled
''' with existing values, and closes with OK only after the name and recapitulation checks pass.
''' Each check sets or clears its own error mark on the control it validates.
''' </summary>
Public Class frmEditareDeviz
    Private _recapitulatii As dsStructuraDevizGeneral.RecapitulatiiDataTable

    Public Sub New(ByVal recapitulatii As dsStructuraDevizGeneral.RecapitulatiiDataTable)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _recapitulatii = recapitulatii
        cmbRecapitulatii.DataSource = _recapitulatii
        cmbRecapitulatii.DisplayMember = "Denumire"
        cmbRecapitulatii.ValueMember = "codRecapitulatie"
    End Sub

    Public Sub New(ByVal recapitulatii As dsStructuraDevizGeneral.RecapitulatiiDataTable, _
                   ByVal denumire As String, ByVal material As Decimal, ByVal manopera As Decimal, _
                   ByVal utilaj As Decimal, ByVal transport As Decimal, _
                   ByVal codRecapitulatie As Long)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        txtDenumire.Text = denumire
        ' ToString formats each amount with the current culture, so the decimal separator follows
        ' the machine's settings.
        txtMaterial.Text = material.ToString()
        txtManopera.Text = manopera.ToString()
        txtUtilaj.Text = utilaj.ToString()
        txtTransport.Text = transport.ToString()
        cmbRecapitulatii.DataSource = recapitulatii
        _recapitulatii = recapitulatii
        cmbRecapitulatii.DisplayMember = "Denumire"
        cmbRecapitulatii.ValueMember = "codRecapitulatie"
        ' Set after ValueMember so the code is matched against the codRecapitulatie column.
        cmbRecapitulatii.SelectedValue = codRecapitulatie
    End Sub


    Private Function verificaDenumire() As Boolean
        If txtDenumire.Text = "" Then
            err.SetError(txtDenumire, "Trebuie sa introduceti o denumire!")
            Return False
        End If
        ' An empty message clears a mark left by an earlier failed attempt.
        err.SetError(txtDenumire, "")
        Return True
    End Function

    Private Function verificaRecapitulatie() As Boolean
        ' An index of -1 means no selection, which is also what an empty table gives.
        If cmbRecapitulatii.SelectedIndex = -1 Then
            err.SetError(cmbRecapitulatii, "Trebuie sa alegeti o recapitulatie!")
            Return False
        End If
        err.SetError(cmbRecapitulatii, "")
        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not verificaDenumire() Then Exit Sub
        ' Runs only when the name passes, so a stale recapitulation mark can remain while the name
        ' is still missing.
        If Not verificaRecapitulatie() Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
