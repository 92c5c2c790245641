' Case-insensitive string comparison applies throughout this file. The handlers let the user
' bulk-check nodes in the investment tree and choose a cumulation mode, which adds or removes
' candidate report rows in _dtFisiere through SQL queries. They also maintain the report dossier
' table _dtDosarRaportare whenever a possible report's Selected column changes. Bulk tree edits
' set _incarcatDinCod, change _dtTree rows, and then call filterRes followed by filterCheck. Each
' add routine fills _dtFisiere and refilters. Each remove routine deletes the rows matching the
' same code list and structure level that its add routine produced.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare

Partial Public Class frmDosarRaportare1
    Inherits System.Windows.Forms.Form

#Region "Select Areas"
    ''' <summary>
    ''' Checks every tree row at the deviz level for the current window type. Offer/settlement and
    ''' settlement-report windows use Executie_Deviz, and material-acquisition windows use
    ''' Deviz_AchizitiiMateriale. Any other window type changes nothing but still reruns the
    ''' filters.
    ''' </summary>
    Private Sub tsbTreeSelectDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbTreeSelectareDevize.Click
        ' While this flag is set, the AfterCheck handler of trvInvestitii exits at once, so the
        ' filters run here once rather than for every node.
        _incarcatDinCod = True
        Utilitare.frmWinDocBase.frmCronometru_startCronometrare()
        Dim dtr As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.OfertareDecontare OrElse _tipFereastra = Utilitare.enum_TipFereastraInvestitii.RapoarteDecontare Then
            For Each dtr In _dtTree.Select("Nivel=" & enum_NivelStructuri.Executie_Deviz)
                dtr.Checked = True
            Next
        ElseIf _tipFereastra = Utilitare.enum_TipFereastraInvestitii.AchizitiiMateriale Then
            For Each dtr In _dtTree.Select("Nivel=" & enum_NivelStructuri.Deviz_AchizitiiMateriale)
                dtr.Checked = True
            Next
        End If
        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        ' filterRes runs before filterCheck, the same order used by every other bulk selection and
        ' by the AfterCheck handler.
        filterRes()
        filterCheck()

        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        Utilitare.frmWinDocBase.frmCronometru_stopCronometrare("Select Devize sau AM")
        _incarcatDinCod = False
    End Sub
    ''' <summary>
    ''' Checks every tree row at the Articol level, regardless of window type, and then refilters
    ''' once.
    ''' </summary>
    Private Sub tsbTreeSelectListeEch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbTreeSelectareListeEch.Click
        _incarcatDinCod = True
        Utilitare.frmWinDocBase.frmCronometru_startCronometrare()
        Dim dtr As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow
        For Each dtr In _dtTree.Select("Nivel=" & enum_NivelStructuri.Articol)
            dtr.Checked = True
        Next

        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        filterRes()
        filterCheck()

        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        Utilitare.frmWinDocBase.frmCronometru_stopCronometrare("Select Devize sau AM")
        _incarcatDinCod = False
    End Sub
    ''' <summary>
    ''' Clears the check on every checked tree row and refilters. Layout of the tree control is
    ''' suspended for the whole operation.
    ''' </summary>
    Private Sub tsbTreeDeselectare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbTreeDeselectare.Click
        _incarcatDinCod = True
        Utilitare.frmWinDocBase.frmCronometru_startCronometrare()
        trvInvestitii.SuspendLayout()

        Dim dr As DataRow
        ' Only rows whose Checked value is True are visited. Rows that are already False or null
        ' are left untouched.
        For Each dr In _dtTree.Select("Checked=True")
            dr("Checked") = False
        Next

        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        filterRes()
        filterCheck()

        trvInvestitii.ResumeLayout()
        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        Utilitare.frmWinDocBase.frmCronometru_stopCronometrare("Deselectare Tree")
        _incarcatDinCod = False
    End Sub
#End Region

    ''' <summary>
    ''' Checks every tree row that is not yet checked. The filter includes IS NULL so that rows that
    ''' were never checked are caught as well as rows set to False.
    ''' </summary>
    Private Sub tsbSelectAllTree()
        _incarcatDinCod = True
        Utilitare.frmWinDocBase.frmCronometru_startCronometrare()
        Dim dtr As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow

        For Each dtr In _dtTree.Select("Checked=False OR Checked IS NULL")
            dtr.Checked = True
        Next

        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        filterRes()
        filterCheck()
        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        Utilitare.frmWinDocBase.frmCronometru_stopCronometrare("Select Tree Tot")
        _incarcatDinCod = False
    End Sub
    Private Sub tsbSelectAllCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSelectAllCheck.Click
        tsbSelectAllTree()
    End Sub

#Region "Selectare tip sortare dosar raportare"
    ''' <summary>
    ''' Each mode button first unchecks all four buttons, so only the clicked one ends checked.
    ''' Unchecking fires that button's CheckedChanged, which removes its rows before the new mode
    ''' adds its own. Clicking a button that is already checked makes it drop and then re-fetch its
    ''' rows.
    ''' </summary>
    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        deselecteazaToate()
        btnNo.Checked = True
    End Sub
    Private Sub btnCO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCO.Click
        deselecteazaToate()
        btnCO.Checked = True
    End Sub
    Private Sub btnCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCP.Click
        deselecteazaToate()
        btnCP.Checked = True
    End Sub
    Private Sub btnCSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSP.Click
        deselecteazaToate()
        btnCSP.Checked = True
    End Sub

    ''' <summary>
    ''' The checked state drives the data: checking adds this mode's report rows to _dtFisiere, and
    ''' unchecking removes them.
    ''' </summary>
    Private Sub btnNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.CheckedChanged
        If btnNo.Checked Then
            AddCDevize()
        Else
            scoateCDeviz()
        End If
    End Sub
    Private Sub btnCO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCO.CheckedChanged
        If btnCO.Checked Then
            addCo()
        Else
            scoateCO()
        End If
    End Sub
    Private Sub btnCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCP.CheckedChanged
        If btnCP.Checked Then
            addCp()
        Else
            scoateCP()
        End If
    End Sub
    ''' <summary>
    ''' The CSP mode replaces the settlement rows instead of adding to them. Checking it removes the
    ''' deconturi rows and then adds the CSP rows, and unchecking it reverses both steps in the
    ''' opposite order.
    ''' </summary>
    Private Sub btnCSP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSP.CheckedChanged
        If btnCSP.Checked Then
            scoateDeconturi()
            addCSP()
        Else
            scoateCSP()
            addDeconturi()
        End If
    End Sub


    Private Sub deselecteazaToate()
        btnNo.Checked = False
        btnCO.Checked = False
        btnCP.Checked = False
        btnCSP.Checked = False
    End Sub
#End Region

#Region "Rapoarte cumulat proiect"
    ''' <summary>
    ''' Adds the project-cumulated report rows at the DosarRaportare_Capitol level.
    ''' Material-acquisition windows use the AM file codes with suffix "cp". Other windows use the
    ''' centralized-deviz codes.
    ''' </summary>
    Private Sub addCp()

        Dim sdaFisiere As New SqlClient.SqlDataAdapter("", _dataBaseConnectionString)
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.AchizitiiMateriale Then
            sdaFisiere.SelectCommand.CommandText = getSqls("cp", "-cumulat proiect", enum_NivelStructuri.DosarRaportare_Capitol, inCoduriFisiereAM)
            sdaFisiere.Fill(_dtFisiere)
        Else
            ' File codes 12 and 32 get the suffix 'p' and the others get 'cp'. For example,
            ' Denumire "X" becomes "Xp" for code 12 and "Xcp" for code 4.
            sdaFisiere.SelectCommand.CommandText = getSqlsDetaliat("CASE WHEN codFisier = 12 OR codFisier = 32 THEN Denumire+'p' ELSE Denumire+'cp' END", _
                                                                   "DescriereAlternativa+'-cumulat proiect'", enum_NivelStructuri.DosarRaportare_Capitol, inCoduriFisiereDevizCentralizat)
            sdaFisiere.Fill(_dtFisiere)
        End If
        filterRes()
    End Sub
    ''' <summary>
    ''' Mirrors addCp by deleting rows with the same code list and the same Capitol level.
    ''' </summary>
    Private Sub scoateCP()
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.AchizitiiMateriale Then
            Dim dr As DataRow
            For Each dr In _dtFisiere.Select("codFisier IN (" & inCoduriFisiereAM & ") AND NivelStructura=" & enum_NivelStructuri.DosarRaportare_Capitol)
                dr.Delete()
            Next
        Else
            Dim dr As DataRow
            For Each dr In _dtFisiere.Select("codFisier IN(" & inCoduriFisiereDevizCentralizat & ") AND NivelStructura=" & enum_NivelStructuri.DosarRaportare_Capitol)
                dr.Delete()
            Next
        End If
        ' AcceptChanges removes the deleted rows from the table, so later Select calls and the
        ' bound view no longer see them as Deleted.
        _dtFisiere.AcceptChanges()
    End Sub
#End Region

#Region "Rapoarte cumulat obiect"
    ''' <summary>
    ''' Adds the object-cumulated report rows at the DosarRaportare_Obiect level. The fill runs once
    ''' after either branch builds its query.
    ''' </summary>
    Private Sub addCo()
        Dim sdaFisiere As New SqlClient.SqlDataAdapter("", _dataBaseConnectionString)
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.AchizitiiMateriale Then
            sdaFisiere.SelectCommand.CommandText = getSqls("co", "-cumulat obiect", enum_NivelStructuri.DosarRaportare_Obiect, inCoduriFisiereAM)
        Else
            ' Codes 12 and 32 keep their Denumire unchanged, while the other codes get the suffix
            ' 'co'.
            sdaFisiere.SelectCommand.CommandText = getSqlsDetaliat("CASE WHEN codFisier = 12 OR codFisier = 32 THEN Denumire ELSE Denumire+'co' END", _
                                                                   "DescriereAlternativa+'-cumulat obiect'", enum_NivelStructuri.DosarRaportare_Obiect, inCoduriFisiereDevizCentralizat)

        End If
        sdaFisiere.Fill(_dtFisiere)
        filterRes()
    End Sub
    Private Sub scoateCO()
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.AchizitiiMateriale Then
            Dim dr As DataRow
            For Each dr In _dtFisiere.Select("codFisier IN (" & inCoduriFisiereAM & ") AND NivelStructura=" & enum_NivelStructuri.DosarRaportare_Obiect)
                dr.Delete()
            Next
        Else
            Dim dr As DataRow
            For Each dr In _dtFisiere.Select("codFisier IN(" & inCoduriFisiereDevizCentralizat & ") AND NivelStructura=" & enum_NivelStructuri.DosarRaportare_Obiect)
                dr.Delete()
            Next
        End If
        _dtFisiere.AcceptChanges()
    End Sub
#End Region

#Region "Rapoarte Devize Selectate"
    ''' <summary>
    ''' Adds the per-deviz report rows used when no cumulation is chosen. Their structure level
    ''' depends on the file code, so scoateCDeviz must delete across both levels.
    ''' </summary>
    Private Sub AddCDevize()
        Dim sdaFisiere As New SqlClient.SqlDataAdapter("", _dataBaseConnectionString)
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.AchizitiiMateriale Then
            ' In material-acquisition windows, codes 56 and 57 are placed at the Articol level and
            ' the remaining AM codes at the Deviz_AchizitiiMateriale level.
            sdaFisiere.SelectCommand.CommandText = getSqls("", "", "CASE WHEN codFisier IN (56,57) THEN " & enum_NivelStructuri.Articol & " ELSE " & enum_NivelStructuri.Deviz_AchizitiiMateriale & " END", inCoduriFisiereAM)
        Else
            ' Reads the 18 listed file codes with TipFisier 0. Codes 10, 11, 34 and 35 are placed
            ' at the Articol level and the rest at Executie_Deviz. Every row starts unselected
            ' with NumarFisiere set to 0. UNION ALL then appends codes 12 and 32 at the
            ' Deviz_Centralizator level.
            sdaFisiere.SelectCommand.CommandText = "SELECT codFisier, CuloareFont, Denumire, DescriereAlternativa AS Descriere, " & _
                                                    " Extensie, Pozitie , TipFisier, CAST (0 AS Bit) AS Selectat, 0 AS NumarFisiere, " & _
                                                    "CASE WHEN codFisier IN (10,11,34,35) THEN " & enum_NivelStructuri.Articol & " ELSE " & enum_NivelStructuri.Executie_Deviz & " END AS NivelStructura " & _
                                                    "FROM Fisier WHERE TipFisier=0 " & _
                                                    " AND codFisier IN(4,5,6,7,8,9,10,11,33,34,35,44,45,47,48,58,59,61) " & _
                                                        vbCrLf & "   UNION ALL" & vbCrLf & getSqls("", "", enum_NivelStructuri.Deviz_Centralizator, "12,32")
        End If
        sdaFisiere.Fill(_dtFisiere)
        filterRes()
    End Sub
    ''' <summary>
    ''' Deletes exactly the rows AddCDevize produced for the same window type. In the general case
    ''' this takes two passes: the 18 codes at the Executie_Deviz or Articol level, then codes 12
    ''' and 32 at the centralizer level.
    ''' </summary>
    Private Sub scoateCDeviz()
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.AchizitiiMateriale Then
            Dim dr As DataRow
            For Each dr In _dtFisiere.Select("codFisier IN (" & inCoduriFisiereAM & ") AND NivelStructura IN(" & enum_NivelStructuri.Deviz_AchizitiiMateriale & ", " & enum_NivelStructuri.Articol & ")")
                dr.Delete()
            Next
        Else
            Dim dr As DataRow
            For Each dr In _dtFisiere.Select("codFisier IN(4,5,6,7,8,9,10,11,33,34,35,44,45,47,48,58,59,61) AND NivelStructura IN(" & enum_NivelStructuri.Executie_Deviz & ", " & enum_NivelStructuri.Articol & ")")
                dr.Delete()
            Next
            For Each dr In _dtFisiere.Select("codFisier IN(12,32) AND NivelStructura=" & enum_NivelStructuri.Deviz_Centralizator)
                dr.Delete()
            Next
        End If
        _dtFisiere.AcceptChanges()
    End Sub



#End Region

#Region "Rapoarte Deconturi Selectate"
    ''' <summary>
    ''' Only settlement-report windows load settlement rows. The query text comes from
    ''' getSqlsFillRapoarteDecont and runs on the utilDB connection string.
    ''' </summary>
    Private Sub addDeconturi()
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.RapoarteDecontare Then
            Dim coduriDecont As String = getSqlsFillRapoarteDecont()
            Dim sdaFisiere As New SqlClient.SqlDataAdapter(coduriDecont, utilDB.dataBaseConnectionString)
            sdaFisiere.Fill(_dtFisiere)
            filterRes()
        End If
    End Sub
    Private Sub scoateDeconturi()
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.RapoarteDecontare Then
            Dim dr As DataRow
            Dim comEliminareDeconturi As String
            ' The filter covers three level ranges. Two of them span seven consecutive levels
            ' each, from the deviz-settlement minimum and the equipment-settlement minimum up to
            ' that minimum plus 6. The third runs from Lista_Echipamente to
            ' Utilaj_Cumulat_din_Centralizator.
            comEliminareDeconturi = "codFisier IN(4,5,6,7,8,9,33,44,45,47,58,59,10,11,34,35) AND " & vbCrLf & _
            "((NivelStructura >= " & enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim & " AND NivelStructura <=" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim + 6 & ") OR " & vbCrLf & _
            "(NivelStructura >= " & enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim & " AND NivelStructura <=" & enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim + 6 & ") OR " & vbCrLf & _
            "(NivelStructura >= " & enum_NivelStructuri.Lista_Echipamente & " AND NivelStructura <=" & enum_NivelStructuri.Utilaj_Cumulat_din_Centralizator & ")) "
            For Each dr In _dtFisiere.Select(comEliminareDeconturi)
                dr.Delete()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only settlement-report windows load CSP rows, using the query text from
    ''' getSqlsFillRapoarteCSP.
    ''' </summary>
    Private Sub addCSP()
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.RapoarteDecontare Then
            Dim coduriDecont As String = getSqlsFillRapoarteCSP()
            Dim sdaFisiere As New SqlClient.SqlDataAdapter(coduriDecont, utilDB.dataBaseConnectionString)
            sdaFisiere.Fill(_dtFisiere)
            filterRes()
        End If
    End Sub
    Private Sub scoateCSP()
        If _tipFereastra = Utilitare.enum_TipFereastraInvestitii.RapoarteDecontare Then
            ' Covers the levels from CSP_Extrase_Resurse to CSP_Centralizator, plus the level
            ' DecontInvestitie (1011).
            Dim comEliminareCSP As String = "codFisier IN(4,5,6,7,8,9,33,49) AND ((NivelStructura >= " & enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Cumulat & _
                                            " AND NivelStructura <=" & enum_NivelStructuri.DecontInvestitie_FolderRapoarteMaxim_Cumulat & ") OR " & _
                                            "NivelStructura = " & enum_NivelStructuri.DecontInvestitie & ")"

            Dim dr As DataRow
            For Each dr In _dtFisiere.Select(comEliminareCSP)
                dr.Delete()
            Next
        End If
    End Sub
#End Region

#Region "Tool Strip"
    ''' <summary>
    ''' Selects every report visible in the grid, then repositions the grid.
    ''' </summary>
    Private Sub tsbtnSelToateRapoartele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSelToateRapoartele.Click
        selectareRapoarte(True)
        setPozitiegrid()
    End Sub
    Private Sub tsbtnDeselToateRapoartele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDeselToateRapoartele.Click
        selectareRapoarte(False)
    End Sub
    ''' <summary>
    ''' Sets Selected on each possible report under the checked tree nodes whose ImageIndex equals a
    ''' visible report's codFisier. Each change goes through the ColumnChanged handler, which adds
    ''' or deletes dossier rows. Page numbering is recomputed once at the end.
    ''' </summary>
    Private Sub selectareRapoarte(ByVal selectat As Boolean)
        _renumerotarePagini = True
        ' The list starts with "0" so the IN clause is never empty. For example, checked nodes 7
        ' and 9 produce "0, 7, 9".
        Dim intr As String = "0"
        Dim dtr As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow
        For Each dtr In _dtTree.Select(_dtTree.CheckedColumn.ColumnName & "=TRUE")
            intr &= ", " & dtr.codNod
        Next

        Dim dr As DataRow
        ' Reusing the view's RowFilter limits the change to the reports currently shown in the
        ' grid.
        For Each dr In _dtFisiere.Select(dvwFisiere.RowFilter)
            dr("Selectat") = selectat
            Dim dtr2 As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow
            For Each dtr2 In _dtRapoartePosibile.Select("codParinte IN(" & intr & ") AND ImageIndex=" & dr("codFisier").ToString)
                dtr2.Selected = selectat
            Next
            _renumerotarePagini = False
        Next
        renumerotarePagini()
    End Sub
#End Region

    ''' <summary>
    ''' Keeps _dtDosarRaportare in step with the Selected column of _dtRapoartePosibile. Selecting a
    ''' row adds one dossier row for the file and structure pair if none exists, and deselecting
    ''' deletes the matching rows.
    ''' </summary>
    Private Sub _dtList_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) _
                                                                        Handles _dtRapoartePosibile.ColumnChanged
        If e.Column.ColumnName = _dtRapoartePosibile.SelectedColumn.ColumnName Then
            Dim dtr As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow = e.Row
            Dim codParinte As Long = dtr.codParinte
            Dim antet As Long
            Dim codfisier As Long
            ' The node code holds the file code scaled by 10^17 above the parent code. For
            ' example, parent 5 and node 5 + 12·10^17 give codfisier 12.
            codfisier = getLongValue((dtr.codNod - dtr.codParinte) / 10 ^ 17)
            ' antet is the numeric Simbol minus 100. For example, Simbol "103" gives 3.
            antet = getLongValue(dtr.Simbol) - 100
            Dim denumire As String
            denumire = dtr.Denumire
            Dim descriere As String = ""
            Dim nodParinte = trvInvestitii.getNod(dtr.codParinte)
            descriere = nodParinte.DataSource.Denumire
            Dim nodBunic As GarneTo.DataSourceComponents.DataSourceTreeNode
            ' When the grandparent's level is 1001, 1008 or 1011, its text is prefixed to the
            ' description. A parent without a grandparent keeps its own name.
            If Not IsNothing(nodParinte.Parent) AndAlso Not IsNothing(nodParinte.Parent.Parent) Then
                nodBunic = nodParinte.Parent.Parent
                Select Case CType(nodBunic.DataSource.Nivel, Utilitare.enum_NivelStructuri)
                    Case 1001, 1008, 1011
                        descriere = nodBunic.Text & " - " & descriere
                End Select
            End If
            ' Indents by three spaces per tree level, so a parent at level 2 gets six leading
            ' spaces.
            descriere = Space(nodParinte.Level * 3) & descriere
            ' A null Selected value neither adds nor removes a row, but saving is still enabled
            ' below.
            If Not IsDBNull(dtr("Selected")) Then
                If dtr.Selected Then
                    ' The existence check on codFisier and codStructura prevents duplicate dossier
                    ' rows when the same report is selected again.
                    If _dtDosarRaportare.Select("codFisier=" & codfisier & " AND codStructura=" & codParinte).Length = 0 Then

                        Dim trimitere As Long = 100 * CLng(10 ^ ((trvInvestitii.MaxLevel + 1) * CLng(Math.Log10(trvInvestitii.MaxNumberOfChildrenPerNode + 1))))
                        ' The new row goes after the current highest position.
                        Dim pozitieReala As Long = 1 + getLongValue(_dtDosarRaportare.Compute("MAX(Pozitia)", ""))
                        If _dtDosarRaportare.Select("Pozitia = " & pozitieReala).Length > 0 Then
                            ' Rows are visited from the highest position downward, and each one at
                            ' or after antet moves down by one.
                            For Each dtrDR As dsDosarRaportare.dtDosarRaportareRow In _dtDosarRaportare.Select("Pozitia >= " & pozitieReala, "Pozitia DESC")
                                If dtrDR.Pozitia >= antet Then
                                    dtrDR.Pozitia += 1
                                End If
                            Next
                        End If

                        _dtDosarRaportare.AdddtDosarRaportareRow(codParinte, codfisier, denumire, descriere, True, True, _
                        pozitieReala, "1", "", 0, nodParinte.DataSource.ImageIndex, dtr.Simbol, _
                        trvInvestitii.getNod(codParinte).DataSource.Simbol, trvInvestitii.getNod(codParinte).DataSource.Pozitie, trvInvestitii.getNod(codParinte).DataSource.WBS, "")
                        ' If the grid's second row shows no start page, page start and page count
                        ' are blanked on every row. Deleted rows are skipped because reading their
                        ' fields throws.
                        If dgvDosarRaportare.Rows.Count > 1 AndAlso dgvDosarRaportare.Rows(1).Cells(dgvtbc_PaginaStart.Name).Value.ToString = "" Then
                            For Each dtrDR As dsDosarRaportare.dtDosarRaportareRow In _dtDosarRaportare.Rows
                                If dtrDR.RowState <> DataRowState.Deleted Then
                                    dtrDR(_dtDosarRaportare.PaginaStartColumn.ColumnName) = ""
                                    dtrDR(_dtDosarRaportare.NrPaginiRaportColumn.ColumnName) = ""
                                End If
                            Next
                        End If

                    End If
                Else

                    Dim dr As DataRow
                    ' Deselecting removes every dossier row for this file and structure pair.
                    For Each dr In _dtDosarRaportare.Select("codFisier=" & codfisier & " AND codStructura=" & codParinte)
                        dr.Delete()
                    Next
                End If
            End If
            SalvareEnabled = True
        End If
    End Sub
    ''' <summary>
    ''' Handles AfterCheck rather than selection. It refilters, repositions the grid and remembers
    ''' the selected node for the context menu. Bulk operations suppress it through _incarcatDinCod.
    ''' </summary>
    Private Sub trvInvestitii_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvInvestitii.AfterCheck
        If _incarcatDinCod Then Exit Sub
        Utilitare.frmWinDocBase.frmCronometru_startCronometrare()

        filterRes()
        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Procedura de filter res")
        filterCheck()
        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("procedura de filter check")
        setPozitiegrid()
        Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Procedura Set pozitie grid")
        Utilitare.frmWinDocBase.frmCronometru_stopCronometrare("Selectat in tree dosar raportare")
        nodSelectatPentruMenuContext = trvInvestitii.SelectedDataSourceNode
    End Sub

    ''' <summary>
    ''' Any mouse press on the tree unchecks the four selection toggle buttons in the toolbar.
    ''' </summary>
    Private Sub trvInvestitii_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvInvestitii.MouseDown
        tsbtnSelInv.Checked = False
        tsbtnSelOb.Checked = False
        tsbtnSelDev.Checked = False
        tsbtnSelRapPart.Checked = False
    End Sub

    ''' <summary>
    ''' The date range controls are usable only while the interval box is checked. The tree is
    ''' refiltered immediately.
    ''' </summary>
    Private Sub cbInterval_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInterval.CheckedChanged
        Dim check As Boolean = cbInterval.Checked
        dtpDataInceput.Enabled = check
        dtpDataSfarsit.Enabled = check
        btnRefreshDate.Enabled = check
        filtrareTree()
    End Sub
    ''' <summary>
    ''' The window type decides which filter checkboxes are visible. An unsupported type shows an
    ''' error and then makes both groups visible.
    ''' </summary>
    Private Sub configurareVizibilitate()
        Select Case _tipFereastra
            Case Utilitare.enum_TipFereastraInvestitii.OfertareDecontare, Utilitare.enum_TipFereastraInvestitii.AchizitiiMateriale
                setVizibilitateControale(True, False)
            Case Utilitare.enum_TipFereastraInvestitii.RapoarteDecontare
                setVizibilitateControale(False, True)
            Case Else
                MessageBox.Show("Dosarul de raportare nu trebuie sa functioneze pentru tipul " & NumeDeBaza(_tipFereastra), "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                setVizibilitateControale(True, True)
        End Select
    End Sub
    Private Sub setVizibilitateControale(ByVal vizibilOfertare As Boolean, ByVal vizibilDecontare As Boolean)
        cbDevize.Visible = vizibilOfertare
        cbListeEchipamente.Visible = vizibilOfertare
        cbDeconturi.Visible = vizibilDecontare
        cbExtraseResurseSP.Visible = vizibilDecontare
        cbOfertari.Visible = vizibilDecontare
        cbInterval.Visible = vizibilDecontare
        dtpDataInceput.Visible = vizibilDecontare
        dtpDataSfarsit.Visible = vizibilDecontare
        btnRefreshDate.Visible = vizibilDecontare
    End Sub

    ''' <summary>
    ''' One handler serves five checkboxes and both date pickers. It skips the refilter while
    ''' _setandCheckurile is set, so the checkboxes can be changed in code without filtering at each
    ''' step.
    ''' </summary>
    Private Sub cbDevize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDevize.CheckedChanged, cbListeEchipamente.CheckedChanged, cbDeconturi.CheckedChanged, cbExtraseResurseSP.CheckedChanged, cbOfertari.CheckedChanged, dtpDataInceput.ValueChanged, dtpDataSfarsit.ValueChanged
        If Not _setandCheckurile Then
            filtrareTree()
        End If
    End Sub
End Class
