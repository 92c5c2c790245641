' Lets the user edit one dependency link between activities and write the change back through the
' project dataset. The constructor chooses a mode, and only the predecessor mode fills the panel
' on load and saves on confirm. Saving rewrites the linked activity and then runs one of two save
' routines, chosen by a flag in the project row.
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets

Public Class frmModifica
    Dim pred As GarneTo.PMClase.ActivitatePredecesor

    Dim res As GarneTo.PMClase.ActivitateResursa
    ''' <summary>
    ''' True means predecessor mode. It is set from the constructor flag and gates both the Load
    ''' handler and the save handler.
    ''' </summary>
    Dim carePanel As Boolean

    Dim dt As DataTable
    Dim denumirePredecesor As String
    Dim ds As pmDataSet

    ''' <summary>
    ''' o must be an ActivitatePredecesor when precedentaSauResursa is True and an ActivitateResursa
    ''' otherwise, or CType throws InvalidCastException. The delete button is shown only when sterge
    ''' is True.
    ''' </summary>
    Public Sub New(ByRef o As Object, ByRef ds As pmDataSet, ByVal precedentaSauResursa As Boolean, ByVal denumirePredecesor As String, Optional ByVal sterge As Boolean = False)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        pnlModificaPrecedenta.Visible = False
        ' Add any initialization after the InitializeComponent() call.
        Me.denumirePredecesor = denumirePredecesor
        If precedentaSauResursa Then
            pred = CType(o, GarneTo.PMClase.ActivitatePredecesor)
        Else
            res = CType(o, GarneTo.PMClase.ActivitateResursa)
        End If
        carePanel = precedentaSauResursa
        btnSterge.Visible = sterge
        Me.ds = ds
    End Sub

    Private Sub AfisarePredecesor()
        pnlModificaPrecedenta.Visible = True
        fromTextBox.Text = pred.Denumire
        toTextBox.Text = denumirePredecesor
        ' Combo indices start at 0 and enum values start at 1, so value 2 selects item 1.
        ' btnSalvare_Click adds 1 back.
        cmbTipPrecedenta.SelectedIndex = CInt(pred.TipPrecedenta) - 1
        txtIntarziere.Value = pred.Intarziere
    End Sub

    Private Sub frmModifica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If carePanel Then AfisarePredecesor()
    End Sub

    Private Sub btnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvare.Click
        If carePanel Then
            pred.TipPrecedenta = CType(cmbTipPrecedenta.SelectedIndex + 1, TipPrecedenta)
            pred.Intarziere = txtIntarziere.Value

            Activitate.GetActivitate(pred.IDPredecesor, True, ds.Activitate, False, True, 99).Save()

            Dim act As Activitate = Activitate.GetActivitate(pred.IDPredecesor, True, ds.Activitate, True, True, 99)
            act.Save()
            ' Reads the first Proiect row, so that row must exist. The value "DI" selects Salvare
            ' and any other value selects SalvareInvers.
            If CType(ds.Proiect.Rows(0)("tinContDIDS"), String).Equals("DI") Then
                act.Salvare(False)
            Else
                act.SalvareInvers(False)
            End If

        End If
        ' Runs in both modes, so the form is released after confirming even when nothing was
        ' saved.
        Dispose()
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        Close()
    End Sub

    Private Sub btnSterge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSterge.Click
        Close()
    End Sub

End Class
