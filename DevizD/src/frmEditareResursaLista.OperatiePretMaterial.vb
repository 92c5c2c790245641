' Keeps per-tab column filters on the grids of tcCaracteristici, and writes a chosen material
' offer price into the current material row and a temporary table. Filters live in
' _dictionarFiltreListe: for each TabPage, a dictionary maps a column header text to a RowFilter
' expression. cmsFiltru_Opening lists those keys as menu items, and a click removes one and
' rebuilds the DataTable's RowFilter. dgv_CellPainting paints the filtered columns green. The two
' price methods read one PretMaterialOferta row, scale its price by a unit ratio, fill the bound
' MaterialeRow, and then run a matching UPDATE once the reader is closed.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmEditareResursaLista
    Inherits Form


    ''' <summary>
    ''' Parent menu item whose drop-down is emptied and refilled with one entry per active filter
    ''' each time cmsFiltru opens.
    ''' </summary>
    Private WithEvents tsmiEliminaFiltruColListaNoua As ToolStripMenuItem

    ''' <summary>
    ''' Removes one column's filter from the selected tab. The sender's Text is the header text used
    ''' as the dictionary key, as set in cmsFiltru_Opening. The remaining filters are then joined
    ''' again into a new RowFilter.
    ''' </summary>
    Private Sub tsmiEliminaFiltruColDGVTabNou_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'pentru tab-ul nou
        Dim dgvCurent As DataGridView = Nothing
        Dim dictionarFiltruTabCurent As Dictionary(Of String, String) = Nothing
        Dim dt As DataTable = Nothing
        Dim filtru As String
        Dim tbpTabCurent As TabPage = tcCaracteristici.SelectedTab
        ' Only tabs that carry a Tag are handled; on any other tab the filters stay as they are.
        If tbpTabCurent.Tag Is Nothing Then Return
        ' If a tab holds more than one DataGridView, the last one found is used. Its DataSource is
        ' expected to be a DataTable, because the assignment converts it implicitly.
        For Each ctrl As Control In tbpTabCurent.Controls
            If TypeOf ctrl Is DataGridView Then
                dgvCurent = CType(ctrl, DataGridView)
                dt = dgvCurent.DataSource
            End If
        Next

        dictionarFiltruTabCurent = _dictionarFiltreListe(tbpTabCurent)
        ' Dictionary.Remove on a key that is not present just returns False, so a stale menu item
        ' changes nothing here.
        dictionarFiltruTabCurent.Remove(CType(sender, ToolStripMenuItem).Text)

        ' Option Compare Text makes this header test ignore case, so "pret" matches "Pret". The
        ' matching column's tooltip is blanked.
        For Each col As DataGridViewColumn In dgvCurent.Columns
            If col.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                col.ToolTipText = ""
            End If
        Next

        filtru = ""
        ' Each remaining expression is prefixed with " AND ", so the joined string always starts
        ' with one extra connector.
        For Each cheie As String In dictionarFiltruTabCurent.Keys
            filtru &= " AND " & dictionarFiltruTabCurent.Item(cheie)
        Next

        ' An empty RowFilter lets the view show every row again.
        If filtru = "" Then
            dt.DefaultView.RowFilter = filtru
        Else
            ' Drops the leading " AND". For example, the filters "Pret > 10" and "UM = 'kg'" join
            ' to " AND Pret > 10 AND UM = 'kg'", which becomes " Pret > 10 AND UM = 'kg'".
            filtru = filtru.Substring(4)
            dt.DefaultView.RowFilter = filtru
        End If


    End Sub

    ''' <summary>
    ''' Paints green every cell in a column that has an active filter on the selected tab. Header
    ''' cells are included, since only the row-header column (index -1) is skipped. The grid is
    ''' looked up from the selected tab, not from sender, on every painted cell.
    ''' </summary>
    Private Sub dgv_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 Then Exit Sub
        Dim tab As TabPage = tcCaracteristici.SelectedTab
        Dim dgvCurent As DataGridView
        dgvCurent = Nothing
        For Each ctrl As Control In tab.Controls
            If TypeOf ctrl Is DataGridView Then
                dgvCurent = CType(ctrl, DataGridView)
            End If
        Next
        ' A tab without a grid keeps its default painting.
        If dgvCurent Is Nothing Then Return

        If _dictionarFiltreListe(tab).ContainsKey(dgvCurent.Columns.Item(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the remove-filter submenu each time the context menu opens, so its items follow the
    ''' selected tab's dictionary as it is at that moment.
    ''' </summary>
    Private Sub cmsFiltru_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsFiltru.Opening
        Dim dictionarfiltretab As Dictionary(Of String, String) 'dictionarul corespunzator tabului curent
        Dim filtru As String
        Dim tsmiCurent As ToolStripMenuItem
        ' Cleared first; otherwise items from earlier openings would pile up in the drop-down.
        tsmiEliminaFiltruColListaNoua.DropDownItems.Clear()
        Dim tab As TabPage = tcCaracteristici.SelectedTab
        dictionarfiltretab = _dictionarFiltreListe(tab)

        For Each filtru In dictionarfiltretab.Keys
            tsmiCurent = New ToolStripMenuItem("tsmi_Filtru_" & filtru & tab.Name & "_121")
            ' Text holds the dictionary key; the click handler reads it back to know which filter
            ' to drop.
            tsmiCurent.Text = filtru
            AddHandler tsmiCurent.Click, AddressOf tsmiEliminaFiltruColDGVTabNou_Click
            tsmiEliminaFiltruColListaNoua.DropDownItems.Add(tsmiCurent)
        Next
    End Sub

    ''' <summary>
    ''' Shows or hides the column stored in the item's Tag to match the item's Checked state. Tag
    ''' must hold a DataGridViewColumn, or the cast throws.
    ''' </summary>
    Private Sub ItemCapTabelTabNou_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tsmiCurent As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        _inchideMeniu = False
        CType(tsmiCurent.Tag, DataGridViewColumn).Visible = tsmiCurent.Checked
    End Sub

    ''' <summary>
    ''' Applies the offer price chosen by _operatiePretCurenta._cod to the current material,
    ''' multiplied by the unit ratio from getRaportUM. The in-memory row and _denumTabTemp receive
    ''' the same values. A ratio of -1 or a read-only price cell leaves the database untouched.
    ''' </summary>
    Private Sub executaOperatiePretOferteMaterial()
        Dim cmd As SqlCommand
        Dim cnex As SqlConnection
        Dim dr As SqlDataReader
        Dim comanda As String
        ' With INNER JOINs, a price whose material lacks a partner, a CPSA link or a CAEN match
        ' returns no row, and then nothing changes. Only the first row returned is used.
        comanda = "   SELECT codEx" & vbCrLf & _
                  "       , MO.Denumire" & vbCrLf & _
                  "       , UM" & vbCrLf & _
                  "       , MO.codPartener" & vbCrLf & _
                  "       , P.Denumire AS Furnizor" & vbCrLf & _
                  "       , CAEN.Denumire AS DenumCAEN" & vbCrLf & _
                  "       , CAEN.codCAEN" & vbCrLf & _
                  "       , CPSA.codCPSA" & vbCrLf & _
                  "       , CPSA.Denumire AS DenumCPSA" & vbCrLf & _
                  "       , PMO.Pret" & vbCrLf & _
                  "       , PMO.Data" & vbCrLf & _
                  "       , PMO.Moneda" & vbCrLf & _
                  "       , PMO.IndexPretReferinta" & vbCrLf & _
                  "       , PMO.codPretMaterialOferta " & vbCrLf & _
                  "   FROM MaterialOferta MO " & vbCrLf & _
                  "       INNER JOIN PretMaterialOferta PMO" & vbCrLf & _
                  "            ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                  "       INNER JOIN Parteneri P" & vbCrLf & _
                  "            ON MO.codPartener = P.codPartener " & vbCrLf & _
                  "       INNER JOIN Link_MaterialOferta_CPSA LMOC" & vbCrLf & _
                  "            ON MO.codMaterialOferta = LMOC.codMaterialOferta " & vbCrLf & _
                  "       INNER JOIN CPSA" & vbCrLf & _
                  "            ON LMOC.codCAEN = CPSA.codCAEN " & vbCrLf & _
                  "           AND LMOC.codCPSA = CPSA.codCPSA " & vbCrLf & _
                  "       INNER JOIN CAEN" & vbCrLf & _
                  "            ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
                  "   WHERE PMO.codPretMaterialOferta=" & _operatiePretCurenta._cod
        cnex = New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = New SqlCommand(comanda, cnex)

        ' comanda is reused from here on. It holds the UPDATE text and stays empty unless an
        ' update is allowed, which the check after the Try relies on.
        comanda = ""
        Dim pretUM As Decimal
        Dim strUpdDec As String
        strUpdDec = ""
        ' The "Decontare" suffix redirects every SET column to its settlement twin, for example
        ' PretUnitar to PretUnitarDecontare, and DataSetarePret to DataSetarePretDecontare, as the
        ' row does.
        If _lista._tipLista = enum_TipEditor.Decontare Then
            strUpdDec = "Decontare"
        End If
        dr = Nothing
        Try
            cnex.Open()
            dr = cmd.ExecuteReader
            If dr.Read Then
                Dim material As dsListaPreturi.MaterialeRow
                ' Needs a current row in _dgv that is bound to a MaterialeRow.
                material = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

                ' A result of -1 means no usable ratio; the whole update is then skipped.
                pretUM = getRaportUM(dr("Denumire").ToString, dr("UM").ToString _
                                    , material.DenumireAlternativa, material.UM)
                If pretUM <> -1 Then

                    ' PretUnitar gets Pret times pretUM; for example, Pret 12.50 with a ratio of 2
                    ' gives 25.00. Text values have their single quotes doubled. ConsultOfertaMat
                    ' and OfertaNoua are reset to 0 without a suffix in both modes.
                    comanda = "   UPDATE " & _denumTabTemp & "  " & _
                   "  SET          PretUnitar" & strUpdDec & "=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(dr("Pret").ToString) * pretUM) & "" & _
                       "       , Moneda" & strUpdDec & "='" & Replace(dr("Moneda").ToString, "'", "''") & "'" & _
                       "       , SursaPret" & strUpdDec & "='" & utilListePreturi.SursaPret.OfertaMaterial.ToString & "'" & _
                       "       , DataSetarePret" & strUpdDec & "=GETDATE()" & _
                       "       , Data" & strUpdDec & "=" & Optim.DataInString(CDate(dr("Data").ToString)) & "" & _
                       "       , SimbolOferta" & strUpdDec & "='" & Replace(dr("codEx").ToString, "'", "''") & "'" & _
                       "       , DenumireOferta" & strUpdDec & "='" & Replace(dr("Denumire").ToString, "'", "''") & "'" & _
                       "       , UMOferta" & strUpdDec & "='" & Replace(dr("UM").ToString, "'", "''") & "'" & _
                       "       , codPartener" & strUpdDec & "=" & dr("codPartener").ToString & "" & _
                       "       , Furnizor" & strUpdDec & "='" & Replace(dr("Furnizor").ToString, "'", "''") & "'" & _
                       "       , codGrup1Oferta" & strUpdDec & "=" & dr("codCAEN").ToString & "" & _
                       "       , codGrup2Oferta" & strUpdDec & "=" & dr("codCPSA").ToString & "" & _
                       "       , DenumireGrup1Oferta" & strUpdDec & "='" & Replace(dr("DenumCAEN").ToString, "'", "''") & "'" & _
                       "       , DenumireGrup2Oferta" & strUpdDec & "='" & Replace(dr("DenumCPSA").ToString, "'", "''") & "'" & vbCrLf & _
                "       , IndexPretReferinta" & strUpdDec & " = " & Optim.getIntegerValue(dr("IndexPretReferinta").ToString) & "" & _
                       "       , codPretSursa" & strUpdDec & "=" & dr("codPretMaterialOferta").ToString & "" & vbCrLf & _
                       "       , ConsultOfertaMat = 0" & vbCrLf & _
                       "       , OfertaNoua = 0" & vbCrLf & _
                       "   WHERE codResursa=" & _codResursaCurenta & "" & vbCrLf & _
                       "       AND codDeviz IN(" & _coduriDevize & ")"


                    ' The WHERE also fixes the code, alternative name and UM of the current
                    ' material, so only its lines across the devize in _coduriDevize change.
                    comanda = comanda & vbCrLf & _
                        "       AND Cod='" & Replace(_codCurent, "'", "''") & "'" & vbCrLf & _
                        "       AND DenumireAlternativa='" & Replace(_denumireAlternativaCurenta, "'", "''") & "'" & vbCrLf & _
                        "       AND UM='" & Replace(_umCurent, "'", "''") & "'"

                    ' The read-only state of the matching price cell in _lista's grid decides the
                    ' outcome. If the cell is editable, the Decontare or the normal fields of the
                    ' row are filled. If not, a warning is shown and comanda is cleared so that no
                    ' UPDATE runs.
                    If _lista._tipLista = enum_TipEditor.Decontare Then
                        If _lista.dgvListaPreturiMateriale.CurrentRow.Cells(_lista.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly = False Then
                            material.PretUnitarDecontare = Optim.getDecimalValue(dr("Pret").ToString) * pretUM
                            material.MonedaDecontare = dr("Moneda").ToString
                            material.SursaPretDecontare = utilListePreturi.SursaPret.OfertaMaterial.ToString
                            ' Today holds only the date, whereas the SQL side uses GETDATE(),
                            ' which includes the server's time of day.
                            material.DataSetarePretDecontare = Today
                            material.DataDecontare = CDate(dr("Data").ToString)
                            material.SimbolOfertaDecontare = dr("codEx").ToString
                            material.DenumireOfertaDecontare = dr("Denumire").ToString
                            material.UMOfertaDecontare = dr("UM").ToString
                            material.codPartenerDecontare = Optim.getLongValue(dr("codPartener").ToString)
                            material.FurnizorDecontare = dr("Furnizor").ToString
                            material.codGrup1OfertaDecontare = Optim.getIntegerValue(dr("codCAEN"))
                            material.codGrup2OfertaDecontare = Optim.getIntegerValue(dr("codCPSA"))
                            material.DenumireGrup1OfertaDecontare = dr("DenumCAEN").ToString
                            material.DenumireGrup2OfertaDecontare = dr("DenumCPSA").ToString
                            material.IndexPretReferintaDecontare = Optim.getIntegerValue(dr("IndexPretReferinta"))
                            material.codPretSursaDecontare = Optim.getLongValue(dr("codPretMaterialOferta"))
                        Else
                            _lista.AfiseazaAvertizarePretReadOnly()
                            comanda = ""
                        End If
                    Else
                        If _lista.dgvListaPreturiMateriale.CurrentRow.Cells(_lista.dgvtbcMaterial_Pret.Name).ReadOnly = False Then

                            material.PretUnitar = Optim.getDecimalValue(dr("Pret").ToString) * pretUM
                            material.Moneda = dr("Moneda").ToString
                            material.SursaPret = utilListePreturi.SursaPret.OfertaMaterial.ToString
                            material.DataSetarePret = Today
                            material.Data = CDate(dr("Data").ToString)
                            material.SimbolOferta = dr("codEx").ToString
                            material.DenumireOferta = dr("Denumire").ToString
                            material.UMOferta = dr("UM").ToString
                            material.codPartener = Optim.getLongValue(dr("codPartener").ToString)
                            material.Furnizor = dr("Furnizor").ToString
                            material.codGrup1Oferta = Optim.getIntegerValue(dr("codCAEN"))
                            material.codGrup2Oferta = Optim.getIntegerValue(dr("codCPSA"))
                            material.DenumireGrup1Oferta = dr("DenumCAEN").ToString
                            material.DenumireGrup2Oferta = dr("DenumCPSA").ToString
                            material.IndexPretReferinta = Optim.getIntegerValue(dr("IndexPretReferinta"))
                            material.codPretSursa = Optim.getLongValue(dr("codPretMaterialOferta"))
                        Else
                            _lista.AfiseazaAvertizarePretReadOnly()
                            comanda = ""
                        End If

                    End If

                    ' Runs whether or not fields were filled. It marks the row unchanged, so the
                    ' dataset does not report these edits as pending; the UPDATE carries them to
                    ' the table.
                    material.AcceptChanges()
                End If
            End If
        Finally
            ' dr is still Nothing if opening or executing failed. The empty Catch absorbs the
            ' error from closing it, so the connection is still closed.
            Try
                dr.Close()
            Catch
            End Try
            cnex.Close()
        End Try

        ' Runs after the reader and connection are closed, and only when an UPDATE was built and
        ' not cleared.
        If comanda <> "" Then
            utilDB.executeNonQuery(comanda, cnex)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same flow as executaOperatiePretOferteMaterial, except that a ratio stored for
    ''' this offer material and the source material _codSursa takes precedence over getRaportUM.
    ''' </summary>
    Private Sub executaOperatiePretFavoriteMaterial()
        Dim cmd As SqlCommand
        Dim cnex As SqlConnection
        Dim dr As SqlDataReader
        Dim comanda As String
        comanda = "   SELECT codEx" & vbCrLf & _
                  "       , MO.Denumire" & vbCrLf & _
                  "       , UM" & vbCrLf & _
                  "       , MO.codPartener" & vbCrLf & _
                  "       , P.Denumire AS Furnizor" & vbCrLf & _
                  "       , CAEN.Denumire AS DenumCAEN" & vbCrLf & _
                  "       , CAEN.codCAEN" & vbCrLf & _
                  "       , CPSA.codCPSA" & vbCrLf & _
                  "       , CPSA.Denumire AS DenumCPSA" & vbCrLf & _
                  "       , PMO.Pret" & vbCrLf & _
                  "       , PMO.Data" & vbCrLf & _
                  "       , PMO.Moneda" & vbCrLf & _
                  "       , PMO.IndexPretReferinta" & vbCrLf & _
                  "       , PMO.codPretMaterialOferta " & vbCrLf & _
                  "   FROM MaterialOferta MO  " & vbCrLf & _
                  "       INNER JOIN PretMaterialOferta PMO" & vbCrLf & _
                  "            ON MO.codMaterialOferta = PMO.codMaterialOferta  " & vbCrLf & _
                  "       INNER JOIN Parteneri P" & vbCrLf & _
                  "            ON MO.codPartener = P.codPartener  " & vbCrLf & _
                  "       INNER JOIN Link_MaterialOferta_CPSA LMOC" & vbCrLf & _
                  "            ON MO.codMaterialOferta = LMOC.codMaterialOferta  " & vbCrLf & _
                  "       INNER JOIN CPSA" & vbCrLf & _
                  "            ON LMOC.codCAEN = CPSA.codCAEN " & vbCrLf & _
                  "           AND LMOC.codCPSA = CPSA.codCPSA  " & vbCrLf & _
                  "       INNER JOIN CAEN" & vbCrLf & _
                  "            ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
                  "   WHERE PMO.codPretMaterialOferta=" & _operatiePretCurenta._cod
        cnex = New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = New SqlCommand(comanda, cnex)

        comanda = ""
        Dim pretUM As Decimal
        Dim strUpdDec As String
        Dim raportUM As Object

        strUpdDec = ""
        If _lista._tipLista = enum_TipEditor.Decontare Then
            strUpdDec = "Decontare"
        End If
        dr = Nothing
        Try
            cnex.Open()
            dr = cmd.ExecuteReader
            If dr.Read Then
                Dim material As dsListaPreturi.MaterialeRow
                material = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                Dim comandaRaport As String
                comandaRaport = "SELECT     Link_MaterialTehnologic_MaterialOferta.Raport" & vbCrLf & _
                "FROM         PretMaterialOferta INNER JOIN" & vbCrLf & _
                "                      Link_MaterialTehnologic_MaterialOferta ON PretMaterialOferta.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta" & vbCrLf & _
                "WHERE     (PretMaterialOferta.codPretMaterialOferta = " & _operatiePretCurenta._cod & ") AND (Link_MaterialTehnologic_MaterialOferta.codMaterial = " & _codSursa & ")"
                ' With no row (Nothing) or a NULL Raport, the method falls back to getRaportUM on
                ' names and units. Otherwise the stored ratio is used; for example, Raport 0.5
                ' with Pret 40 gives a PretUnitar of 20.
                raportUM = utilDB.executeScalar(comandaRaport)
                If IsNothing(raportUM) OrElse IsDBNull(raportUM) Then
                    pretUM = getRaportUM(dr("Denumire").ToString, dr("UM").ToString _
                                                                    , material.DenumireAlternativa, material.UM)
                Else
                    pretUM = Optim.getDecimalValue(raportUM)
                End If
                ' A stored ratio of -1 skips the update, just as a -1 from getRaportUM does.
                If pretUM <> -1 Then

                    ' The SET list and WHERE clause match those of the offer method; only the line
                    ' breaks in the text differ.
                    comanda = "   UPDATE " & _denumTabTemp & vbCrLf & _
                    "   SET " & vbCrLf & _
                    "         PretUnitar" & strUpdDec & "=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(dr("Pret").ToString) * pretUM) & vbCrLf & _
                           "       , Moneda" & strUpdDec & "='" & Replace(dr("Moneda").ToString, "'", "''") & "'" & vbCrLf & _
                           "       , SursaPret" & strUpdDec & "='" & utilListePreturi.SursaPret.OfertaMaterial.ToString & "'" & vbCrLf & _
                           "       , DataSetarePret" & strUpdDec & "=GETDATE()" & vbCrLf & _
                           "       , Data" & strUpdDec & "=" & Optim.DataInString(CDate(dr("Data").ToString)) & vbCrLf & _
                           "       , SimbolOferta" & strUpdDec & "='" & Replace(dr("codEx").ToString, "'", "''") & "'" & vbCrLf & _
                           "       , DenumireOferta" & strUpdDec & "='" & Replace(dr("Denumire").ToString, "'", "''") & "'" & vbCrLf & _
                           "       , UMOferta" & strUpdDec & "='" & Replace(dr("UM").ToString, "'", "''") & "'" & vbCrLf & _
                           "       , codPartener" & strUpdDec & "=" & dr("codPartener").ToString & vbCrLf & _
                           "       , Furnizor" & strUpdDec & "='" & Replace(dr("Furnizor").ToString, "'", "''") & "'" & vbCrLf & _
                           "       , codGrup1Oferta" & strUpdDec & "=" & dr("codCAEN").ToString & vbCrLf & _
                           "       , codGrup2Oferta" & strUpdDec & "=" & dr("codCPSA").ToString & vbCrLf & _
                           "       , DenumireGrup1Oferta" & strUpdDec & "='" & Replace(dr("DenumCAEN").ToString, "'", "''") & "'" & vbCrLf & _
                           "       , DenumireGrup2Oferta" & strUpdDec & "='" & Replace(dr("DenumCPSA").ToString, "'", "''") & "'" & vbCrLf & vbCrLf & _
                    "       , IndexPretReferinta" & strUpdDec & " = " & Optim.getIntegerValue(dr("IndexPretReferinta")).ToString & vbCrLf & _
                           "       , codPretSursa" & strUpdDec & "=" & dr("codPretMaterialOferta").ToString & vbCrLf & vbCrLf & _
                           "       , ConsultOfertaMat = 0" & vbCrLf & _
                           "       , OfertaNoua = 0" & vbCrLf & _
                           "   WHERE codResursa=" & _codResursaCurenta & vbCrLf & _
                           "       AND codDeviz IN(" & _coduriDevize & ")"


                    comanda = comanda & vbCrLf & _
                        "       AND Cod='" & Replace(_codCurent, "'", "''") & "'" & vbCrLf & _
                        "       AND DenumireAlternativa='" & Replace(_denumireAlternativaCurenta, "'", "''") & "'" & vbCrLf & _
                        "       AND UM='" & Replace(_umCurent, "'", "''") & "'"
                    ' Same choice as in the offer method. An editable price cell fills the row's
                    ' fields; a read-only one shows the warning and empties comanda.
                    If _lista._tipLista = enum_TipEditor.Decontare Then
                        If _lista.dgvListaPreturiMateriale.CurrentRow.Cells(_lista.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly = False Then

                            material.PretUnitarDecontare = Optim.getDecimalValue(dr("Pret").ToString) * pretUM
                            material.MonedaDecontare = dr("Moneda").ToString
                            material.SursaPretDecontare = utilListePreturi.SursaPret.OfertaMaterial.ToString
                            material.DataSetarePretDecontare = Today
                            material.DataDecontare = CDate(dr("Data").ToString)
                            material.SimbolOfertaDecontare = dr("codEx").ToString
                            material.DenumireOfertaDecontare = dr("Denumire").ToString
                            material.UMOfertaDecontare = dr("UM").ToString
                            material.codPartenerDecontare = Optim.getLongValue(dr("codPartener").ToString)
                            material.FurnizorDecontare = dr("Furnizor").ToString
                            material.codGrup1OfertaDecontare = Optim.getIntegerValue(dr("codCAEN"))
                            material.codGrup2OfertaDecontare = Optim.getIntegerValue(dr("codCPSA"))
                            material.DenumireGrup1OfertaDecontare = dr("DenumCAEN").ToString
                            material.DenumireGrup2OfertaDecontare = dr("DenumCPSA").ToString
                            material.IndexPretReferintaDecontare = Optim.getIntegerValue(dr("IndexPretReferinta"))
                            material.codPretSursaDecontare = Optim.getLongValue(dr("codPretMaterialOferta"))
                        Else
                            _lista.AfiseazaAvertizarePretReadOnly()
                            comanda = ""
                        End If
                    Else
                        If _lista.dgvListaPreturiMateriale.CurrentRow.Cells(_lista.dgvtbcMaterial_Pret.Name).ReadOnly = False Then

                            material.PretUnitar = Optim.getDecimalValue(dr("Pret").ToString) * pretUM
                            material.Moneda = dr("Moneda").ToString
                            material.SursaPret = utilListePreturi.SursaPret.OfertaMaterial.ToString
                            material.DataSetarePret = Today
                            material.Data = CDate(dr("Data").ToString)
                            material.SimbolOferta = dr("codEx").ToString
                            material.DenumireOferta = dr("Denumire").ToString
                            material.UMOferta = dr("UM").ToString
                            material.codPartener = Optim.getLongValue(dr("codPartener").ToString)
                            material.Furnizor = dr("Furnizor").ToString
                            material.codGrup1Oferta = Optim.getIntegerValue(dr("codCAEN"))
                            material.codGrup2Oferta = Optim.getIntegerValue(dr("codCPSA"))
                            material.DenumireGrup1Oferta = dr("DenumCAEN").ToString
                            material.DenumireGrup2Oferta = dr("DenumCPSA").ToString
                            material.IndexPretReferinta = Optim.getIntegerValue(dr("IndexPretReferinta"))
                            material.codPretSursa = Optim.getLongValue(dr("codPretMaterialOferta"))
                        Else
                            _lista.AfiseazaAvertizarePretReadOnly()
                            comanda = ""
                        End If
                    End If

                    ' Marks the row unchanged even when the read-only branch filled nothing.
                    material.AcceptChanges()
                End If
            End If
        Finally
            ' The Try guards against dr being Nothing when Open or ExecuteReader failed.
            Try
                dr.Close()
            Catch
            End Try
            cnex.Close()
        End Try

        ' Only an UPDATE that was built and left uncleared reaches the database.
        If comanda <> "" Then
            utilDB.executeNonQuery(comanda, cnex)
        End If

    End Sub

End Class
