' Lists the saves in the shared dataset's Salvari table in a grid and lets the user select or
' delete one. Selecting marks the row through DBUtils and records its id in IncarcaReferinta when
' ReferintaIncarcata reports it as not loaded. Deleting removes the save and the Precedenta,
' Atasata, Resursa and Activitate rows carrying its idSalvare. If the deleted save was the
' selected one, the selection moves to the first remaining save.
Imports GarneTo.PMDatasets
Public Class frmListaReferinte
    ''' <summary>
    ''' The caller's dataset; every edit here lands on that same object.
    ''' </summary>
    Dim dt As pmDataSet
    ''' <summary>
    ''' Id of the save to load, or 0 when nothing new needs loading; only the two button handlers
    ''' set it.
    ''' </summary>
    Dim incarca As Integer = 0
    Dim frmAct As frmActivitati

    Public Sub New(ByRef dset As pmDataSet, ByVal frmAct As frmActivitati)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        dt = dset
        ' Add any initialization after the InitializeComponent() call.
        Me.dgvReferinte.AutoGenerateColumns = False
        Me.dtcData.DataPropertyName = "dataSalvare"
        Me.dtcDenumire.DataPropertyName = "denumire"
        Me.dtcSelectata.DataPropertyName = "selectata"
        Me.dgvReferinte.DataSource = dt.Salvari()
        Me.frmAct = frmAct
    End Sub

    Public ReadOnly Property IncarcaReferinta() As Integer
        Get
            Return incarca
        End Get
    End Property

    Private Sub btnSelecteaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelecteaza.Click
        If Me.dgvReferinte.RowCount > 0 AndAlso Me.dgvReferinte.CurrentRow.Index >= 0 Then
            Dim sel As Boolean = CBool(CType(Me.dgvReferinte.CurrentRow.DataBoundItem, DataRowView).Item("selectata"))
            ' Clicking the save that is already selected does nothing, so incarca keeps its
            ' previous value.
            If Not sel Then
                Dim denumire As String = CStr(CType(Me.dgvReferinte.CurrentRow.DataBoundItem, DataRowView).Item("denumire"))
                Dim idSalvare As Integer = CInt(CType(Me.dgvReferinte.CurrentRow.DataBoundItem, DataRowView).Item("idSalvare"))
                PMClase.DBUtils.SelecteazaReferintaDS(dt.Salvari, denumire)
                ' A save that is already loaded resets incarca to 0 rather than asking for a
                ' second load.
                If Not PMClase.DBUtils.ReferintaIncarcata(dt, idSalvare) Then
                    incarca = idSalvare
                Else
                    incarca = 0
                End If
            End If

        End If
    End Sub

    Private Sub btnSterge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSterge.Click
        If Me.dgvReferinte.RowCount > 0 AndAlso Me.dgvReferinte.CurrentRow.Index >= 0 Then
            Dim raspuns As MsgBoxResult = MsgBox("Sunteti sigur ca doriti ca stergeti salvarea?", MsgBoxStyle.YesNo)
            If raspuns = MsgBoxResult.Yes Then
                Dim drv As DataRowView = CType(Me.dgvReferinte.CurrentRow.DataBoundItem, DataRowView)
                Dim row As DataRow = drv.Row
                Dim idSalvare As Integer = CInt(row("idSalvare"))
                Dim selectata As Boolean = CBool(row("selectata"))
                ' Delete marks the Salvari row, so the CurrentRows select further down skips it.
                row.Delete()
                ' Child rows are dropped with Rows.Remove rather than marked deleted; the filter
                ' is built from an integer, so it is always well formed.
                Dim rowsP() As DataRow = dt.Precedenta.Select("idSalvare = " & idSalvare.ToString())
                Dim x As Integer
                For x = 0 To rowsP.Length - 1 Step 1
                    Dim rowP As pmDataSet.PrecedentaRow = rowsP(x)
                    dt.Precedenta.Rows.Remove(rowP)
                Next
                Dim rowsA() As DataRow = dt.Atasata.Select("idSalvare = " & idSalvare.ToString())

                For x = 0 To rowsA.Length - 1 Step 1
                    Dim rowA As pmDataSet.AtasataRow = rowsA(x)
                    dt.Atasata.Rows.Remove(rowA)
                Next
                Dim rowsR() As DataRow = dt.Resursa.Select("idSalvare = " & idSalvare.ToString())

                For x = 0 To rowsR.Length - 1 Step 1
                    Dim rowR As pmDataSet.ResursaRow = rowsR(x)
                    dt.Resursa.Rows.Remove(rowR)
                Next
                ' Activitate is rebuilt rather than filtered in place: surviving rows go into a
                ' clone with its constraints cleared, so importing them cannot fail on keys.
                Dim dtTemp As New DataTable()
                dtTemp = dt.Activitate.Clone()
                dtTemp.Constraints.Clear()
                For Each validDr As DataRow In dt.Activitate.Rows

                    ' Rows already marked Deleted are skipped, because reading their fields would
                    ' throw.
                    If (validDr.RowState <> DataRowState.Deleted) Then
                        If Not validDr("idSalvare").ToString().Equals(idSalvare.ToString()) Then
                            dtTemp.ImportRow(validDr)
                        End If
                    End If
                Next

                Try
                    dt.Activitate.Rows.Clear()
                Catch ex As Exception
                Finally
                    dt.Activitate.Rows.Clear()
                End Try

                For Each validDr As DataRow In dtTemp.Rows
                    dt.Activitate.ImportRow(validDr)
                Next

                ' For example, with saves 3, 5 and 7 and 5 selected, deleting 5 selects 3, and
                ' incarca becomes 3 only if it is not loaded; with no saves left, incarca stays 0.
                If selectata Then
                    incarca = 0
                    Dim rows() As DataRow = dt.Salvari.Select("", "", DataViewRowState.CurrentRows)
                    If rows.Length > 0 Then
                        rows(0)("selectata") = True
                        Dim idNou As Integer = CInt(rows(0)("idSalvare"))
                        If Not PMClase.DBUtils.ReferintaIncarcata(dt, idNou) Then
                            incarca = idNou
                        End If
                    End If

                End If
            End If
        End If
    End Sub
End Class
