' Shows an inline suggestion popup over the estimate grid dgvCorpDeviz, and does nothing unless
' SetariFormatare.ActiveazaISDP2010 is set. Typing in the symbol or name cell of a row whose Sursa
' is "G" restarts a debounce timer. When typing pauses, a SQL Server query fetches at most 100
' matching articles, materials or machines into _dtAdaugareExpert, which is bound to
' dgvAdaugareExpert inside pnlAdaugareExpert. A second mode walks the list-type resources linked
' to one article position, one list at a time, using flags stored in
' _dtListeArticolAdaugareExpert. _tipFillAdaugareExpert records which mode filled the grid, and
' both row colouring and the add action on double-click read it.
Option Compare Text

Imports System.Runtime.CompilerServices
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GarneTo.A0Antet
Imports GarneTo.cautCombo
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.ControaleXtra
Imports GarneTo.Diverse
Imports GarneTo.ReportTools
Imports GarneTo.ConstrPM
Imports GarneTo.ComparativInvestitii
Imports GarneTo.CardAngajat
Imports GarneTo.UndoRedoManagerDM
Imports GarneTo.PMClase
Imports GarneTo.OfertePretuireMasivaClase


Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Adaugare Expert"

    ''' <summary>
    ''' Bold and italic fonts for the suggestion rows, created on first use and then reused on every
    ''' repaint.
    ''' </summary>
    Private _fontBoldAdaugareExpert As Font
    Private _fontItalicAdaugareExpert As Font

    ''' <summary>
    ''' Bold returns the bold font; every other style returns the italic one. Both are built once
    ''' from dgvAdaugareExpert's default cell font, as it is at the first call.
    ''' </summary>
    Private Function getFontAdaugareExpert(ByVal stil As FontStyle) As Font
        If stil = FontStyle.Bold Then
            If _fontBoldAdaugareExpert Is Nothing Then _fontBoldAdaugareExpert = New Font(dgvAdaugareExpert.DefaultCellStyle.Font, FontStyle.Bold)
            Return _fontBoldAdaugareExpert
        End If
        If _fontItalicAdaugareExpert Is Nothing Then _fontItalicAdaugareExpert = New Font(dgvAdaugareExpert.DefaultCellStyle.Font, FontStyle.Italic)
        Return _fontItalicAdaugareExpert
    End Function

    ''' <summary>
    ''' Called on key activity. The timer runs only when the current row's Sursa is "G" and the
    ''' current column is symbol, name or alternative name; any other cell stops the timer.
    ''' </summary>
    Private Sub activeazaTimerAdaugareExpert()
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        ' --- determina daca pornim TimerAdaugareExpert
        ' --- trebuie sa existe siml. || den. || den.ex.
        If (CType(CType(dgvCorpDeviz.CurrentCell.OwningRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa = "G") AndAlso
            (dgvCorpDeviz.CurrentCell.OwningColumn.Name = dgvCD_col_Simbol.Name Or dgvCorpDeviz.CurrentCell.OwningColumn.Name = dgvCD_col_Denumire.Name Or dgvCorpDeviz.CurrentCell.OwningColumn.Name = dgvCD_col_DenumireAlternativa.Name) Then
            ' Each call pushes this timestamp forward, so TimerAdaugareExpert_Tick waits for a
            ' pause in typing rather than counting from the first key.
            _MomentUltimaApasareTasta = Now
            TimerAdaugareExpert.Enabled = True
        Else
            TimerAdaugareExpert.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Shows and positions the popup when the last fill returned rows, and closes it when the
    ''' result is empty.
    ''' </summary>
    Private Sub deschideAdaugareExpert()
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        ' --- sterge evidentierea liniilor (a celulelor) de la ultima stergere
        If _dtAdaugareExpert.Count > 0 Then
            Dim rasterIndex, i As Integer
            ' --- colorare celula curenta
            rasterIndex = dgvCorpDeviz.FirstDisplayedCell.RowIndex
            ' The upper bound is one past the last displayed row, so the Rows.Count guard skips an
            ' index past the end of the grid before deseneazaLinie redraws the visible rows.
            For i = rasterIndex To dgvCorpDeviz.FirstDisplayedCell.RowIndex + dgvCorpDeviz.DisplayedRowCount(False)
                If i < dgvCorpDeviz.Rows.Count Then deseneazaLinie(i)
            Next i

            ' --- stabilire rectangle 
            Dim rct, rctAdaugareExpert As Rectangle
            Dim numarLiniiListaResurseAdaugate As Integer
            ' If the current row's symbol cell sits in the upper half of the grid, the popup opens
            ' below the cell; otherwise it opens above it so it stays inside the grid.
            If dgvCorpDeviz.GetCellDisplayRectangle(dgvCD_col_Simbol.Index, dgvCorpDeviz.CurrentCell.RowIndex, True).Location.Y < (dgvCorpDeviz.Height / 2) Then
                ' --- pozitie sus
                numarLiniiListaResurseAdaugate = 0
                ' In list mode, the rows already added from lists sit under the current row. The
                ' anchor moves down by their count (AdaugatDinLista = TRUE) so the popup does not
                ' cover them.
                If _tipFillAdaugareExpert = tipFillAdaugareExpert.ResurseDinLista Then numarLiniiListaResurseAdaugate = _dtListeArticolAdaugareExpert.Select("AdaugatDinLista=TRUE").Length
                rct = dgvCorpDeviz.GetCellDisplayRectangle(dgvCD_col_Simbol.Index, dgvCorpDeviz.CurrentCell.RowIndex + numarLiniiListaResurseAdaugate, True)
            Else
                ' --- pozitie jos
                rct = dgvCorpDeviz.GetCellDisplayRectangle(dgvCD_col_Simbol.Index, dgvCorpDeviz.CurrentCell.RowIndex, True)
            End If

            dg_RezultatAdaugare_ColumnSimbol.Width = dgvCD_col_Simbol.Width
            dg_RezultatAdaugare_ColumnDenumire.Width = dgvCD_col_DenumireAlternativa.Width
            dg_RezultatAdaugare_ColumnUM.Width = dgvCD_col_UM.Width
            ' Column widths follow the matching estimate columns so the suggestions line up under
            ' them. The 30 extra pixels are added to the panel width on top of the three columns.
            pnlAdaugareExpert.Width = dg_RezultatAdaugare_ColumnSimbol.Width + dg_RezultatAdaugare_ColumnDenumire.Width + dg_RezultatAdaugare_ColumnUM.Width + 30
            pnlAdaugareExpert.Height = CInt(dgvCorpDeviz.Height * 0.4)
            ' With a grid height of 400 the panel is 160 high. An anchor at Y 100 puts the panel
            ' top at the parent's Y + 100 + row height. An anchor at Y 300 puts it at the parent's
            ' Y + 140, so its bottom edge meets the cell's top. The grid parent's location is
            ' added to both coordinates.
            If rct.Location.Y < (dgvCorpDeviz.Height / 2) Then
                pnlAdaugareExpert.Location = New Point(dgvCorpDeviz.Parent.Location.X + rct.Location.X - 1, dgvCorpDeviz.Parent.Location.Y + rct.Location.Y + rct.Height)
            Else
                pnlAdaugareExpert.Location = New Point(dgvCorpDeviz.Parent.Location.X + rct.Location.X - 1, dgvCorpDeviz.Parent.Location.Y + rct.Location.Y - pnlAdaugareExpert.Height)
            End If
            pnlAdaugareExpert.Visible = True
            pnlAdaugareExpert.BringToFront()
        Else
            ' An empty result hides the panel instead of showing an empty list.
            inchideAdaugareExpert()
        End If
    End Sub

    ''' <summary>
    ''' Hides the popup and empties the shared result table, so the next opening starts from a fresh
    ''' query.
    ''' </summary>
    Private Sub inchideAdaugareExpert()
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        pnlAdaugareExpert.Visible = False
        _dtAdaugareExpert.Clear()
    End Sub

    ''' <summary>
    ''' Moving to another cell closes the suggestions, because they were built for the text of the
    ''' previous cell.
    ''' </summary>
    Private Sub dgvCorpDeviz_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCorpDeviz.CurrentCellChanged
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        inchideAdaugareExpert()
    End Sub

    ''' <summary>
    ''' Colours each suggestion row by resource type. In direct mode it reads TipResursa; in list
    ''' mode it reads TipResursaDinLista, because there TipResursa describes the list and not the
    ''' item.
    ''' </summary>
    Private Sub dgvAdaugareExpert_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvAdaugareExpert.RowPrePaint
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        Dim r As DataGridViewRow
        Dim rsc As dsDeviz.CautareResurseRow
        Dim tipRes As enum_TipResursaSelectat

        r = dgvAdaugareExpert.Rows(e.RowIndex)
        rsc = CType(CType(r.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)

        ' A type that matches no case below leaves the row's style unchanged.
        tipRes = 0
        Select Case _tipFillAdaugareExpert
            Case tipFillAdaugareExpert.Articole_ResurseDirecte
                tipRes = rsc.TipResursa
            Case tipFillAdaugareExpert.ResurseDinLista
                tipRes = rsc.TipResursaDinLista
        End Select

        Select Case CType(tipRes, enum_TipResursaSelectat)
            Case enum_TipResursaSelectat.Articol
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
            Case enum_TipResursaSelectat.Material, enum_TipResursaSelectat.MaterialEx
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
            Case enum_TipResursaSelectat.Manopera
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera
            Case enum_TipResursaSelectat.Utilaj, enum_TipResursaSelectat.UtilajEx
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj
            Case enum_TipResursaSelectat.Transport
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport
            Case enum_TipResursaSelectat.ListaMateriale, enum_TipResursaSelectat.ListaManopera, enum_TipResursaSelectat.ListaUtilaje, enum_TipResursaSelectat.ListaTransport, enum_TipResursaSelectat.ListaText
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
        End Select

        ' Sets the colour again and adds the emphasis: bold for articles, italic for the Ex
        ' variants of materials and machines.
        Select Case CType(tipRes, enum_TipResursaSelectat)
            Case enum_TipResursaSelectat.Articol
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                r.DefaultCellStyle.Font = getFontAdaugareExpert(FontStyle.Bold)
            Case enum_TipResursaSelectat.Material
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
            Case enum_TipResursaSelectat.MaterialEx
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
                r.DefaultCellStyle.Font = getFontAdaugareExpert(FontStyle.Italic)
            Case enum_TipResursaSelectat.Manopera
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera
            Case enum_TipResursaSelectat.Utilaj
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj
            Case enum_TipResursaSelectat.UtilajEx
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj
                r.DefaultCellStyle.Font = getFontAdaugareExpert(FontStyle.Italic)
            Case enum_TipResursaSelectat.Transport
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport
            Case enum_TipResursaSelectat.ListaMateriale, enum_TipResursaSelectat.ListaManopera, enum_TipResursaSelectat.ListaUtilaje, enum_TipResursaSelectat.ListaTransport, enum_TipResursaSelectat.ListaText
                r.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
        End Select

    End Sub

    ''' <summary>
    ''' Loads the saved filters into cmbFiltruAdaugareExpert when forced or when the filter table
    ''' has no rows. The argument-less Select returns every row, so an empty length means nothing
    ''' has been loaded yet.
    ''' </summary>
    Private Sub FillFiltru(ByVal fortat As Boolean)
        If fortat Or _dtFiltreDisponibileAdaugareExpert.Select.Length = 0 Then
            Filtre.FillFiltruIndicatoare(_dtFiltreDisponibileAdaugareExpert, cmbFiltruAdaugareExpert)
        End If
    End Sub

    ''' <summary>
    ''' The selected value picks the action. Value 1 reruns the search, 2 creates a filter and 3
    ''' edits one, each followed by a new search. Value 9 does nothing. Any other value, including
    ''' saved filters (10 and up), reruns the search with that filter.
    ''' </summary>
    Private Sub cmbFiltruAdaugareExpert_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFiltruAdaugareExpert.SelectionChangeCommitted

        Select Case CInt(cmbFiltruAdaugareExpert.SelectedValue)
            Case 1
                fillDatasetAdaugareExpert_resursaDirectaInDeviz()
            Case 2
                EditeazaFiltre(Filtre.TipDeschidereFiltru.Nou)
                fillDatasetAdaugareExpert_resursaDirectaInDeviz()
            Case 3
                EditeazaFiltre(Filtre.TipDeschidereFiltru.Editare)
                fillDatasetAdaugareExpert_resursaDirectaInDeviz()
            Case 9
            Case Else
                fillDatasetAdaugareExpert_resursaDirectaInDeviz()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the filter dialog. On OK it forces a reload of the filter list and then selects the
    ''' new or edited filter by its name.
    ''' </summary>
    Private Sub EditeazaFiltre(ByVal tipDeschidere As Filtre.TipDeschidereFiltru)
        Dim dlg As New frmFiltruIndicatoare("", tipDeschidere)
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            FillFiltru(True)
            ' Setting Text only after FillFiltru(True) matters, because before the reload the
            ' combo does not contain that name.
            cmbFiltruAdaugareExpert.Text = dlg.DenumireFiltruAdaugat
        End If
    End Sub

    ''' <summary>
    ''' Ticks repeatedly while enabled, and acts only once the time since the last key reaches
    ''' IntervalAdaugareExpertMilisecunde.
    ''' </summary>
    Private Sub TimerAdaugareExpert_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerAdaugareExpert.Tick
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        Dim dif As TimeSpan
        dif = Now.Subtract(_MomentUltimaApasareTasta)
        ' With an interval of 500 ms, a key at 10:00:00.000 and a tick at 10:00:00.300 give 300
        ' ms, so nothing happens. A tick at 10:00:00.600 gives 600 ms, so the timer stops and the
        ' search runs.
        If (dif.TotalMilliseconds >= SetariFormatare.IntervalAdaugareExpertMilisecunde) Then
            TimerAdaugareExpert.Enabled = False
            ' The tsbtnActivareAdaugareExpert toggle decides whether a pause runs a search or only
            ' closes any open popup.
            If tsbtnActivareAdaugareExpert.Checked Then
                fillDatasetAdaugareExpert_resursaDirectaInDeviz()
            Else
                inchideAdaugareExpert()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a suggestion adds it to the estimate through the handler for the current
    ''' fill mode.
    ''' </summary>
    Private Sub dgvAdaugareExpert_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAdaugareExpert.CellDoubleClick
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        AdaugareExpert_AdaugaResursaInDeviz()
    End Sub

    ''' <summary>
    ''' Direct mode. It searches one catalogue using the text being typed in the current estimate
    ''' cell and binds the result to the popup grid.
    ''' </summary>
    Private Sub fillDatasetAdaugareExpert_resursaDirectaInDeviz()
        If SetariFormatare.ActiveazaISDP2010 = False Then Return

        Dim da As SqlDataAdapter
        Dim tipFiltruCautari As Integer

        lblAntetAdaugareExpert.Visible = False

        ' --- goleste grid si datset 
        dgvAdaugareExpert.DataSource = Nothing
        _dtAdaugareExpert.Clear()

        ' Nothing is queried for an empty cell. The grid is then bound to the emptied table, and
        ' deschideAdaugareExpert closes the popup.
        If dgvCorpDeviz.CurrentCell IsNot Nothing AndAlso dgvCorpDeviz.CurrentCell.EditedFormattedValue.ToString.Length > 0 Then
            da = New SqlDataAdapter("", utilDB.dataBaseConnectionString)

            ' The Tag on tsbtnTipAdaugareExpert selects the catalogue, defaulting to 0: 0 searches
            ' indicator articles (Variante), 1 materials and 3 machines.
            tipFiltruCautari = Optim.getIntegerValue(tsbtnTipAdaugareExpert.Tag, 0)
            Select Case tipFiltruCautari
                Case 0              ' --- Indicatoare
                    FillFiltru(False)
                    cmbFiltruAdaugareExpert.Visible = True
                    Dim filtruDenumire As String = ""
                    Dim filtruSimbol As String = ""
                    ' The typed text is matched against the symbol field when the cursor is in the
                    ' symbol column, and against the name field otherwise. The other field name
                    ' stays empty for getConditieFiltru.
                    If dgvCorpDeviz.CurrentCell.OwningColumn.Name = dgvCD_col_Simbol.Name Then
                        filtruSimbol = "Variante.Simbol"
                    Else
                        filtruDenumire = "Variante.Denumire"
                    End If
                    ' Each query returns the same columns as the list-mode queries, with zeros in
                    ' the list columns, so one table and one grid serve both modes. Pozitie is a
                    ' row number cast to text.
                    da.SelectCommand.CommandText = "   SELECT TOP 100 " + vbCrLf + _
                                                   "         CAST((row_number() over(order by Variante.Simbol)) AS VARCHAR) AS Pozitie " + vbCrLf + _
                                                   "       , 0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista" + vbCrLf + _
                                                   "       , 0 AS PozitieAdaugare, Variante.codVarianta AS codResursa, " + CInt(enum_TipResursaSelectat.Articol).ToString + " AS TipResursa" + vbCrLf + _
                                                   "       , Variante.Simbol, Variante.Denumire, Variante.Um" + vbCrLf + _
                                                   "   FROM  Variante"
                    ' Values 10 and above are saved filters. Their conditions may refer to
                    ' Articole, Capitole or Indicatoare, so those joins are added only then.
                    If CLng(cmbFiltruAdaugareExpert.SelectedValue) >= 10 Then
                        da.SelectCommand.CommandText += vbCrLf + _
                                                        "                   INNER JOIN Articole ON Variante.codArticol = Articole.codArticol" + vbCrLf + _
                                                        "                   INNER JOIN Capitole ON Articole.codCapitol = Capitole.codCapitol " + vbCrLf + _
                                                        "                   INNER JOIN Indicatoare ON Indicatoare.codIndicator = Capitole.codIndicator" + vbCrLf
                    End If
                    da.SelectCommand.CommandText += vbCrLf + _
                                                   "   WHERE "
                    If CLng(cmbFiltruAdaugareExpert.SelectedValue) >= 10 Then
                        ' The saved filter's SQL text comes from the "Filtru" column of the row
                        ' whose cod equals the selected value. It is wrapped in parentheses and
                        ' ANDed with the text condition.
                        da.SelectCommand.CommandText += " (" + _dtFiltreDisponibileAdaugareExpert.Select("cod=" + cmbFiltruAdaugareExpert.SelectedValue.ToString)(0).Item("Filtru").ToString + ") AND " + vbCrLf + _
                                                        "               "
                    End If
                    ' The condition built from the typed text completes the WHERE clause in every
                    ' branch.
                    da.SelectCommand.CommandText += clsFiltreCautare.getConditieFiltru(filtruSimbol, filtruDenumire, dgvCorpDeviz.CurrentCell.EditedFormattedValue.ToString, Nothing)

                Case 1              ' --- Materiale
                    cmbFiltruAdaugareExpert.Visible = False
                    Dim filtruDenumire As String = ""
                    Dim filtruSimbol As String = ""
                    If dgvCorpDeviz.CurrentCell.OwningColumn.Name = dgvCD_col_Simbol.Name Then
                        filtruSimbol = "MaterialTehnologic.codEx"
                    Else
                        filtruDenumire = "MaterialTehnologic.Denumire"
                    End If
                    da.SelectCommand.CommandText = "   SELECT TOP 100 " + vbCrLf + _
                                                   "         CAST((row_number() over(order by MaterialTehnologic.codEx)) AS VARCHAR) AS Pozitie " + vbCrLf + _
                                                   "       , 0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista" + vbCrLf + _
                                                   "       , 0 AS PozitieAdaugare, MaterialTehnologic.codMaterial AS codResursa, " + CInt(enum_TipResursaSelectat.Material).ToString + " AS TipResursa" + vbCrLf + _
                                                   "       , MaterialTehnologic.codEx AS Simbol, MaterialTehnologic.Denumire, MaterialTehnologic.Um" + vbCrLf + _
                                                   "   FROM  MaterialTehnologic" + vbCrLf + _
                                                   "   WHERE " + clsFiltreCautare.getConditieFiltru(filtruSimbol, filtruDenumire, dgvCorpDeviz.CurrentCell.EditedFormattedValue.ToString, Nothing)
                Case 3              ' --- Utilaje
                    cmbFiltruAdaugareExpert.Visible = False
                    Dim filtruDenumire As String = ""
                    Dim filtruSimbol As String = ""
                    If dgvCorpDeviz.CurrentCell.OwningColumn.Name = dgvCD_col_Simbol.Name Then
                        filtruSimbol = "Utilaj.codEx"
                    Else
                        filtruDenumire = "Utilaj.Denumire"
                    End If
                    da.SelectCommand.CommandText = "   SELECT TOP 100 " + vbCrLf + _
                                                   "         CAST((row_number() over(order by Utilaj.codEx)) AS VARCHAR) AS Pozitie " + vbCrLf + _
                                                   "       , 0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista" + vbCrLf + _
                                                   "       , 0 AS PozitieAdaugare, Utilaj.codUtilaj AS codResursa, " + CInt(enum_TipResursaSelectat.Utilaj).ToString + " AS TipResursa" + vbCrLf + _
                                                   "       , Utilaj.codEx AS Simbol, Utilaj.Denumire, Utilaj.Um" + vbCrLf + _
                                                   "   FROM  Utilaj" + vbCrLf + _
                                                   "   WHERE " + clsFiltreCautare.getConditieFiltru(filtruSimbol, filtruDenumire, dgvCorpDeviz.CurrentCell.EditedFormattedValue.ToString, Nothing)
            End Select

            ' Fill appends rows, which is why _dtAdaugareExpert was cleared first.
            da.Fill(_dtAdaugareExpert)
        End If

        ' Binding with lista = False also opens and positions the popup. The mode is set only
        ' afterwards, so that positioning still sees the previous value of _tipFillAdaugareExpert.
        setDataSourceAdaugareExpert(False)
        _tipFillAdaugareExpert = tipFillAdaugareExpert.Articole_ResurseDirecte
    End Sub

    ''' <summary>
    ''' Loads the list-type resources (R.Tip = Lista) linked to one group and estimate position. If
    ''' any exist, the first list is shown; if none exist, focus returns to the estimate grid.
    ''' </summary>
    Private Sub fillDatasetAdaugareExpert_ListeArticol(ByVal PozitieInDeviz As Int64, ByVal codGrupResursa As Int64)
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        Dim dtListeResurseAdaugate As DataTable
        Dim da As SqlDataAdapter

        dtListeResurseAdaugate = New DataTable

        da = New SqlDataAdapter("", utilDB.dataBaseConnectionString)
        Dim tabelLinkGrupResursa_Resursa As String = "Link_GrupResursa_Resursa"
        Dim tabelResursa As String = "Resursa"
        ' The contract editor reads the settlement tables, and also matches and filters on
        ' _codDecont.
        If _tipEditor = enum_TipEditor.Contract Then
            tabelLinkGrupResursa_Resursa = "Link_GrupResursaDecont_ResursaDecont"
            tabelResursa = "ResursaDecont"
        End If
        ' PozitieParcurgere fixes the order in which lists are visited. ParcursAdaugare and
        ' AdaugatDinLista start at 0 and act as per-list progress flags across later calls.
        da.SelectCommand.CommandText = "   SELECT   LGRR.*, R.codSursa" + vbCrLf + _
                                       "          , row_number() OVER (ORDER BY LGRR.PozitieInDeviz, LGRR.codResursa)  AS PozitieParcurgere" + vbCrLf + _
                                       "          , CAST(0 AS BIT) AS ParcursAdaugare" + vbCrLf + _
                                       "          , CAST(0 AS BIT) AS AdaugatDinLista" + vbCrLf + _
                                       "   FROM   " + tabelLinkGrupResursa_Resursa + " AS LGRR INNER JOIN " + vbCrLf + _
                                       "          " + tabelResursa + " AS R " + vbCrLf + _
                                       "                ON LGRR.codDeviz   = R.codDeviz " + vbCrLf + _
                                       IIf(_tipEditor = enum_TipEditor.Contract, "               AND LGRR.codDecont  = R.codDecont " + vbCrLf, "").ToString + _
                                       "               AND LGRR.codResursa = R.codResursa" + vbCrLf + _
                                       "   WHERE    LGRR.codDeviz       = " + _codDeviz.ToString + vbCrLf + _
                                       IIf(_tipEditor = enum_TipEditor.Contract, "        AND LGRR.codDecont      = " + _codDecont.ToString + vbCrLf, "").ToString + _
                                       "        AND LGRR.codGrupResursa = " + codGrupResursa.ToString + vbCrLf + _
                                       "        AND LGRR.PozitieInDeviz = " + PozitieInDeviz.ToString + vbCrLf + _
                                       "        AND    R.Tip            = " + CInt(enum_TipResursaDeviz.Lista).ToString

        ' Clearing first keeps Fill from mixing lists from an earlier position with those of this
        ' one.
        _dtListeArticolAdaugareExpert.Clear()
        da.Fill(_dtListeArticolAdaugareExpert)

        ' Any list not yet visited leads into list mode.
        If _dtListeArticolAdaugareExpert.Select("ParcursAdaugare=False", "PozitieParcurgere").Length > 0 Then
            fillDatasetAdaugareExpert_ResurseDinLista()
        Else
            ' With no lists left, focus returns to the estimate, and TimerSelectareCelulacorpDeviz
            ' selects the symbol cell afterwards, as _forteazaSelectareSimbol asks.
            dgvCorpDeviz.Select()
            _forteazaSelectareSimbol = True
            TimerSelectareCelulacorpDeviz.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' List mode. It takes the first unvisited list in PozitieParcurgere order, builds a header
    ''' from its quantity, unit and name, loads the list's members into the popup grid and marks the
    ''' list as visited. Calling it again moves on to the next list.
    ''' </summary>
    Private Sub fillDatasetAdaugareExpert_ResurseDinLista()
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        Dim da As SqlDataAdapter
        Dim dtGrupResurse As DataTable
        Dim cmpListaResurase_TipCampAdaugare As String
        Dim drListaArticolAdaugare As DataRow
        Dim costZeroString As String
        Dim vitezaString As String
        Dim filtru As String


        ' --- lblAntet
        lblAntetAdaugareExpert.Visible = True
        cmbFiltruAdaugareExpert.Visible = False

        ' A precondition: at least one row still has ParcursAdaugare False. Otherwise indexing the
        ' empty result throws.
        drListaArticolAdaugare = _dtListeArticolAdaugareExpert.Select("ParcursAdaugare=False", "PozitieParcurgere")(0)

        da = New SqlDataAdapter("", utilDB.dataBaseConnectionString)

        costZeroString = "''"
        ' Zero-pads the position to four digits for the name prefix. A position of 7 gives 10007,
        ' and SUBSTRING from character 2 gives "0007", so the name starts "0007.".
        vitezaString = "SUBSTRING(CAST(10000+Pozitie AS VARCHAR),2, 10)+'.'"
        cmpListaResurase_TipCampAdaugare = ""
        filtru = ""

        ' --- goleste grid si datset 
        dgvAdaugareExpert.DataSource = Nothing
        _dtAdaugareExpert.Clear()

        ' --- determinare denumire lista resurse
        cmpListaResurase_TipCampAdaugare = IIf(_tipEditor = enum_TipEditor.Contract, "Adaugat", "Cantitate").ToString
        dtGrupResurse = New DataTable

        ' (Cantitate/Adaugat, Denumire, UM din ListaResurse), Denumire lista din Resursa
        da.SelectCommand.CommandText = "SELECT * FROM ListaResurse WHERE codListaResurse=" + drListaArticolAdaugare.Item("codSursa").ToString
        da.Fill(dtGrupResurse)

        Dim drListaResurse As DataRow
        ' Assumes the ListaResurse row exists; an empty result throws here.
        drListaResurse = dtGrupResurse.Rows(0)
        ' The header shows the list's quantity: the Adaugat column in the contract editor and
        ' Cantitate otherwise.
        lblAntetAdaugareExpert.Text = drListaArticolAdaugare.Item(cmpListaResurase_TipCampAdaugare).ToString + "  [" + drListaResurse.Item("UM").ToString + "]" + vbCrLf + _
                                      "Lista de "

        ' The list's Tip chooses which member table is queried and which word completes "Lista
        ' de".
        Select Case CType(Optim.getLongValue(drListaResurse.Item("Tip")), enum_TipResursaSelectat)
            Case enum_TipResursaSelectat.Material
                lblAntetAdaugareExpert.Text += "materiale: "

                ' Each member row carries the list quantity as CantitateLista. codResursa holds
                ' the list's own code, and codResursaDinLista holds the member's code. The decimal
                ' value goes through utilDB.VirgulaInPunctDec before it is written into the SQL
                ' text.
                da.SelectCommand.CommandText = "	SELECT row_number() over(order by Pozitie) AS Pozitie, " + vbCrLf + _
                                               "       0 AS PozitieAdaugare, " + vbCrLf + _
                                               "       CAST(" + utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drListaArticolAdaugare.Item(cmpListaResurase_TipCampAdaugare))) + " AS FLOAT) AS CantitateLista, " + vbCrLf + _
                                               "       " + drListaArticolAdaugare.Item("codSursa").ToString + " AS codResursa, " + vbCrLf + _
                                               "       " + CInt(enum_TipResursaSelectat.Materiale_ListaMateriale).ToString + " AS TipResursa, " + vbCrLf + _
                                               "       Link_ListaResurse_Material.codListaResurse, " + vbCrLf + _
                                               "		Link_ListaResurse_Material.codMaterial AS codResursaDinLista, " + vbCrLf + _
                                               "       " + CInt(enum_TipResursaSelectat.Material).ToString + " AS TipResursaDinLista, " + vbCrLf + _
                                               "       MaterialTehnologic.codEx AS Simbol, " + vbCrLf + _
                                               "		" + vitezaString + "+'    '+MaterialTehnologic.Denumire AS Denumire, " + vbCrLf + _
                                               "		MaterialTehnologic.UM" + vbCrLf + _
                                               "	FROM Link_ListaResurse_Material INNER JOIN" + vbCrLf + _
                                               "		MaterialTehnologic ON Link_ListaResurse_Material.codMaterial = MaterialTehnologic.codMaterial" + vbCrLf + _
                                               "	WHERE Link_ListaResurse_Material.codListaResurse = " + drListaArticolAdaugare.Item("codSursa").ToString

            Case enum_TipResursaSelectat.Utilaj
                lblAntetAdaugareExpert.Text += "utilaje: "

                ' Same shape as the materials query, reading Link_ListaResurse_Utilaj and Utilaj
                ' instead.
                da.SelectCommand.CommandText = "	SELECT row_number() over(order by Pozitie) AS Pozitie, " + vbCrLf + _
                                               "       0 AS PozitieAdaugare, " + vbCrLf + _
                                               "       CAST(" + utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drListaArticolAdaugare.Item(cmpListaResurase_TipCampAdaugare))) + " AS FLOAT) AS CantitateLista, " + vbCrLf + _
                                               "       " + drListaArticolAdaugare.Item("codSursa").ToString + " AS codResursa, " + vbCrLf + _
                                               "       " + CInt(enum_TipResursaSelectat.Materiale_ListaMateriale).ToString + " AS TipResursa, " + vbCrLf + _
                                               "       Link_ListaResurse_Utilaj.codListaResurse, " + vbCrLf + _
                                               "		Link_ListaResurse_Utilaj.codUtilaj AS codResursaDinLista, " + vbCrLf + _
                                               "       " + CInt(enum_TipResursaSelectat.Utilaj).ToString + " AS TipResursaDinLista, " + vbCrLf + _
                                               "       Utilaj.codEx AS Simbol, " + vbCrLf + _
                                               "		" + vitezaString + "+'    '+Utilaj.Denumire AS Denumire, " + vbCrLf + _
                                               "		Utilaj.UM" + vbCrLf + _
                                               "	FROM Link_ListaResurse_Utilaj INNER JOIN" + vbCrLf + _
                                               "		Utilaj ON Link_ListaResurse_Utilaj.codUtilaj = Utilaj.codUtilaj" + vbCrLf + _
                                               "	WHERE Link_ListaResurse_Utilaj.codListaResurse = " + drListaArticolAdaugare.Item("codSursa").ToString

            Case Else
                ' No picker query for other lists: the list's own row is not shown as a choice.
                da.SelectCommand.CommandText = String.Empty
        End Select

        ' The list name ends the header, with any "Lista:" text removed.
        lblAntetAdaugareExpert.Text += drListaResurse.Item("Denumire").ToString.Replace("Lista:", "").Trim

        ' -------------------

        If da.SelectCommand.CommandText <> String.Empty Then da.Fill(_dtAdaugareExpert)

        ' Marking the list as visited before binding makes the next call pick the following list
        ' by PozitieParcurgere.
        drListaArticolAdaugare.Item("ParcursAdaugare") = True
        ' lista = True binds without calling deschideAdaugareExpert, so the panel is neither
        ' repositioned nor closed here, even if the list has no members.
        setDataSourceAdaugareExpert(True)

        ' --- participa la interschimbul de taste (interschimb de foucs)
        Me.ActiveControl = tsDeviz
        Me.ActiveControl = dgvAdaugareExpert
        ' setDataSourceAdaugareExpert has just cleared every selection, so the first member is
        ' selected here again to give the keyboard a starting row.
        If dgvAdaugareExpert.Rows.Count <> 0 Then dgvAdaugareExpert.Rows(0).Selected = True
        ' From now on, double-click and row colouring treat the grid as list members.
        _tipFillAdaugareExpert = tipFillAdaugareExpert.ResurseDinLista
    End Sub

    ''' <summary>
    ''' Binds _dtAdaugareExpert to the popup grid using the designer's columns. Unless lista is set,
    ''' it also shows or closes the popup. It ends by clearing any row or cell selection the binding
    ''' created.
    ''' </summary>
    Private Sub setDataSourceAdaugareExpert(ByVal lista As Boolean)
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        Dim r As DataGridViewRow
        Dim c As DataGridViewCell

        ' --- permite selectia only row fara select all
        dgvAdaugareExpert.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ' --- set data source 
        dgvAdaugareExpert.AutoGenerateColumns = False
        ' AutoGenerateColumns is False, so only the designer columns appear; the extra code and
        ' type columns stay in the table but are not shown.
        dgvAdaugareExpert.DataSource = _dtAdaugareExpert

        ' --- dezactiveaza select
        If lista = False Then
            ' In direct mode this shows and positions the popup, or closes it when the table is
            ' empty.
            deschideAdaugareExpert()
        End If

        ' Clearing SelectedRows and then SelectedCells leaves the grid with nothing selected, so
        ' no suggestion looks chosen until the user picks one.
        For Each r In dgvAdaugareExpert.SelectedRows
            r.Selected = False
        Next
        For Each c In dgvAdaugareExpert.SelectedCells
            c.Selected = False
        Next
    End Sub

    ''' <summary>
    ''' Sends the add to the routine that matches how the grid was last filled. For any other value
    ''' of _tipFillAdaugareExpert nothing is added.
    ''' </summary>
    Private Sub AdaugareExpert_AdaugaResursaInDeviz()
        If SetariFormatare.ActiveazaISDP2010 = False Then Return
        Select Case _tipFillAdaugareExpert
            Case tipFillAdaugareExpert.Articole_ResurseDirecte
                AdaugareExpert_AdaugaArticol()
            Case tipFillAdaugareExpert.ResurseDinLista
                AdaugareExpert_AdaugareResursaDinLista()
        End Select
    End Sub

#End Region


End Class
