' A dialog that edits a report-selection DataTable passed in by the caller, directly and as the
' user works, rather than on OK. Each checkbox handler calls setChecked with a range of Nivel
' values, and every row whose Nivel falls in that range gets the checkbox's state. The two date
' pickers share one handler, which stamps both dates onto each row whose Nivel is in a fixed list.
' The _loaded flag keeps that handler from writing until Load has set both pickers from the
' table's own date range.
Imports System.Windows.Forms

Public Class frmOptiuniSelectieTreeDosarRap

    ''' <summary>
    ''' The caller's table object itself, not a copy, so every change made here is visible to the
    ''' caller as soon as it happens.
    ''' </summary>
    Private _dtOptiuniSelectie As dsOptiuniRaportare.OptiuniSelectieDosarRaportareDataTable
    ''' <summary>
    ''' The table is stored after InitializeComponent, so any designer-raised events fire while
    ''' _dtOptiuniSelectie is still Nothing; _loaded is still False then, which keeps
    ''' dtpData_ValueChanged away from it.
    ''' </summary>
    Public Sub New(ByRef dtOptiuniSelectie As dsOptiuniRaportare.OptiuniSelectieDosarRaportareDataTable)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _dtOptiuniSelectie = dtOptiuniSelectie
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the dialog result is set here; rows already changed by the checkboxes or date pickers
    ''' keep their new values.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    ''' <summary>
    ''' Both bounds are inclusive, so passing the same value twice selects a single Nivel. If no row
    ''' matches, the loop does not run and nothing changes.
    ''' </summary>
    Private Sub setChecked(ByVal nivelMinim As Long, ByVal nivelMaxim As Long, ByVal [checked] As Boolean)

        Dim dr As dsOptiuniRaportare.OptiuniSelectieDosarRaportareRow

        ' The filter is built by string concatenation, so setChecked(101, 1000, ...) produces
        ' "Nivel>=101 AND Nivel<=1000".
        For Each dr In _dtOptiuniSelectie.Select("Nivel>=" & nivelMinim & " AND Nivel<=" & nivelMaxim)
            dr.Checked = [checked]

        Next


    End Sub

    ''' <summary>
    ''' Each handler passes the checkbox's new state. Unchecking therefore clears Checked on the
    ''' same rows that checking set. CheckedChanged also fires when code changes the box, not only
    ''' on user clicks.
    ''' </summary>
    Private Sub chkBifeazaInvestitie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaInvestitie.CheckedChanged
        setChecked(100, 100, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaObiecte_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaObiecte.CheckedChanged
        ' This is the one handler here that covers a span of levels: every Nivel from 101 to 1000
        ' inclusive.
        setChecked(101, 1000, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaDevize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaDevize.CheckedChanged
        setChecked(1001, 1001, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaEchipamente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaEchipemente.CheckedChanged
        setChecked(1008, 1008, DirectCast(sender, CheckBox).Checked)
    End Sub


    Private Sub chkBifeazaDeconturiDeviz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaDeconturiDeviz.CheckedChanged
        setChecked(1002, 1002, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaRealizariDeviz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRealizariDeviz.CheckedChanged
        setChecked(1201, 1201, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaRenuntareDeviz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRenuntareDeviz.CheckedChanged
        setChecked(1202, 1202, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaAdaugareDeviz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaAdaugareDeviz.CheckedChanged
        setChecked(1203, 1203, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaSituatiePlataDeviz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaSituatiePlataDeviz.CheckedChanged
        setChecked(1204, 1204, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaRestDeviz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRestDeviz.CheckedChanged
        setChecked(1205, 1205, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaDeconturiEchipamente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaDeconturiEchipamente.CheckedChanged
        setChecked(1009, 1009, DirectCast(sender, CheckBox).Checked)
    End Sub


    Private Sub chkBifeazaRealizariEchipemente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRealizariEchipemente.CheckedChanged
        setChecked(1301, 1301, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaRenuntareEchipemente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRenuntareEchipemente.CheckedChanged
        setChecked(1302, 1302, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaAdaugareEchipamente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaAdaugareEchipamente.CheckedChanged
        setChecked(1303, 1303, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaSituatiePlataEchipamente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaSituatiePlataEchipamente.CheckedChanged
        setChecked(1304, 1304, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaRestEchipemente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRestEchipemente.CheckedChanged
        setChecked(1305, 1305, DirectCast(sender, CheckBox).Checked)
    End Sub


    Private Sub chkBifeazaDeconturiSituatiiDePlata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaDeconturiSituatiiDePlata.CheckedChanged
        setChecked(1475, 1475, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaRealizariSituatiiDePlata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRealizariSituatiiDePlata.CheckedChanged
        setChecked(1451, 1451, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaRenuntareSituatiiDePlata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRenuntareSituatiiDePlata.CheckedChanged
        setChecked(1452, 1452, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaAdaugareSituatiiDePlata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaAdaugareSituatiiDePlata.CheckedChanged
        setChecked(1453, 1453, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaSituatiePlataSituatiiDePlata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaSituatiePlataSituatiiDePlata.CheckedChanged
        setChecked(1454, 1454, DirectCast(sender, CheckBox).Checked)
    End Sub

    Private Sub chkBifeazaRestSituatiiDePlata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBifeazaRestSituatiiDePlata.CheckedChanged
        setChecked(1455, 1455, DirectCast(sender, CheckBox).Checked)
    End Sub

    ''' <summary>
    ''' Starts False and is set only at the end of Load. Until then dtpData_ValueChanged does
    ''' nothing, including when Load itself sets the pickers' values.
    ''' </summary>
    Private _loaded As Boolean = False
    Private Sub frmOptiuniSelectieTreeDosarRap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Compute with an empty filter takes the minimum over every row in the table. If the
            ' call or the conversion throws, the empty Catch leaves the picker at its current
            ' value.
            dtpDataInceput.Value = GarneTo.Utilitare.Optim.getDateValue(_dtOptiuniSelectie.Compute("MIN(DataInceput)", ""))
        Catch
        End Try

        Try
            ' The same applies here, but with the maximum DataSfarsit across all rows.
            dtpDataSfarsit.Value = GarneTo.Utilitare.Optim.getDateValue(_dtOptiuniSelectie.Compute("MAX(DataSfarsit)", ""))
        Catch
        End Try

        _loaded = True

        ' Setting the pickers above raised ValueChanged while _loaded was False, so the handler is
        ' called once by hand. This pushes the initial dates onto the matching rows.
        dtpData_ValueChanged(sender, e)
    End Sub


    ''' <summary>
    ''' Either picker changing rewrites both dates on every matching row. The start and end dates
    ''' are therefore always written as a pair, even when only one of them was changed.
    ''' </summary>
    Private Sub dtpData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataInceput.ValueChanged, dtpDataSfarsit.ValueChanged

        If _loaded Then
            ' The L suffix makes each value a Long before concatenation, giving "Nivel IN (1002,
            ' 1203, ..., 1455)". These 18 values are the same single levels the checkbox handlers
            ' target, except 100, 101 to 1000, 1001 and 1008, so rows at those levels never
            ' receive these dates.
            Dim strFilter As String = "Nivel IN (" & _
                       1002L & ", " & _
                       1203L & ", " & _
                       1202L & ", " & _
                       1201L & ", " & _
                       1205L & ", " & _
                       1204L & ", " & _
                       1009L & ", " & _
                       1303L & ", " & _
                       1302L & ", " & _
                       1301L & ", " & _
                       1305L & ", " & _
                       1304L & ", " & _
                       1475L & ", " & _
                       1451L & ", " & _
                       1452L & ", " & _
                       1453L & ", " & _
                       1454L & ", " & _
                       1455L & ")"

            Dim dr As dsOptiuniRaportare.OptiuniSelectieDosarRaportareRow

            ' The picker values are read for each row, so every matching row gets the same pair of
            ' dates.
            For Each dr In _dtOptiuniSelectie.Select(strFilter)
                dr.DataInceput = dtpDataInceput.Value
                dr.DataSfarsit = dtpDataSfarsit.Value
            Next
        End If


    End Sub

End Class
