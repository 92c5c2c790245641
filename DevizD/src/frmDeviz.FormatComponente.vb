' Shapes the main estimate grid dgvCorpDeviz and the panels around it to fit the editor type in
' _tipEditor, the visibility menu items and the toolbar buttons. One method turns grid columns on
' or off. Another builds cell styles from the decimal counts in SetariFormatare and applies them
' to grid columns, the recap grid, the totals grid and the update-panel text boxes. A third shows
' or hides the side panels together with their splitters. The last fills column captions and
' tooltips from a header table that is loaded once into _dtCapTabel. Each method reads form state
' only when it is called, so after a menu item, toolbar button, editor type or setting changes,
' the matching method must run again before the grid reflects it.
Imports GarneTo.Utilitare

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Metode vizibiltate - format componente - capTabel"

    ''' <summary>
    ''' Recomputes the Visible flag of the grid columns from scratch on each call. Each flag
    ''' combines the check state of its tsmi_Vizibilitate item with an editor-type gate. Columns
    ''' with no gate, such as position, symbol, UM, weights, points, notes and weight share, follow
    ''' their menu item alone. This makes the result the same whatever the columns' previous state
    ''' was.
    ''' </summary>
    Private Sub formatComponenteVizibilitate()

        Dim lAfisareDenumire As Boolean = False

        ' AutoNr is hidden unconditionally, whatever the menu state.
        dgvCD_col_AutoNr.Visible = False
        dgvCD_col_Pozitie.Visible = tsmi_Vizibilitate_Pozitie.Checked
        dgvCD_col_PozitieRaport.Visible = tsmi_Vizibilitate_PozitieRaport.Checked
        dgvCD_col_PastreazaPozitie.Visible = tsmi_Vizibilitate_Pe_aceeasi_pozitie.Checked
        dgvCD_col_Simbol.Visible = tsmi_Vizibilitate_Simbol.Checked
        dgvCD_col_Denumire.Visible = lAfisareDenumire And tsmi_Vizibilitate_Denumire.Checked
        dgvCD_col_DenumireAlternativa.Visible = tsmi_Vizibilitate_Denumire.Checked
        dgvCD_col_UM.Visible = tsmi_Vizibilitate_UM.Checked

        dgvCD_col_ConsumNivel1.Visible = lAfisareDenumire And tsmi_Vizibilitate_Consumuri.Checked
        dgvCD_col_ConsumNivel2.Visible = lAfisareDenumire And tsmi_Vizibilitate_Consumuri.Checked
        dgvCD_col_ConsumNivel3.Visible = lAfisareDenumire And tsmi_Vizibilitate_Consumuri.Checked
        dgvCD_col_NumarPuncte.Visible = tsmi_Vizibilitate_NumarPuncte.Checked
        dgvCD_col_TotalNumarPuncte.Visible = tsmi_Vizibilitate_TotalNumarPuncte.Checked
        dgvCD_col_TotalValoarePuncte.Visible = tsmi_Vizibilitate_TotalValoarePuncte.Checked
        dgvCD_col_ValoarePunct.Visible = tsmi_Vizibilitate_ValoarePunct.Checked

        dgvCD_col_GreutateFaraSpor.Visible = tsmi_Vizibilitate_GreutateUnitar.Checked
        dgvCD_col_Greutate.Visible = tsmi_Vizibilitate_GreutateTotala.Checked
        dgvCD_col_OreManopera.Visible = tsmi_Vizibilitate_OreManoperaTotal.Checked

        Dim lPentruDeviz As Boolean = _tipEditor = enum_TipEditor.EDITOR_DEVIZ
        ' lPentruDecont is true in the pre-measurement editor (EDITOR_Baza_de_date). Every
        ' "lPentruDeviz Or lPentruDecont" test below means deviz or pre-measurement.
        Dim lPentruDecont As Boolean = _tipEditor = enum_TipEditor.EDITOR_Baza_de_date
        Dim lPentruActualizare As Boolean = _tipEditor = enum_TipEditor.EDITOR_Actualizare_Deviz

        ' Both flags need the update editor, and each is gated by its own toolbar button. In the
        ' update editor with neither button checked, the quantity, spor and unit-price columns
        ' below stay hidden, while the total-price columns still follow their menu items.
        Dim lPentruSuplimentar As Boolean = _tipEditor = enum_TipEditor.EDITOR_Actualizare_Deviz And tsbSuplimentat.Checked
        Dim lPentruRealizat As Boolean = _tipEditor = enum_TipEditor.EDITOR_Actualizare_Deviz And tsbRealizat.Checked

        'Elemente vizibile la deviz / decont
        dgvCD_col_cntDB.Visible = tsmi_Vizibilitate_Consumuri.Checked And (lPentruDeviz Or lPentruDecont)
        ' Quantity columns depend on lPentruDeviz or lPentruDecont only. The update editor
        ' therefore never shows them, even in Realizat or Suplimentat mode.
        dgvCD_col_CantitateFaraSpor.Visible = tsmi_Vizibilitate_CantitateFaraSpor.Checked And (lPentruDeviz Or lPentruDecont)
        dgvCD_col_Cantitate.Visible = tsmi_Vizibilitate_CantitateCuSpor.Checked And (lPentruDeviz Or lPentruDecont)

        'Vizibilitate pentru editor actualizare deviz
        dgvCD_col_OfeDB.Visible = tsmi_Vizibilitate_Ofertat.Checked And lPentruRealizat And False
        dgvCD_col_OfertatFaraSpor.Visible = tsmi_Vizibilitate_Ofertat.Checked And lPentruRealizat And False
        dgvCD_col_Ofertat.Visible = tsmi_Vizibilitate_Ofertat.Checked And lPentruRealizat

        ' The columns for previously dropped, dropped, previously recorded and recorded quantities
        ' can appear only in the update editor with tsbRealizat checked.
        dgvCD_col_RtAntDB.Visible = tsmi_Vizibilitate_RenuntatAnterior.Checked And lPentruRealizat
        dgvCD_col_RenuntatAnteriorFaraSpor.Visible = tsmi_Vizibilitate_RenuntatAnterior.Checked And lPentruRealizat And False
        dgvCD_col_RenuntatAnterior.Visible = tsmi_Vizibilitate_RenuntatAnterior.Checked And lPentruRealizat And False

        dgvCD_col_RtDB.Visible = tsmi_Vizibilitate_Renuntat.Checked And lPentruRealizat
        dgvCD_col_RenuntatFaraSpor.Visible = tsmi_Vizibilitate_Renuntat.Checked And lPentruRealizat And False
        dgvCD_col_Renuntat.Visible = tsmi_Vizibilitate_Renuntat.Checked And lPentruRealizat And False

        dgvCD_col_RzAntDB.Visible = tsmi_Vizibilitate_RealizatAnterior.Checked And lPentruRealizat
        dgvCD_col_RealizatAnteriorFaraSpor.Visible = tsmi_Vizibilitate_RealizatAnterior.Checked And lPentruRealizat And False
        dgvCD_col_RealizatAnterior.Visible = tsmi_Vizibilitate_RealizatAnterior.Checked And lPentruRealizat And False

        dgvCD_col_RzDB.Visible = tsmi_Vizibilitate_Realizat.Checked And lPentruRealizat
        dgvCD_col_RealizatFaraSpor.Visible = tsmi_Vizibilitate_Realizat.Checked And lPentruRealizat And False
        dgvCD_col_Realizat.Visible = tsmi_Vizibilitate_Realizat.Checked And lPentruRealizat And False

        dgvCD_col_RestDB.Visible = tsmi_Vizibilitate_Nerealizat.Checked And lPentruRealizat And False
        dgvCD_col_RestFaraSpor.Visible = tsmi_Vizibilitate_Nerealizat.Checked And lPentruRealizat And False
        dgvCD_col_Rest.Visible = tsmi_Vizibilitate_Nerealizat.Checked And lPentruRealizat

        ' The supplementary columns need tsbSuplimentat in the update editor. The deviz and
        ' pre-measurement editors never show them.
        dgvCD_col_AdDB.Visible = tsmi_Vizibilitate_Suplimentat.Checked And lPentruSuplimentar
        dgvCD_col_AdaugatFaraSpor.Visible = tsmi_Vizibilitate_Suplimentat.Checked And lPentruSuplimentar
        dgvCD_col_Adaugat.Visible = tsmi_Vizibilitate_Suplimentat.Checked And lPentruSuplimentar

        ' Spor columns are shown in the deviz editor, the pre-measurement editor and supplementary
        ' mode, but not in plain Realizat mode.
        dgvCD_col_SporDB1.Visible = tsmi_Vizibilitate_SporConsumMaterial.Checked And (lPentruDeviz Or lPentruDecont Or lPentruSuplimentar)
        dgvCD_col_SporDB2.Visible = tsmi_Vizibilitate_SporConsumManopera.Checked And (lPentruDeviz Or lPentruDecont Or lPentruSuplimentar)
        dgvCD_col_SporDB3.Visible = tsmi_Vizibilitate_SporConsumUtilaj.Checked And (lPentruDeviz Or lPentruDecont Or lPentruSuplimentar)
        dgvCD_col_SporDB4.Visible = tsmi_Vizibilitate_SporConsumTransport.Checked And (lPentruDeviz Or lPentruDecont Or lPentruSuplimentar)

        ' Each unit price and its currency column share one menu item, so a price never shows
        ' without its currency. Example: with PretUnitarFaraSporMaterial checked in
        ' EDITOR_Baza_de_date, Pret1 and Moneda1FaraIndex stay hidden, because both lPentruDeviz
        ' and lPentruSuplimentar are False there.
        dgvCD_col_Pret.Visible = tsmi_Vizibilitate_PretUnitarFaraSpor.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_MonedaUnitar.Visible = tsmi_Vizibilitate_PretUnitarFaraSpor.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret1.Visible = tsmi_Vizibilitate_PretUnitarFaraSporMaterial.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda1FaraIndex.Visible = tsmi_Vizibilitate_PretUnitarFaraSporMaterial.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_IndexDB1.Visible = tsmi_Vizibilitate_IndexMaterial.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret1Indexat.Visible = tsmi_Vizibilitate_PretUnitarCuSporMaterial.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda1CuIndex.Visible = tsmi_Vizibilitate_PretUnitarCuSporMaterial.Checked And (lPentruDeviz Or lPentruSuplimentar)

        dgvCD_col_Pret2.Visible = tsmi_Vizibilitate_PretUnitarFaraSporManopera.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda2FaraIndex.Visible = tsmi_Vizibilitate_PretUnitarFaraSporManopera.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_IndexDB2.Visible = tsmi_Vizibilitate_IndexManopera.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret2Indexat.Visible = tsmi_Vizibilitate_PretUnitarCuSporManopera.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda2CuIndex.Visible = tsmi_Vizibilitate_PretUnitarCuSporManopera.Checked And (lPentruDeviz Or lPentruSuplimentar)

        dgvCD_col_Pret3.Visible = tsmi_Vizibilitate_PretUnitarFaraSporUtilaj.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda3FaraIndex.Visible = tsmi_Vizibilitate_PretUnitarFaraSporUtilaj.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_IndexDB3.Visible = tsmi_Vizibilitate_IndexUtilaj.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret3Indexat.Visible = tsmi_Vizibilitate_PretUnitarCuSporUtilaj.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda3CuIndex.Visible = tsmi_Vizibilitate_PretUnitarCuSporUtilaj.Checked And (lPentruDeviz Or lPentruSuplimentar)

        dgvCD_col_Pret4.Visible = tsmi_Vizibilitate_PretUnitarFaraSporTransport.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda4FaraIndex.Visible = tsmi_Vizibilitate_PretUnitarFaraSporTransport.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_IndexDB4.Visible = tsmi_Vizibilitate_IndexTransport.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret4Indexat.Visible = tsmi_Vizibilitate_PretUnitarCuSporTransport.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda4CuIndex.Visible = tsmi_Vizibilitate_PretUnitarCuSporTransport.Checked And (lPentruDeviz Or lPentruSuplimentar)

        ' Index columns exist here for groups 1–4 and 7. That is the same set the style loop in
        ' formatComponenteNumberFormat assigns.
        dgvCD_col_IndexDB7.Visible = tsmi_Vizibilitate_IndexSantier.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret5.Visible = tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda5FaraIndex.Visible = tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret5Indexat.Visible = tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda5CuIndex.Visible = tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA.Checked And (lPentruDeviz Or lPentruSuplimentar)

        dgvCD_col_Pret6.Visible = tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda6FaraIndex.Visible = tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret6Indexat.Visible = tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda6CuIndex.Visible = tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht.Checked And (lPentruDeviz Or lPentruSuplimentar)

        ' This column uses the wider gate of the deviz editor or any update editor, like the
        ' priced-with-spor and total columns below. It therefore stays visible in Realizat mode,
        ' where the Pret7 columns are hidden.
        dgvCD_col_PretUnitarTransportSantierGrupResursa.Visible = tsmi_Vizibilitate_PretUnitarTransportSantier.Checked And (lPentruDeviz Or lPentruActualizare)

        dgvCD_col_Pret7.Visible = tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda7FaraIndex.Visible = tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Pret7Indexat.Visible = tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier.Checked And (lPentruDeviz Or lPentruSuplimentar)
        dgvCD_col_Moneda7CuIndex.Visible = tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier.Checked And (lPentruDeviz Or lPentruSuplimentar)


        dgvCD_col_PretUnitarIndexat.Visible = tsmi_Vizibilitate_PretUnitarCuSpor.Checked And (lPentruDeviz Or lPentruActualizare)
        dgvCD_col_MonedaUnitarIndexat.Visible = tsmi_Vizibilitate_PretUnitarCuSpor.Checked And (lPentruDeviz Or lPentruActualizare)

        dgvCD_col_PretTotal.Visible = tsmi_Vizibilitate_PretTotal.Checked And (lPentruDeviz Or lPentruActualizare)

        dgvCD_col_PretTotal1.Visible = tsmi_Vizibilitate_PretTotalMateriale.Checked And (lPentruDeviz Or lPentruActualizare)
        dgvCD_col_PretTotal2.Visible = tsmi_Vizibilitate_PretTotalManopera.Checked And (lPentruDeviz Or lPentruActualizare)
        dgvCD_col_PretTotal3.Visible = tsmi_Vizibilitate_PretTotalUtilaj.Checked And (lPentruDeviz Or lPentruActualizare)
        dgvCD_col_PretTotal4.Visible = tsmi_Vizibilitate_PretTotalTransport.Checked And (lPentruDeviz Or lPentruActualizare)
        dgvCD_col_PretTotal5.Visible = tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA.Checked And (lPentruDeviz Or lPentruActualizare)
        dgvCD_col_PretTotal6.Visible = tsmi_Vizibilitate_PretTotalTransport_Fraht.Checked And (lPentruDeviz Or lPentruActualizare)
        dgvCD_col_PretTotal7.Visible = tsmi_Vizibilitate_PretTotalTransport_Santier.Checked And (lPentruDeviz Or lPentruActualizare)

        ' MonedaTotal serves both the unit-price-with-spor and the total columns, so it shows when
        ' either menu item is checked and the editor gate holds.
        dgvCD_col_MonedaTotal.Visible = (tsmi_Vizibilitate_PretUnitarCuSpor.Checked Or tsmi_Vizibilitate_PretTotal.Checked) And (lPentruDeviz Or lPentruActualizare)

        dgvCD_col_Explicitat.Visible = tsmi_Vizibilitate_Explicitat.Checked
        dgvCD_col_NotaSubsol.Visible = tsmi_Vizibilitate_NoteDeSubsol.Checked


        dgvCD_col_ObservatiiInterne.Visible = tsmi_Vizibilitate_ObservatiiInterne.Checked

        dgvCD_col_Pondere.Visible = tsmi_Vizibilitate_Pondere.Checked

        dgvCD_col_AfisNoteSubsol.Visible = tsmi_Vizibilitate_NoteDeSubsol.Checked And lAfisareDenumire


    End Sub

    ''' <summary>
    ''' Builds three format strings, for quantities, unit prices and totals, and five cell styles
    ''' that are created anew on each call. It assigns these to columns found by field or by name,
    ''' then sets NumberFormat on the update-panel text boxes that belong to the current decont
    ''' type.
    ''' </summary>
    Private Sub formatComponenteNumberFormat()

        Dim formatCantitati As String
        Dim formatPretUnitar As String
        Dim formatValori As String

        ' Each decimal count from SetariFormatare goes through getFormatNumere. The result is used
        ' both as a cell style Format and as a text-box NumberFormat, so grid and panels show the
        ' same number of decimals.
        formatCantitati = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        formatPretUnitar = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        formatValori = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)

        'Formatari celule din griddul principal
        Dim StyleCol As New System.Windows.Forms.DataGridViewCellStyle()
        ' StyleCol shows red text on the editable background with quantity decimals. It is given
        ' to the count, dropped, recorded, added, Renuntat and Realizat columns and to the index
        ' columns, which visually sets them apart from the read-only-looking columns.
        StyleCol.Alignment = DataGridViewContentAlignment.MiddleRight
        StyleCol.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        StyleCol.ForeColor = Color.Red
        StyleCol.SelectionBackColor = Color.Wheat
        StyleCol.SelectionForeColor = Color.Maroon
        StyleCol.Format = formatCantitati
        ' StyleColCenter sets left alignment and no Format. It is used for text columns: symbol,
        ' names, UM, footnotes and internal remarks.
        Dim StyleColCenter As New System.Windows.Forms.DataGridViewCellStyle()
        StyleColCenter.Alignment = DataGridViewContentAlignment.MiddleLeft
        StyleColCenter.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        StyleColCenter.ForeColor = Color.Red
        StyleColCenter.SelectionBackColor = Color.Wheat
        StyleColCenter.SelectionForeColor = Color.Maroon

        ' The next three styles set only alignment and Format. Their colors fall back to the
        ' grid's default cell style.
        Dim styleCantitate As New System.Windows.Forms.DataGridViewCellStyle()
        styleCantitate.Alignment = DataGridViewContentAlignment.MiddleRight
        styleCantitate.Format = formatCantitati

        Dim stylePretUnitar As New System.Windows.Forms.DataGridViewCellStyle()
        stylePretUnitar.Alignment = DataGridViewContentAlignment.MiddleRight
        stylePretUnitar.Format = formatPretUnitar

        Dim styleValoare As New System.Windows.Forms.DataGridViewCellStyle()
        styleValoare.Alignment = DataGridViewContentAlignment.MiddleRight
        styleValoare.Format = formatValori

        ' datagrid PretUnitarTransportSantierGrupResursa
        dgvCD_col_PretUnitarTransportSantierGrupResursa.DefaultCellStyle = stylePretUnitar

        ' Column names are built by concatenation; for example, i = 3 gives "dgvCD_col_Pret3" and
        ' "dgvCD_col_Pret3Indexat". A name missing from Columns yields Nothing, and setting
        ' DefaultCellStyle on it throws. Renaming these designer columns therefore breaks this
        ' loop.
        For i As Long = 1 To 7
            ' 1-4 transporturi, transporturi articole TRA si fraht ; si santier
            If i <= 4 Then
                dgvCorpDeviz.Columns("dgvCD_col_IndexDB" & i).DefaultCellStyle = StyleCol
            End If
            ' Index columns are styled for i = 1–4 and 7. For i = 5 and 6, only the two price
            ' columns are styled.
            If i <= 4 Or i = 7 Then
                dgvCorpDeviz.Columns("dgvCD_col_IndexDB" & i).DefaultCellStyle = StyleCol
            End If
            dgvCorpDeviz.Columns("dgvCD_col_Pret" & i).DefaultCellStyle = stylePretUnitar
            dgvCorpDeviz.Columns("dgvCD_col_Pret" & i & "Indexat").DefaultCellStyle = stylePretUnitar
        Next

        dgvCD_col_GreutateFaraSpor.DefaultCellStyle = styleCantitate
        dgvCD_col_Greutate.DefaultCellStyle = styleCantitate
        dgvCD_col_OreManopera.DefaultCellStyle = styleCantitate
        dgvCD_col_NumarPuncte.DefaultCellStyle = styleCantitate
        dgvCD_col_TotalNumarPuncte.DefaultCellStyle = styleCantitate
        dgvCD_col_ValoarePunct.DefaultCellStyle = styleCantitate
        dgvCD_col_TotalValoarePuncte.DefaultCellStyle = styleCantitate
        dgvCD_col_Pondere.DefaultCellStyle = styleCantitate

        dgvCD_col_cntDB.DefaultCellStyle = StyleCol

        ' The anterior, offered and remaining database columns take the plain quantity style. The
        ' current dropped, recorded and added database columns take StyleCol.
        dgvCD_col_OfeDB.DefaultCellStyle = styleCantitate
        dgvCD_col_RtAntDB.DefaultCellStyle = styleCantitate
        dgvCD_col_RtDB.DefaultCellStyle = StyleCol
        dgvCD_col_RzAntDB.DefaultCellStyle = styleCantitate
        dgvCD_col_RzDB.DefaultCellStyle = StyleCol
        dgvCD_col_AdDB.DefaultCellStyle = StyleCol
        dgvCD_col_RestDB.DefaultCellStyle = styleCantitate

        dgvCD_col_CantitateFaraSpor.DefaultCellStyle = styleCantitate
        dgvCD_col_OfertatFaraSpor.DefaultCellStyle = styleCantitate
        dgvCD_col_RenuntatAnteriorFaraSpor.DefaultCellStyle = styleCantitate
        dgvCD_col_RenuntatFaraSpor.DefaultCellStyle = styleCantitate
        dgvCD_col_RealizatAnteriorFaraSpor.DefaultCellStyle = styleCantitate
        dgvCD_col_RealizatFaraSpor.DefaultCellStyle = styleCantitate
        dgvCD_col_AdaugatFaraSpor.DefaultCellStyle = styleCantitate
        dgvCD_col_RestFaraSpor.DefaultCellStyle = styleCantitate

        dgvCD_col_Cantitate.DefaultCellStyle = styleCantitate
        dgvCD_col_Ofertat.DefaultCellStyle = styleCantitate
        dgvCD_col_RenuntatAnterior.DefaultCellStyle = styleCantitate
        dgvCD_col_Renuntat.DefaultCellStyle = StyleCol
        dgvCD_col_RealizatAnterior.DefaultCellStyle = styleCantitate
        dgvCD_col_Realizat.DefaultCellStyle = StyleCol
        dgvCD_col_Adaugat.DefaultCellStyle = styleCantitate
        dgvCD_col_Rest.DefaultCellStyle = styleCantitate

        dgvCD_col_Pret.DefaultCellStyle = stylePretUnitar
        dgvCD_col_PretUnitarIndexat.DefaultCellStyle = stylePretUnitar

        dgvCD_col_PretTotal.DefaultCellStyle = styleValoare
        dgvCD_col_PretTotal1.DefaultCellStyle = styleValoare
        dgvCD_col_PretTotal2.DefaultCellStyle = styleValoare
        dgvCD_col_PretTotal3.DefaultCellStyle = styleValoare
        dgvCD_col_PretTotal4.DefaultCellStyle = styleValoare
        dgvCD_col_PretTotal5.DefaultCellStyle = styleValoare
        dgvCD_col_PretTotal6.DefaultCellStyle = styleValoare
        dgvCD_col_PretTotal7.DefaultCellStyle = styleValoare

        dgvCD_col_Simbol.DefaultCellStyle = StyleColCenter
        dgvCD_col_Denumire.DefaultCellStyle = StyleColCenter
        dgvCD_col_DenumireAlternativa.DefaultCellStyle = StyleColCenter

        dgvCD_col_UM.DefaultCellStyle = StyleColCenter


        'Formatari camp total date in Recapitulatie
        DataGridViewExempluRecapitulatie1.FormatValori = formatValori
        DataGridViewExempluRecapitulatie1.FormatProcente = formatCantitati

        ' Update-panel text boxes are formatted only in EDITOR_Actualizare_Deviz, and only the
        ' group that belongs to the current _tipDecont. Other boxes keep whatever NumberFormat
        ' they had. Amounts take total-value decimals, while coefficients and differences take
        ' quantity decimals.
        Select Case _tipEditor
            Case enum_TipEditor.EDITOR_Actualizare_Deviz
                txtActualizareValoareDecont.NumberFormat = formatValori
                txtActualizareRealizat.NumberFormat = formatValori

                Select Case _tipDecont
                    Case enum_tipDecont.CERERE_FURNIZARE_EURO_DIFERENTA_CURS
                        txtActualizareEuroDiferentaCurs.NumberFormat = formatCantitati
                    Case enum_tipDecont.CERERE_FURNIZARE_POLINOM_AM
                        txtActualizarePolinA1.NumberFormat = formatCantitati
                        txtActualizarePolinA2.NumberFormat = formatCantitati
                        txtActualizarePolinA3.NumberFormat = formatCantitati
                        txtActualizarePolinA4.NumberFormat = formatCantitati
                        txtActualizarePolinK1.NumberFormat = formatCantitati
                        txtActualizarePolinK2.NumberFormat = formatCantitati
                        txtActualizarePolinK3.NumberFormat = formatCantitati
                        txtActualizarePolinK4.NumberFormat = formatCantitati
                        txtActualizarePolinDiferenta.NumberFormat = formatCantitati
                    Case enum_tipDecont.CERERE_FURNIZARE_POLINOM_CAEN
                        txtActualizareCAENMaterialDecont.NumberFormat = formatValori
                        txtActualizareCAENManoperaDecont.NumberFormat = formatValori
                        txtActualizareCAENUtilajDecont.NumberFormat = formatValori
                        txtActualizareCAENTransportDecont.NumberFormat = formatValori
                        txtActualizareCAENTotalDecont.NumberFormat = formatValori
                        txtActualizareCAENMaterialOferta.NumberFormat = formatValori
                        txtActualizareCAENManoperaOferta.NumberFormat = formatValori
                        txtActualizareCAENUtilajOferta.NumberFormat = formatValori
                        txtActualizareCAENTransportOferta.NumberFormat = formatValori
                        txtActualizareCAENTotalOferta.NumberFormat = formatValori
                        txtActualizareCAENDiferentaMaterial.NumberFormat = formatCantitati
                        txtActualizareCAENDiferentaManopera.NumberFormat = formatCantitati
                        txtActualizareCAENDiferentaUtilaj.NumberFormat = formatCantitati
                        txtActualizareCAENDiferentaTransport.NumberFormat = formatCantitati
                        txtActualizareCAENDiferentaTotal.NumberFormat = formatCantitati
                    ' Both request types share the fixed-price group of boxes.
                    Case enum_tipDecont.CERERE_FURNIZARE_REDISTRIBUIRI_IN_FRONT, enum_tipDecont.CERERE_FURNIZARE_SUPLIMENTUL_DE_FRONT_pomp
                        txtActualizarePretFermMaterialDecont.NumberFormat = formatValori
                        txtActualizarePretFermManoperaDecont.NumberFormat = formatValori
                        txtActualizarePretFermUtilajDecont.NumberFormat = formatValori
                        txtActualizarePretFermTransportDecont.NumberFormat = formatValori
                        txtActualizarePretFermTotalDecont.NumberFormat = formatValori
                        txtActualizarePretFermMaterialOferta.NumberFormat = formatValori
                        txtActualizarePretFermManoperaOferta.NumberFormat = formatValori
                        txtActualizarePretFermUtilajOferta.NumberFormat = formatValori
                        txtActualizarePretFermTransportOferta.NumberFormat = formatValori
                        txtActualizarePretFermTotalOferta.NumberFormat = formatValori
                        txtActualizarePretFermDiferentaMaterial.NumberFormat = formatCantitati
                        txtActualizarePretFermDiferentaManopera.NumberFormat = formatCantitati
                        txtActualizarePretFermDiferentaUtilaj.NumberFormat = formatCantitati
                        txtActualizarePretFermDiferentaTransport.NumberFormat = formatCantitati
                        txtActualizarePretFermDiferentaTotal.NumberFormat = formatCantitati
                End Select
        End Select

        dgvCD_col_NotaSubsol.DefaultCellStyle = StyleColCenter
        dgvCD_col_ObservatiiInterne.DefaultCellStyle = StyleColCenter

        ' The totals grid keeps each column's existing style object. Only its Format is
        ' overwritten, so alignment and colors set elsewhere stay as they are.
        For Each Col As System.Windows.Forms.DataGridViewColumn In dgvTotaluri.Columns
            Col.DefaultCellStyle.Format = formatValori
        Next


    End Sub

    ''' <summary>
    ''' Each panel and its splitter are driven by one flag, so a splitter is never shown without its
    ''' panel. The totals and recap panels are hidden in EDITOR_Baza_de_date whatever their menu
    ''' items say. The update panel shows only in EDITOR_Actualizare_Deviz.
    ''' </summary>
    Private Sub formatComponenteVizibilitatePanouri()
        Dim lAfisare_Panou_Totaluri_jos As Boolean
        Dim lAfisare_PanouRecapitulatie As Boolean
        Dim lAfisare_PanouActualizare As Boolean

        lAfisare_PanouActualizare = tsmiPanouActualizariDecontare.Checked And _tipEditor = enum_TipEditor.EDITOR_Actualizare_Deviz
        ' In Visual Basic the "=" comparison binds tighter than Not. This line therefore reads as
        ' "menu item checked and editor is not EDITOR_Baza_de_date".
        lAfisare_Panou_Totaluri_jos = tsmiPanouTotaluri.Checked And Not _tipEditor = enum_TipEditor.EDITOR_Baza_de_date
        lAfisare_PanouRecapitulatie = tsmiPanouRecapitulatie.Checked And Not _tipEditor = enum_TipEditor.EDITOR_Baza_de_date

        panRecap.Visible = lAfisare_PanouRecapitulatie
        splitterRecap.Visible = lAfisare_PanouRecapitulatie
        panTotaluri.Visible = lAfisare_Panou_Totaluri_jos
        splitterTotaluri.Visible = lAfisare_Panou_Totaluri_jos
        pnlDecontareActualizari.Visible = lAfisare_PanouActualizare
        splitterActualizare.Visible = lAfisare_PanouActualizare

    End Sub

    ''' <summary>
    ''' Sets HeaderText from the rows whose TipHeader matches the header type chosen in
    ''' tscmbTipAfisareCapTabel, then sets ToolTipText from the "complet" rows. griddMouseDown
    ''' changes the outcome only for the Prescurtat type.
    ''' </summary>
    Private Sub formatComponenteCapTabel(ByVal griddMouseDown As Boolean)
        Dim lDatasetHeaderTabel As DataSet


        ' The header table is loaded lazily, only while _dtCapTabel has no rows, and later calls
        ' reuse the cached rows. AcceptChanges marks the copied rows as unchanged.
        If _dtCapTabel.Rows.Count = 0 Then
            _dtCapTabel.Clear()
            ' The file path is built from the application startup folder. The file must provide a
            ' table "CapDeTabel" with the TipHeader, NumeColoana and Valoare columns read below.
            lDatasetHeaderTabel = utilDB.getDSfromExcel(Application.StartupPath & "\Meniuri.xml")
            utilDB.CopyDataTableToAnother(lDatasetHeaderTabel.Tables("CapDeTabel"), _dtCapTabel)
            _dtCapTabel.AcceptChanges()
        End If

        Dim lFilterCapTabel As String
        Dim lValoareCapTabel As String

        ' The filter is built in two steps around the early exit. The enum name becomes the quoted
        ' value, e.g. "TipHeader='Prescurtat'". A SelectedIndex of -1 gives "-1", which matches
        ' no rows.
        lFilterCapTabel = "TipHeader='" & CType(tscmbTipAfisareCapTabel.SelectedIndex, tipCapTabel).ToString

        Select Case CType(tscmbTipAfisareCapTabel.SelectedIndex, tipCapTabel)
            Case tipCapTabel.Prescurtat
                ' For Prescurtat during a grid mouse-down, return before any caption or tooltip
                ' is touched. Captions set earlier stay as they are.
                If griddMouseDown Then Exit Sub
        End Select

        lFilterCapTabel &= "'"

        ' Rows that name a column not present in dgvCorpDeviz are skipped by the Nothing check
        ' rather than raising an error.
        For Each dr As DataRow In _dtCapTabel.Select(lFilterCapTabel)
            If Not dgvCorpDeviz.Columns(dr.Item("NumeColoana").ToString) Is Nothing Then
                lValoareCapTabel = dr.Item("Valoare").ToString.Trim()

                ' Captions drop the "(moneda)" placeholder entirely, while tooltips below replace
                ' it with the chosen currency.
                lValoareCapTabel = lValoareCapTabel.Replace("(moneda)", "")

                Select Case _tipEditor
                    ' In these editor types, "Deviz" is replaced before "Dev". A caption "Cant.
                    ' Deviz" thus becomes "Cant. AM" rather than "Cant. AMiz", and a bare "Dev"
                    ' also becomes "AM". Swapping the two lines would change those results.
                    Case enum_TipEditor.EDITOR_Actualizare_AM, enum_TipEditor.EDITOR_Decont_AM, enum_TipEditor.EDITOR_Baza_de_date, enum_TipEditor.EDITOR_Deviz_la_terminarea_investitiei_AM
                        lValoareCapTabel = lValoareCapTabel.Replace("Deviz", "AM")
                        lValoareCapTabel = lValoareCapTabel.Replace("Dev", "AM")

                End Select

                dgvCorpDeviz.Columns(dr.Item("NumeColoana").ToString).HeaderText = lValoareCapTabel
            End If
        Next

        ' Tooltips always come from the "complet" rows, whatever header type is selected. They are
        ' skipped only when the Prescurtat mouse-down exit above returns first.
        lFilterCapTabel = "TipHeader='complet'"
        For Each dr As DataRow In _dtCapTabel.Select(lFilterCapTabel)
            If Not dgvCorpDeviz.Columns(dr.Item("NumeColoana").ToString) Is Nothing Then
                ' For example, "Pret total (moneda)" becomes "Pret total (lei)" when
                ' tsmiCalculeazaInLei is checked, and "Pret total (euro)" otherwise. IIf returns
                ' Object, hence the ToString before concatenation.
                dgvCorpDeviz.Columns(dr.Item("NumeColoana").ToString).ToolTipText = dr.Item("Valoare").ToString.Trim.Replace("(moneda)", "(" & IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString & ")")
            End If
        Next


    End Sub

#End Region

End Class
