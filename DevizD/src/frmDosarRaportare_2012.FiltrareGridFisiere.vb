' Builds a bar of toggle buttons from the rows of _dtFisiere and turns the checked buttons into a
' DataView row filter on dvwFisiere. It also counts the files for each checked tree node and marks
' them with a three-state value, fills the payment-statement checked combo and keeps its selection
' as a code list, and validates and formats the grid rows. incarcareTSFiltrare rebuilds the bar in
' a fixed order: it saves the texts of the checked buttons into listaButoaneApasate, clears and
' refills tsFiltrare, restores those checks and then applies the filter. Each item's Name is set
' to its Text when it is added, so buttons can be looked up by caption. Option Compare Text makes
' the Select Case and = string comparisons here case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.Fisiere

Partial Public Class frmDosarRaportare_2012
    Inherits System.Windows.Forms.Form

#Region "Declaratii"

#End Region

#Region "Filtrari"

    ''' <summary>
    ''' Does nothing when _dtFisiere has no rows, so the old buttons and filter stay. The bar holds
    ''' up to four groups split by separators: report types, cumulation types, categories and
    ''' modules. Each button's Tag carries the row-filter clause it adds and an enum_Modul value.
    ''' </summary>
    Private Sub incarcareTSFiltrare()

        Dim modul As enum_Modul
        ' exista cel putin un fisier in dataTable
        If _dtFisiere.Rows.Count > 0 Then

            ' Must run before tsFiltrare.Items.Clear, since it reads the checked state from the
            ' buttons that are about to be removed.
            memorareButoaneApasate()

            Dim buttonChecked As Boolean
            ' True when no button was checked, as on the first build. In that case the first
            ' button of each group, and the last module, is added to listaButoaneApasate so that
            ' something is checked by default.
            buttonChecked = listaButoaneApasate.Count = 0

            tsFiltrare.Items.Clear()

            '#Rapoarte Necumulate
            Dim strCodificare As String = "''"
            Dim amCheckatTipRand As Boolean

            ' Starts True when checks were saved, so no default is added. Otherwise the first
            ' report type found becomes the default check.
            amCheckatTipRand = Not buttonChecked

            For Each TipRaport As String In listaTipuriRapoarte
                If _dtFisiere.Select("TipRaport='" & TipRaport & "'").Length > 0 Then
                    ' The type joins the covered list before the module test below, so types
                    ' skipped by Continue For still count as covered in the warning check after
                    ' the loop.
                    strCodificare += ", '" & TipRaport & "'"

                    '---------------------------------------------------------------
                    ' Alegerea modului
                    Select Case TipRaport
                        ' NC, CO and CP belong to the OFF module and are left out while the DEC
                        ' button is pressed. SP, R, NCS, NR and RR belong to DEC and are left out
                        ' while OFF is pressed.
                        Case NC, CO, CP
                            If listaButoaneApasate.Contains(DEC) Then Continue For
                            modul = enum_Modul.OFF
                        Case SP, R, NCS, NR, RR
                            If listaButoaneApasate.Contains(OFF) Then Continue For
                            modul = enum_Modul.DEC
                        Case Else
                            MessageBox.Show("Modul nedefinit: " & TipRaport & vbCrLf & Environment.StackTrace)
                    End Select
                    '---------------------------------------------------------------

                    Dim tsb As New ToolStripButton(TipRaport)
                    ' The clause is a DataView expression such as TipRaport='NC';
                    ' filtrareGridFisiere later joins these clauses with AND.
                    tsb.Tag = New TsFiltrareTag(enum_tipButonFiltrare.TipRaport, "TipRaport='" & TipRaport & "'", modul)
                    Dim descriereTip As String
                    Select Case TipRaport
                        Case NC
                            descriereTip = "Necumulat"
                        Case CO
                            descriereTip = "Cumulat obiect"
                        Case CP
                            descriereTip = "Cumulat proiect"
                        Case SP
                            descriereTip = "Situatii de plata"
                        Case R
                            descriereTip = "Realizat"
                        Case NCS
                            descriereTip = "Suplimentat"
                        Case NR
                            descriereTip = "Nerealizat"
                        Case RR
                            descriereTip = "Rest de realizat"
                        Case Else
                            descriereTip = String.Empty
                    End Select
                    ' Types not listed above get an empty tooltip.
                    tsb.ToolTipText = descriereTip

                    tsFiltrare.Items.Add(tsb)

                    If Not amCheckatTipRand Then
                        listaButoaneApasate.Add(TipRaport)
                        amCheckatTipRand = True
                    End If
                End If
            Next

            ' strCodificare starts as '' so the IN list is never empty. With NC and SP present it
            ' reads '', 'NC', 'SP', and any row whose TipRaport is outside that list triggers the
            ' warning.
            If _dtFisiere.Select("TipRaport NOT IN (" & strCodificare & ")").Length > 0 Then
                MessageBox.Show("Atentie, exista tipuri de rapoarte pentru care nu se genereaza butonane de filtrare." & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If

            ' The separator is added only if the bar is not empty and does not already end with
            ' one.
            adaugaSeparatorToolStrip()

            '#Rapoarte cumulate
            If _nivel = 1608 OrElse listaButoaneApasate.Contains(DEC) Then
                ' This block runs only when _nivel equals 1608 or the DEC button was pressed. The
                ' covered list is reset so the warning below checks the TipCumulat column on its
                ' own.
                strCodificare = "''"

                Dim amCheckatTipCumulat As Boolean
                amCheckatTipCumulat = Not buttonChecked

                For Each TipCumulat As String In listaTipuriCumulate
                    If _dtFisiere.Select("TipCumulat='" & TipCumulat & "'").Length > 0 Then
                        Dim tsb As New ToolStripButton(TipCumulat)

                        ' The Centralizatoare button is added but hidden, so the first pass of
                        ' loadButoaneApasate never checks it, since that pass requires Visible.
                        If TipCumulat = Centralizatoare Then
                            tsb.Visible = False
                        End If

                        tsb.Tag = New TsFiltrareTag(enum_tipButonFiltrare.TipCumulat, "TipCumulat='" & TipCumulat & "'", enum_Modul.DEC)

                        tsFiltrare.Items.Add(tsb)
                        strCodificare += ", '" & TipCumulat & "'"
                        If Not amCheckatTipCumulat Then
                            listaButoaneApasate.Add(TipCumulat)
                            amCheckatTipCumulat = True
                        End If
                    End If
                Next

                If _dtFisiere.Select("TipCumulat NOT IN (" & strCodificare & ")").Length > 0 Then
                    MessageBox.Show("Atentie, exista tipuri de cumulare rapoarte pentru care nu se genereaza butonane de filtrare." & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If
            End If

            If _nivel = enum_NivelStructuri.Investitie Then

                ' Categories are shown only at investment level and only while DEC is not pressed;
                ' their buttons carry the OFF module.
                If Not listaButoaneApasate.Contains(DEC) Then
                    adaugaSeparatorToolStrip()

                    '#Categorii
                    strCodificare = "''"
                    Dim amCheckatCatRaport As Boolean
                    amCheckatCatRaport = Not buttonChecked

                    For Each CategorieRaport As String In listaCategoriiRapoarte
                        If _dtFisiere.Select("CategorieRaport='" & CategorieRaport & "'").Length > 0 Then
                            Dim tsb As New ToolStripButton(CategorieRaport)
                            tsb.Tag = New TsFiltrareTag(enum_tipButonFiltrare.CategorieRaport, "CategorieRaport='" & CategorieRaport & "'", enum_Modul.OFF)

                            tsFiltrare.Items.Add(tsb)
                            strCodificare += ", '" & CategorieRaport & "'"
                            If Not amCheckatCatRaport Then
                                listaButoaneApasate.Add(CategorieRaport)
                                amCheckatCatRaport = True
                            End If
                        End If
                    Next

                    If _dtFisiere.Select("CategorieRaport NOT IN (" & strCodificare & ")").Length > 0 Then
                        MessageBox.Show("Atentie, exista tipuri de categorii rapoarte pentru care nu se genereaza butonane de filtrare." & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    End If
                End If
            End If

            '#Doar pentru NC
            If _tipFereastra = enum_TipFereastraInvestitii.NC AndAlso _nivel = enum_NivelStructuri.Investitie Then
                ' Module buttons appear only for an NC window at investment level. Their filter is
                ' empty, so filtrareGridFisiere and filterCheck add nothing for them. They shape
                ' the bar through the listaButoaneApasate checks above on the next rebuild.
                adaugaSeparatorToolStrip()

                For Each numeModul As String In listaModule
                    Dim tsb As New ToolStripButton(numeModul)
                    tsb.Tag = New TsFiltrareTag(enum_tipButonFiltrare.Modul, "", enum_Modul.Toate)

                    Select Case numeModul
                        Case OFF
                            tsb.ToolTipText = "Ofertare"
                        Case DEC
                            tsb.ToolTipText = "Decontare"
                    End Select
                    tsFiltrare.Items.Add(tsb)

                    ' On a first build, the last entry of listaModule becomes the default pressed
                    ' module.
                    If buttonChecked AndAlso listaModule.IndexOf(numeModul) = listaModule.Count - 1 Then
                        listaButoaneApasate.Add(numeModul)
                    End If
                Next

            End If

            ' Checks are restored only after every group is built, because the group-default pass
            ' looks for the separators.
            loadButoaneApasate()

            filtrareGridFisiere()

        End If

    End Sub

    ''' <summary>
    ''' Memoreaza starea butoanelor apasate
    ''' </summary>
    Private Sub memorareButoaneApasate()
        ' Records each checked button by its Text. Buttons are recreated on every rebuild, so the
        ' caption is the only link between the old and the new buttons.
        listaButoaneApasate.Clear()

        For Each tsI As ToolStripItem In tsFiltrare.Items
            If TypeOf tsI Is ToolStripButton AndAlso CType(tsI, ToolStripButton).Checked Then
                listaButoaneApasate.Add(tsI.Text)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reincarca in filtru butoanele salvate in lista
    ''' </summary>
    Private Sub loadButoaneApasate()
        ' The first pass re-checks each visible button whose text was saved. Setting Checked fires
        ' tsFiltrare_ItemCheckedChanged, which makes the button bold.
        For Each tsI As ToolStripItem In tsFiltrare.Items
            If TypeOf tsI Is ToolStripButton AndAlso listaButoaneApasate.Contains(tsI.Text) AndAlso tsI.Visible Then
                CType(tsI, ToolStripButton).Checked = True
            End If
        Next

        ' The second pass walks the groups between separators and checks the first item of any
        ' group left with no checked button. It acts only when it reaches a separator, so the
        ' group after the last separator is not forced. Every item that is not a separator is cast
        ' to ToolStripButton.
        Dim tbGroup As ToolStripItem = Nothing
        Dim amCheckat = False
        For Each tsI As ToolStripItem In tsFiltrare.Items
            If TypeOf tsI Is ToolStripSeparator Then
                If Not IsNothing(tbGroup) AndAlso Not amCheckat Then
                    CType(tbGroup, ToolStripButton).Checked = True
                End If
                tbGroup = Nothing
                amCheckat = False
            Else
                If IsNothing(tbGroup) Then
                    tbGroup = tsI
                End If

                If CType(tsI, ToolStripButton).Checked Then
                    amCheckat = True
                End If
            End If
        Next

        ' On the first run only, a click on the item keyed DEC is simulated through
        ' tsFiltrare_ItemClicked. The key lookup works because tsFiltrare_ItemAdded set each Name
        ' to its Text.
        If primaRulare Then
            primaRulare = False
            tsFiltrare_ItemClicked(tsFiltrare, New ToolStripItemClickedEventArgs(tsFiltrare.Items(DEC)))
        End If
    End Sub

    ''' <summary>
    ''' Adauga separator de grup in bara de buton
    ''' </summary>
    Private Sub adaugaSeparatorToolStrip()
        If tsFiltrare.Items.Count > 0 AndAlso Not TypeOf tsFiltrare.Items(tsFiltrare.Items.Count - 1) Is ToolStripSeparator Then
            Dim tss As New ToolStripSeparator
            tsFiltrare.Items.Add(tss)
        End If
    End Sub

    ''' <summary>
    ''' Setting Name from Text lets Items(key) find buttons by caption. Each button also gets the
    ''' CheckedChanged handler that keeps checked buttons bold.
    ''' </summary>
    Private Sub tsFiltrare_ItemAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemEventArgs) Handles tsFiltrare.ItemAdded
        e.Item.Name = e.Item.Text
        If TypeOf e.Item Is ToolStripButton Then
            AddHandler CType(e.Item, ToolStripButton).CheckedChanged, AddressOf tsFiltrare_ItemCheckedChanged
        End If
    End Sub

    Private Sub tsFiltrare_ItemCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is ToolStripButton Then
            Dim tsb As ToolStripButton = sender
            ' Each toggle creates a new Font, so the replaced one is disposed. The strip's own
            ' font is kept, since a button without its own font reports the parent's font.
            Dim fontVechi As Font = tsb.Font
            If tsb.Checked Then
                tsb.Font = New Font(tsb.Font, FontStyle.Bold)
            Else
                tsb.Font = New Font(tsb.Font, FontStyle.Regular)
            End If
            If fontVechi IsNot tsFiltrare.Font Then fontVechi.Dispose()
        End If
    End Sub

#End Region

#Region "Selectie"

    ''' <summary>
    ''' Update coloane Selectat si NumarFisere in grid fisiere
    ''' </summary>
    Private Sub setCheckedGridFisiere()

        ' Rebuilds the filter bar first, which also reapplies dvwFisiere.RowFilter, and then
        ' recomputes the counts.
        incarcareTSFiltrare()

        Dim coduriCheck As String = "0"
        ' The structure list starts with 0 so IN(...) stays valid when no tree node is checked.
        Dim coduriStructura As String = "0"

        For Each dr As TreeViewSourceRow In _dtTree.Select()
            If dr.Checked Then
                coduriStructura += ", " & dr.codNod
            End If
        Next

        For Each dr As DataRow In _dtFisiere.Select()
            Dim str As String
            Dim strR As String

            '--------------------------------------------------------------------
            '#Setare Numar fisiere
            str = _dtRapoartePosibile.ImageIndexColumn.ColumnName & "=" & dr("codFisier").ToString & _
            " AND codParinte IN(" & coduriStructura & ") AND NivelParinte IN(" & dr("NivelStructura").ToString & _
            ")"
            ' NumarFisiere counts the possible reports that match three conditions: the
            ' image-index column equals the row's codFisier, the parent is among the checked
            ' nodes, and the parent level equals the row's NivelStructura.
            dr("NumarFisiere") = _dtRapoartePosibile.Select(str).Length

            '--------------------------------------------------------------------
            '#Setare valoare checkBox
            Dim nf, snf As Integer
            nf = Optim.getIntegerValue(dr("NumarFisiere"))

            strR = _dtRapoartePosibile.ImageIndexColumn.ColumnName & " = " & dr("codFisier").ToString & " AND " & vbCrLf & _
                "NivelParinte = " & dr("NivelStructura").ToString & " AND " & vbCrLf & _
                    "Selected = True AND codParinte IN(" & coduriStructura & ")"
            ' snf counts the same reports, restricted to Selected = True.
            snf = _dtRapoartePosibile.Select(strR).Length

            ' None selected gives False, all selected gives True, and a part gives DBNull; for
            ' example, nf 5 with snf 2 gives DBNull. When nf is 0, snf is 0 as well and Case 0
            ' matches first, so the row becomes False.
            Select Case snf
                Case 0
                    dr("Selectat") = False
                Case nf
                    dr("Selectat") = True
                Case Else
                    dr("Selectat") = DBNull.Value
            End Select

        Next
    End Sub


    ''' <summary>
    ''' Filtreaza grid-ul de fisiere solo pentru determinarea 
    ''' activarii butoanelor de salvare, compensator si imprimare
    ''' </summary>
    Private Sub filterCheck()
        ' Starts from the always-true 1=1 so each clause can be appended with a leading AND.
        ' Unlike filtrareGridFisiere, this filter also restricts rows by structure level and by
        ' NumarFisiere.
        dvwFisiere.RowFilter = "1=1"

        'filtrare butoane filtrare
        For Each btn As ToolStripItem In tsFiltrare.Items
            If Not btn.Tag Is Nothing AndAlso CType(btn, ToolStripButton).Checked AndAlso Not String.IsNullOrEmpty(CType(btn.Tag, TsFiltrareTag)._filtru) Then
                ' Items without a Tag, such as separators, are skipped before the cast, and
                ' buttons with an empty filter add nothing.
                dvwFisiere.RowFilter &= " AND (" & CType(btn.Tag, TsFiltrareTag)._filtru & ")"
            End If
        Next

        Dim coduriStructuri As String = "-1"
        ' Starts at 0 so the IN list stays valid with no checked node.
        Dim coduriNivele As String = "0"

        For Each dr As TreeViewSourceRow In _dtTree.Select("Checked=true")
            coduriStructuri += ", " & dr.codNod

            Select Case dr.Nivel
                ' Tree levels 101 through 999 all map to StructuraMin, so a checked node at level
                ' 150 adds StructuraMin. Other levels are added as they are.
                Case 101 To 999
                    coduriNivele &= ", " & enum_NivelStructuri.StructuraMin
                Case Else
                    coduriNivele &= ", " & dr.Nivel
            End Select
        Next

        'filtrare in functie de structura
        dvwFisiere.RowFilter &= " AND (NivelStructura IN(" & coduriNivele & ") AND NumarFisiere>0)"
    End Sub

    ''' <summary>
    ''' Joins the filters of the checked buttons with AND and skips module buttons. Every checked
    ''' button is cast to TsFiltrareTag, so each one must carry such a tag.
    ''' </summary>
    Private Sub filtrareGridFisiere()
        Dim filtru As String = String.Empty
        For Each btn As ToolStripItem In tsFiltrare.Items
            If TypeOf btn Is ToolStripButton Then
                Dim btnFiltru As ToolStripButton = btn
                If btnFiltru.Checked Then
                    Dim tagButon As TsFiltrareTag = btnFiltru.Tag
                    Select Case tagButon._tipButon
                        Case enum_tipButonFiltrare.Modul
                            Continue For
                        Case Else
                            filtru &= " AND " & CType(btn.Tag, TsFiltrareTag)._filtru
                    End Select
                End If
            End If
        Next
        If Not String.IsNullOrEmpty(filtru) Then
            ' Removes the leading " AND " (five characters), so " AND TipRaport='NC' AND
            ' CategorieRaport='X'" becomes "TipRaport='NC' AND CategorieRaport='X'". An empty
            ' filter shows every row.
            filtru = filtru.Remove(0, 5)
        End If
        dvwFisiere.RowFilter = filtru
    End Sub
#End Region

#Region "Situatii de plata"
    ''' <summary>
    ''' Loads the payment statements for the parent structure into cmbSituatiiPlata and checks them
    ''' against the saved code list.
    ''' </summary>
    Private Sub fillCmbSituatiiPlata()
        Dim dt As New DataTable

        Dim str As String
        Dim nivel As enum_NivelStructuri
        str = "SELECT     Nivel, codStructura" & vbCrLf & _
                  "FROM         Structura" & vbCrLf & _
                  "WHERE     (codStructura = " & _codStructuraParinte & ")"

        ' The parent's level decides the query. A DecontDeviz parent lists only itself, an Obiect
        ' parent lists its children at DecontDeviz level, and any other level throws
        ' NotImplementedException.
        nivel = CLng(utilDB.executeScalar(str))

        Select Case nivel
            Case enum_NivelStructuri.DecontDeviz
                str = "SELECT     codStructura, Denumire, CAST('True' AS Bit) AS Checked" & vbCrLf & _
                          "FROM         Structura" & vbCrLf & _
                          "WHERE     (codStructura = " & _codStructuraParinte & ")"
            Case enum_NivelStructuri.Obiect
                str = "SELECT     codStructura, Denumire, CAST('True' AS Bit) AS Checked" & vbCrLf & _
                        "FROM         Structura" & vbCrLf & _
                        "WHERE     (codParinte = " & _codStructuraParinte & ") AND (Nivel = " & _
                        enum_NivelStructuri.DecontDeviz & ")"
            Case Else
                Throw New NotImplementedException("Caz necunoscut: " & nivel.ToString)
        End Select

        utilDB.FillDataTable(str, dt)

        Dim codS As Long
        For Each dr As DataRow In dt.Select
            codS = Optim.getLongValue(dr.Item("codStructura"))

            ' When no selection is saved, every item is checked. Otherwise an item is checked when
            ' ", " & code & "," occurs in ", " & the saved list & ",". The separators let the first and
            ' last codes match and keep a code from matching a longer one: ", 12, 40," holds ", 40," but not ", 4,".
            cmbSituatiiPlata.Items.Add(New CheckComboBox.CCBoxItem(dr.Item("Denumire").ToString, codS), Not (Not String.IsNullOrEmpty(_coduriSituatiiPlataSelectate) AndAlso Not (", " & _coduriSituatiiPlataSelectate & ",").Contains(", " & codS & ",")))
        Next
    End Sub

    Private Sub cmbSituatiiPlata_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSituatiiPlata.DropDownClosed
        ' The selection is stored first, so _coduriSituatiiPlataSelectate already holds the new
        ' codes when filtrareTree runs.
        salvareLocalSPSelectate()
        filtrareTree()
    End Sub

    Private Sub salvareLocalSPSelectate()
        ' Builds ", a, b" from the checked items' values and passes it to
        ' Optim.stergeVirgulaInitiala before storing it. fillCmbSituatiiPlata matches codes
        ' against this list by their ", " separators, so that format must be kept.
        Dim coduri As String = String.Empty
        For Each item As CheckComboBox.CCBoxItem In cmbSituatiiPlata.CheckedItems
            coduri &= ", " & item.Value
        Next
        Optim.stergeVirgulaInitiala(coduri)
        Me._coduriSituatiiPlataSelectate = coduri
    End Sub
#End Region

#Region "Validare celule grid fisiere"

    Private Sub dgvDosarRaportare_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvDosarRaportare.CellValidating
        ' Only the PaginaStart column is validated. Values that are not numeric, or that round to
        ' a number outside the Integer range, are rejected, and e.Cancel keeps the cell in edit
        ' mode.
        If dgvDosarRaportare.Columns(e.ColumnIndex).Name = dgvtbc_PaginaStart.Name Then
            'Validare valoare Numerica
            If Not IsNumeric(e.FormattedValue) OrElse Math.Round(CDbl(e.FormattedValue)) > Integer.MaxValue OrElse Math.Round(CDbl(e.FormattedValue)) < Integer.MinValue Then
                e.Cancel = True
                Exit Sub
            End If

            'Validare valoare mai mica ca cea din celula precedenta
            Dim intValoare As Integer = CInt(e.FormattedValue.ToString)

            ' A start page may not be lower than the one in the row above, but an equal value is
            ' allowed. With 12 above, 10 is rejected and 12 is accepted.
            If dgvDosarRaportare.Columns(e.ColumnIndex).Name = dgvtbc_PaginaStart.Name AndAlso e.RowIndex > 0 Then
                Dim intValoareRandPrecedent As Integer = CInt(dgvDosarRaportare.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value.ToString)

                If intValoareRandPrecedent > intValoare Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        End If
    End Sub

    Private Sub dgvDosarRaportare_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDosarRaportare.CellValidated
        ' After a valid edit, the rows are renumbered from this cell and saving is enabled.
        If dgvDosarRaportare.Columns(e.ColumnIndex).Name = dgvtbc_PaginaStart.Name Then
            RenumeroteazaCustom(e.RowIndex, e.ColumnIndex)
            SalvareEnabled = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Accentueaza linia pe care se claseaza butonul dreapta al mouse-ului
    ''' </summary>
    Private Sub dgvDosarRaportare_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvDosarRaportare.MouseDown
        'determinare celula cu click-dreapta
        Dim hti As System.Windows.Forms.DataGridView.HitTestInfo = dgvDosarRaportare.HitTest(e.X, e.Y)

        ' A left click on a body cell of the Cuprins column flips its value with Not. Header
        ' clicks have a negative RowIndex and are ignored.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If hti.ColumnIndex >= 0 Then
                If hti.RowIndex >= 0 Then
                    Select Case dgvDosarRaportare.Columns(hti.ColumnIndex).Name
                        Case dgvtbc_Cuprins.Name
                            dgvDosarRaportare.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Value = Not dgvDosarRaportare.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Value
                    End Select

                End If
            End If
        End If

        ' The context menu is chosen on every mouse down, so a right click opens the menu for
        ' where it landed: cmsAntet on column headers and cmsDosarRaportare elsewhere.
        Select Case hti.Type
            Case DataGridViewHitTestType.ColumnHeader
                dgvDosarRaportare.ContextMenuStrip = cmsAntet
            Case Else
                dgvDosarRaportare.ContextMenuStrip = cmsDosarRaportare
        End Select
        'optiuni clic-dreapta
        utilControale.DataGridViewClicDreapta(sender, e)

    End Sub

    ''' <summary>
    ''' Aplica diverse formatari pe linia grid-ului
    ''' </summary>
    Private Sub deseneazaLinie(ByVal rand As DataGridViewRow)
        ' Only the first row's PaginaStart cell is editable. Other rows get a new style object
        ' copied from the cell's style with the read-only background, rather than a change to the
        ' existing style object.
        If rand.Index = 0 Then
            rand.Cells(dgvtbc_PaginaStart.Name).ReadOnly = False
            rand.Cells(dgvtbc_PaginaStart.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            rand.Cells(dgvtbc_PaginaStart.Name).ReadOnly = True
            Dim dcstl As New DataGridViewCellStyle(rand.Cells(dgvtbc_PaginaStart.Name).Style)
            dcstl.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            rand.Cells(dgvtbc_PaginaStart.Name).Style = dcstl
        End If

        ' The icon image is loaded once, while the cell is still empty, from
        ' trvInvestitii.ilstFolder at the index held in colIconNr.
        If rand.Cells(colIcon.Name).Value Is Nothing Then
            rand.Cells(colIcon.Name).Value = trvInvestitii.ilstFolder.Images(CInt(rand.Cells(colIconNr.Name).Value))
        End If

        ' The same colIconNr value picks the row's text color. It is set for both the normal and
        ' the selected state, so the color stays when the row is selected.
        Select Case CInt(rand.Cells(colIconNr.Name).Value)
            Case Fisiere.enum_NivelFisier.NivelInvestitie
                rand.DefaultCellStyle.ForeColor = CuloriTipResursa.Investitie
                rand.DefaultCellStyle.SelectionForeColor = CuloriTipResursa.Investitie
            Case Fisiere.enum_NivelFisier.NivelObiect
                rand.DefaultCellStyle.ForeColor = CuloriTipResursa.Obiect
                rand.DefaultCellStyle.SelectionForeColor = CuloriTipResursa.Obiect
            Case Fisiere.enum_NivelFisier.NivelDeviz
                rand.DefaultCellStyle.ForeColor = CuloriTipResursa.Deviz
                rand.DefaultCellStyle.SelectionForeColor = CuloriTipResursa.Deviz
            Case Fisiere.enum_NivelFisier.NivelDecont
                rand.DefaultCellStyle.ForeColor = CuloriTipResursa.Decont
                rand.DefaultCellStyle.SelectionForeColor = CuloriTipResursa.Decont
            Case Else
                rand.DefaultCellStyle.ForeColor = Color.Black
                rand.DefaultCellStyle.SelectionForeColor = Color.Black
        End Select

        ' codFisier is read from the bound typed row. Only ProgramareFizica and
        ' SituatieafacturiOpis rows get an editable description.
        Dim codFisier As GarneTo.Utilitare.enum_NivelFisier = CType(CType(CType(rand.DataBoundItem, DataRowView).Row, dsDosarRaportare.dtDosarRaportareRow).codFisier, GarneTo.Utilitare.enum_NivelFisier)

        If codFisier = GarneTo.Utilitare.enum_NivelFisier.ProgramareFizica OrElse codFisier = GarneTo.Utilitare.enum_NivelFisier.SituatieafacturiOpis Then
            rand.Cells(colDescriereRaport.Name).ReadOnly = False
            rand.Cells(colDescriereRaport.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            rand.Cells(colDescriereRaport.Name).ReadOnly = True
            ' Read-only descriptions take the back color of the first row's default style.
            rand.Cells(colDescriereRaport.Name).Style.BackColor = dgvDosarRaportare.Rows(0).DefaultCellStyle.BackColor
        End If

    End Sub

    Private Sub dgvRapoarteAtasate_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvDosarRaportare.RowPrePaint

        ' Formatting is reapplied on every prepaint, so any ReadOnly or color settings made
        ' elsewhere are replaced each time the row is drawn.
        If dgvDosarRaportare.RowCount > 0 Then
            'aplicare formatare condition pe linie
            Dim drv As DataGridViewRow = dgvDosarRaportare.Rows(e.RowIndex)

            deseneazaLinie(drv)
        End If
    End Sub

End Class
