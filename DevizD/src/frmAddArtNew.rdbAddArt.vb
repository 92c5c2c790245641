' Handles the form's resource-type check boxes, the search button and the specification viewer.
' Each resource-type box and its context-menu item point at each other through their Tag
' properties: clicking a menu item toggles its box, and the box's checked and enabled state is
' copied back to the item. Checking a box makes the search combo the selected component, calls
' UncheckOtherButtons and reformats the results grid. The article and offer types also enable and
' fill the resource filter. When the current row of either result grid changes, the row goes to
' specificatii, which shows a matching HTML file from the specifications folder in the embedded
' browser, or NoSp.htm when none is found.
Option Compare Text
Option Explicit On
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    Private Sub btnCauta_Click(sender As Object, e As EventArgs) Handles btnCauta.Click
        ' The search combo is marked as the selected component before the simulated Enter, so the
        ' button takes the same ProcessCmdKey path as pressing Enter in that combo.
        componentaSelectata = cmbCriteriuCautare
        Me.ProcessCmdKey(Nothing, Keys.Enter)
    End Sub
    Private Sub cmbFiltrare_TextChanged(sender As Object, e As EventArgs) Handles cmbCriteriuCautare.TextChanged
        ' Do not remove
    End Sub

    ''' <summary>
    ''' Unlike the search button, this only marks the combo as selected and simulates no key.
    ''' </summary>
    Private Sub CautareToolStripMenuItem_Click(sender As Object, e As EventArgs)
        componentaSelectata = cmbCriteriuCautare
    End Sub

    Private Sub ctmCategorieResursa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        tsmi_Toate_Material.Click, _
        tsmi_Toate_Manopera.Click, _
        tsmi_Toate_Utilaj.Click, _
        tsmi_Toate_OfertaUtilaj.Click, _
        tsmi_Toate_OfertaMaterial.Click, _
        tsmi_Toate_NormaCompusa.Click, _
        tsmi_Toate_Liste.Click, _
        tsmi_Toate_Transport.Click, tsmi_Toate_Articol.Click

        ' The menu item's Tag holds its check box, so toggling the box here leads into the box's
        ' own checked-state handling below.
        Dim tsmi As ToolStripMenuItem = sender
        CType(tsmi.Tag, CheckBoxCheckedColor).Checked = Not CType(tsmi.Tag, CheckBoxCheckedColor).Checked
    End Sub

    ''' <summary>
    ''' Wired to both CheckedChanged and Click, so a click that changes a box runs this twice. Every
    ''' step sets state from the current values, so the second run repeats the same result.
    ''' </summary>
    Private Sub rdbAddArt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            rdbMaterial.CheckedChanged, _
            rdbManopera.CheckedChanged, _
            rdbUtilaj.CheckedChanged, _
            rdbOferta.CheckedChanged, _
            rdbOfertaUt.CheckedChanged, _
            rdbArticol.CheckedChanged, _
        rdbNC.CheckedChanged, _
        rdbListeResurse.CheckedChanged, _
        rdbTransport.CheckedChanged, rdbMaterial.Click, rdbManopera.Click, rdbUtilaj.Click, rdbOferta.Click, rdbOfertaUt.Click, rdbNC.Click, rdbListeResurse.Click, rdbTransport.Click, rdbArticol.Click

        ' The box's Tag holds its menu item, which keeps the menu check mark in step on both check
        ' and uncheck.
        CType(CType(sender, CheckBoxCheckedColor).Tag, ToolStripMenuItem).Checked = CType(sender, CheckBoxCheckedColor).Checked

        If CType(sender, CheckBoxCheckedColor).Checked Then
            componentaSelectata = cmbCriteriuCautare
            UncheckOtherButtons(CType(sender, CheckBoxCheckedColor))
            formatareGridRezultatCautare()
        End If

        ' Select Case True takes the first case whose test is True, and it runs for every box
        ' event. For example, unchecking Material while Articol is still checked leaves the filter
        ' enabled and refills it.
        Select Case True
            Case rdbArticol.Checked, rdbOferta.Checked, rdbOfertaUt.Checked
                cmbFiltruResurse.Enabled = True
                FillFiltru()
            Case Else
                cmbFiltruResurse.Enabled = False
        End Select

        ' Unless multiple check-box selection is allowed, unsetDataSource runs after every change,
        ' whether a box was checked or unchecked.
        If Not _PermiteSelectareMultiplaCheckBox Then unsetDataSource()
    End Sub

    Private Sub rdbAddArt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            rdbMaterial.EnabledChanged, _
            rdbManopera.EnabledChanged, _
            rdbUtilaj.EnabledChanged, _
            rdbOferta.EnabledChanged, _
            rdbOfertaUt.EnabledChanged, _
            rdbArticol.EnabledChanged, _
        rdbNC.EnabledChanged, _
        rdbListeResurse.EnabledChanged, _
        rdbTransport.EnabledChanged
        ' Enabled drives both Enabled and Visible of the menu item, and the box's own Visible too,
        ' so disabling a type hides it in both places.
        CType(CType(sender, CheckBoxCheckedColor).Tag, ToolStripMenuItem).Enabled = CType(sender, CheckBoxCheckedColor).Enabled
        CType(CType(sender, CheckBoxCheckedColor).Tag, ToolStripMenuItem).Visible = CType(sender, CheckBoxCheckedColor).Enabled

        CType(sender, CheckBoxCheckedColor).Visible = CType(sender, CheckBoxCheckedColor).Enabled
    End Sub

    Private Sub ReinitializareToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' The reset menu item reuses the F2 key handling instead of its own logic.
        ProcessCmdKey(Nothing, Keys.F2)
    End Sub

    Private Sub specificatii(linieResursa As dsDeviz.CautareResurseRow)
        ' The method only refreshes a panel that is already shown, so the Visible = True at the
        ' end never opens a hidden one.
        If Not panSpecificatii.Visible Then Exit Sub

        Dim caleSpecificatie As String
        Dim simbolArticol As String = ""
        Dim conOleDbCalculBreviar As SqlConnection
        Dim dasqlSIArticol As SqlDataAdapter
        Dim dtSIArticol As DataTable
        Dim caleSpecficitiei As String

        Dim cmnd As String
        Dim numeFisier As String
        Dim numeFisierA5 As String

        ' The folder path is joined to file names with no separator, so it must already end with
        ' one.
        caleSpecficitiei = frmIndicatoare.getCaleFolderSpecificatii
        conOleDbCalculBreviar = New SqlConnection(dataBaseConnectionString)
        Select Case CType(linieResursa.TipResursa, enum_TipResursaSelectat)
            Case enum_TipResursaSelectat.Articol
                caleSpecificatie = ""
                dasqlSIArticol = New SqlDataAdapter("", conOleDbCalculBreviar)
                dtSIArticol = New DataTable
                ' The file name is the collection code followed by the indicator symbol, for
                ' example code 3 and symbol X give "3X.htm", and the article symbol becomes the
                ' anchor.
                dasqlSIArticol.SelectCommand.CommandText = "" _
                & vbTab & "SELECT CAST(I.codColectie AS VARCHAR)+I.Simbol AS DenumireFisier, " & vbCrLf _
                & vbTab & vbTab & "I.SImbol AS SimbolIndicator, C.Simbol AS SimbolCapitol, A.Simbol AS SimbolArticol" & vbCrLf _
                & vbTab & "FROM Indicatoare AS I INNER JOIN" & vbCrLf _
                & vbTab & vbTab & "Capitole AS C ON I.codIndicator = C.codIndicator INNER JOIN" & vbCrLf _
                & vbTab & vbTab & "Articole AS A ON C.codCapitol = A.codCapitol INNER JOIN" & vbCrLf _
                & vbTab & vbTab & "Variante AS V ON A.codArticol = V.codArticol" & vbCrLf _
                & vbTab & "WHERE (V.codVarianta = " & linieResursa.codResursa.ToString & ")"
                dasqlSIArticol.Fill(dtSIArticol)

                ' Only the first matching row is used. When no row matches, or the file is
                ' missing, NoSp.htm is shown instead.
                If dtSIArticol.Select.Length > 0 Then
                    numeFisier = dtSIArticol.Rows(0)("DenumireFisier").ToString & ".htm"
                    simbolArticol = dtSIArticol.Rows(0)("SimbolArticol").ToString
                    If System.IO.File.Exists(caleSpecficitiei & numeFisier) Then
                        caleSpecificatie = "file:///" + caleSpecficitiei + numeFisier + "#" + simbolArticol + ""
                    Else
                        caleSpecificatie = "file:///" + caleSpecficitiei + "NoSp.htm#"
                    End If
                Else
                    caleSpecificatie = "file:///" + caleSpecficitiei + "NoSp.htm#"
                End If

            Case enum_TipResursaSelectat.ResursaOferta
                cmnd = ""
                cmnd = "" _
                & vbTab & "SELECT P.Denumire AS DenumirePartener" & vbCrLf _
                & vbTab & "FROM MaterialOferta AS MO INNER JOIN" & vbCrLf _
                & vbTab & vbTab & "Parteneri AS P ON MO.codPartener = P.codPartener" & vbCrLf _
                & vbTab & "WHERE (MO.codMaterialOferta = " & linieResursa.codResursa.ToString & ")"
                ' For offers, the file is named after the trimmed partner name. simbolArticol is
                ' still empty on this path, so the URL ends with a bare "#".
                numeFisierA5 = executeScalar(cmnd, conOleDbCalculBreviar).ToString.Trim & ".htm"
                If System.IO.File.Exists(caleSpecficitiei & numeFisierA5) Then
                    caleSpecificatie = "file:///" + caleSpecficitiei + numeFisierA5 + "#" + simbolArticol + ""
                Else
                    caleSpecificatie = "file:///" + caleSpecficitiei + "NoSp.htm#"
                End If
            Case Else
                caleSpecificatie = "file:///" + caleSpecficitiei + "NoSp.htm#"
        End Select

        ' The file path is wrapped in a Uri because the browser's Url property takes a Uri rather
        ' than a string.
        Dim ur As New Uri(caleSpecificatie)
        wbSpecificatii.Url = ur
        panSpecificatii.Visible = True
        lblSpecificatii.Text = caleSpecificatie
    End Sub

    Private Sub dtgvRezultatAdaugare_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles dtgvRezultatCautare.CurrentCellChanged, dtgvRezultatAdaugare.CurrentCellChanged
        ' Mono moves the current cell to the next row before it removes a deleted row, when that index
        ' has no bound item left (.NET moves it after the removal).
        If DirectCast(sender, DataGridView).CurrentRow Is Nothing OrElse DirectCast(sender, DataGridView).CurrentRow.DataBoundItem Is Nothing Then Exit Sub
        ' Both grids are expected to be bound to CautareResurse rows, because the DataRowView's
        ' row is cast to that type.
        Dim rwCurenta As dsDeviz.CautareResurseRow = CType(DirectCast(DirectCast(sender, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)
        specificatii(rwCurenta)

        If sender Is dtgvRezultatAdaugare Then
            ' The item is enabled only for a row that is a whole resource list, not one resource
            ' inside it. For example, codListaResurse 5 with codResursaDinLista 0 enables it,
            ' while 5 with 12 disables it.
            tsmiPreiaArticoleSelectate.Enabled = (rwCurenta.codListaResurse <> 0 AndAlso rwCurenta.codResursaDinLista = 0)
        End If
    End Sub

    Private Sub AdaugareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reuses the double-click handler with the current cell's coordinates, so a current cell
        ' must exist when this runs.
        dtgvRezultatAdaugare_CellDoubleClick(dtgvRezultatAdaugare, New System.Windows.Forms.DataGridViewCellEventArgs(dtgvRezultatAdaugare.CurrentCell.ColumnIndex, dtgvRezultatAdaugare.CurrentCell.RowIndex))
    End Sub
End Class
