' Lists the activities of a shared dataset in a grid and lets the user add, edit or delete them,
' or, in attach mode, pick one and close with OK. The constructor fixes the mode and an activity
' to leave out of the list. Load builds a filtered DataView over ds.Activitate and binds it to the
' grid. IDSelectat and DenumireSelectata read the current row, so callers read them after the
' dialog returns OK. Edits and deletions run through frmModificaActivitate and Activitate against
' the same dataset.
Imports GarneTo.PMDatasets
Imports GarneTo.PMClase
Public Class frmListaActivitati
    Dim atasez As Boolean
    Dim order As String = "Denumire"
    Dim ds As pmDataSet
    Dim dv As DataView
    Dim idAtasare As Long
    ''' <summary>
    ''' In attach mode the attach button and menu item are shown and the close button is hidden;
    ''' otherwise the reverse. An id of 0 hides no activity.
    ''' </summary>
    Public Sub New(ByRef dset As pmDataSet, Optional ByVal atasez As Boolean = False, Optional ByVal id As Long = 0)

        Me.InitializeComponent()

        Me.atasez = atasez
        Me.ds = dset
        Me.idAtasare = id
        Me.btnAtasez.Visible = Me.atasez
        Me.ctmAtasez.Visible = Me.atasez
        Me.btnInchide.Visible = Not Me.atasez
    End Sub
    Public ReadOnly Property IDSelectat() As Integer
        Get
            ' Outside attach mode this returns 0 even when a row is selected, which keeps
            ' btnAtasez_Click and the double-click from closing the dialog.
            If atasez And DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
                Dim dvr As DataRowView = DirectCast(DataGridView1.CurrentRow.DataBoundItem, DataRowView)
                Return dvr.Item("idActivitate")
            Else
                Return 0
            End If
        End Get
    End Property
    Public ReadOnly Property DenumireSelectata() As String
        Get
            If atasez And DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
                Dim dvr As DataRowView = DirectCast(DataGridView1.CurrentRow.DataBoundItem, DataRowView)
                Return dvr.Item("denumire")
            Else
                Return ""
            End If
        End Get
    End Property
    Private Sub frmListaResurse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dv = New DataView(ds.Activitate)
        ' The filter is rebuilt from scratch on each load. With idAtasare = 15 it becomes
        ' "idSalvare = 99 and idActivitate <> 15".
        dv.RowFilter = "idSalvare = " & 99 & ""
        If idAtasare <> 0 Then
            dv.RowFilter &= " and idActivitate <> " & idAtasare.ToString
        End If
        ' Only the designer columns are shown, each mapped to a column of the Activitate table.
        Me.DataGridView1.AutoGenerateColumns = False

        Me.dtcDenumire.DataPropertyName = "denumire"
        Me.dtcDataI.DataPropertyName = "dataInceput"
        Me.dtcSimbol.DataPropertyName = "simbolActivitate"

        ' A DataView follows changes to its table, so rows changed in ds.Activitate by the editor
        ' or by deletion show up here without reloading.
        Me.DataGridView1.DataSource = dv

    End Sub

    Private Sub btnAdauga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdauga.Click, ctmAdaug.Click
        ' Nothing is done with the result; any row the editor writes to ds.Activitate appears
        ' through the bound view.
        Dim frm As New frmModificaActivitate(Nothing, 0, ds, False, Nothing, False, 0)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If

    End Sub

    Private Sub btnProprietati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProprietati.Click, ctmProprietati.Click
        If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
            Dim dvr As DataRowView = DirectCast(DataGridView1.CurrentRow.DataBoundItem, DataRowView)
            Dim frm As New frmModificaActivitate(Nothing, CInt(dvr.Item("idActivitate")), ds, False, Nothing, False, 0)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If
        End If

    End Sub

    Private Sub btnAtasez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAtasez.Click, ctmAtasez.Click
        ' If there is no current row or the dialog is not in attach mode, nothing happens and the
        ' dialog stays open.
        If IDSelectat > 0 Then DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnSterge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSterge.Click, ctmSterg.Click
        If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
            Dim dvr As DataRowView = DirectCast(DataGridView1.CurrentRow.DataBoundItem, DataRowView)
            Dim id As Long = dvr.Item("idActivitate")
            Dim act As Activitate = Activitate.GetActivitate(id, True, ds.Activitate)
            ' Asks for confirmation only when the activity precedes others; for example, with
            ' Precede.Count = 3 the message says it precedes 3 activities. Otherwise it deletes
            ' without asking.
            If act.Precede.Count > 0 Then
                If MsgBox("Activitatea precede " & act.Precede.Count.ToString & " activitati." & vbCrLf & "Sunteti sigur ca doriti sa o stergeti?", MsgBoxStyle.YesNo, "Confirmare") = MsgBoxResult.Yes Then
                    Activitate.DeleteActivitate(act.IDActivitate, True, ds.Activitate)
                End If
            Else
                Activitate.DeleteActivitate(act.IDActivitate, True, ds.Activitate)
            End If
        End If
    End Sub

    Private Sub btnInchide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInchide.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        ' In attach mode a double-click selects the row and closes the dialog, as the attach
        ' button does; otherwise it opens the editor, as Proprietati does.
        If atasez Then
            If IDSelectat > 0 Then DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
                Dim dvr As DataRowView = DirectCast(DataGridView1.CurrentRow.DataBoundItem, DataRowView)
                Dim frm As New frmModificaActivitate(Nothing, CInt(dvr.Item("idActivitate")), ds, False, Nothing, False, 0)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End If
        End If
    End Sub
End Class
