' Builds and drives the column-group buttons of the dgvConfigurareSP grid. Standard groups come
' from the rows of _dtGrupuriColoaneConfigurareSP and user sets from registry values, and each
' becomes a ToolStripButton whose Tag holds the list of columns it shows. Clicking a button hides
' the columns of the other buttons, shows its own in order and saves its text to the registry.
' SetVizibilitateColoane_ConfigurareSP undoes the strip merge, rebuilds the buttons, reselects the
' saved one and merges again, and it runs again after the set-up dialog closes.
' ItializareSituatiePlata binds the grid and restores the window size and position.
Option Compare Text

Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Validari
Imports GarneTo.Utilitare.Securitate
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports GarneTo.Utilitare.FisierSiFoldere
Imports GarneTo.Utilitare.Dialoguri
Imports PMClase

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "ConfigurareSP"

    Private Sub Handler_tsConfigurareSP_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
        ' Clicks on items whose names lack either button prefix are ignored, so only column-group
        ' buttons change the grid.
        If e.ClickedItem.Name.StartsWith(_PrefixDenumireButoaneColoane_Standard_ConfigurareSP) Or e.ClickedItem.Name.StartsWith(_PrefixDenumireButoaneColoane_Utilizator_ConfigurareSP) Then
            'butoane Coloane
            Dim _tsbApasat As ToolStripButton = e.ClickedItem
            Dim _itemBara As ToolStripItem
            'unsetCheck pentru toate butoanele - Coloane
            For Each _itemBara In CType(sender, ToolStrip).Items
                If TypeOf _itemBara Is ToolStripButton Then CType(_itemBara, ToolStripButton).Checked = False
            Next
            ' The loop above has just cleared every button in the strip, so toggling here leaves
            ' the clicked button as the only checked one.
            _tsbApasat.Checked = Not _tsbApasat.Checked
            'Setari Vizibilitate
            Dim _coloanaCurenta As DataGridViewColumn
            Dim _pozitieCurenta As Integer
            For Each _itemBara In CType(sender, ToolStrip).Items
                ' Columns of every unchecked group button are hidden, since Visible takes that
                ' button's Checked value, which is False here.
                If (_itemBara.Name.StartsWith(_PrefixDenumireButoaneColoane_Standard_ConfigurareSP) Or _itemBara.Name.StartsWith(_PrefixDenumireButoaneColoane_Utilizator_ConfigurareSP)) AndAlso TypeOf _itemBara Is ToolStripButton AndAlso Not CType(_itemBara, ToolStripButton).Checked Then
                    For Each _coloanaCurenta In CType(CType(_itemBara, ToolStripButton).Tag, List(Of DataGridViewColumn))
                        _coloanaCurenta.Visible = CType(_itemBara, ToolStripButton).Checked
                    Next
                End If
            Next
            'Setari Vizibilitate - Grup Curent
            _pozitieCurenta = getIntegerValue(_dtGrupuriColoaneConfigurareSP.Compute("COUNT(Pozitie)", "NumeGrup='-'"))

            ' Columns of the chosen group are placed one after another starting at the count of
            ' '-' rows; with 3 such rows, its first column gets DisplayIndex 3 and the next 4.
            For Each _coloanaCurenta In CType(_tsbApasat.Tag, List(Of DataGridViewColumn))
                _coloanaCurenta.Visible = _tsbApasat.Checked
                _coloanaCurenta.DisplayIndex = _pozitieCurenta
                _pozitieCurenta += 1
            Next
            ' Header height is recalculated because the set of visible columns, and so the header
            ' text shown, has just changed.
            dgvConfigurareSP.AutoResizeColumnHeadersHeight()

            'salveaza coloana activa in registri
            regKey_DevizD_Value(clsProiecte.getCaleRegistriColoane(enum_TipFereastraInvestitii.ConfigurareSP), "GrupColoaneSelectat_ConfigurareSP") = _tsbApasat.Text
        End If

    End Sub

    Private Sub SetVizibilitateColoane_ConfigurareSP()
        ' The merge is reverted before Clear so the buttons merged into tsConfigurareSP come back
        ' here and are removed. After the rebuild they are merged again. Mono's ToolStrip reverts
        ' only the items of its first merge (others throw), so each set-up's buttons go on a new strip.
        ToolStripManager.RevertMerge(tsConfigurareSP, tsGrupuriColoaneConfigurareSP)
        'sterge itemurile din ToolStrip - GrupuriColoane
        tsGrupuriColoaneConfigurareSP.Items.Clear()
        tsGrupuriColoaneConfigurareSP = New ToolStrip

        'reitializare itemuri in ToolStrips   
        AdaugaButoaneColoane_Standard_ConfigurareSP()
        AdaugaButoaneColoane_Utilizator_ConfigurareSP()

        'ia din registri ultima coloana selectata
        Dim _indexItemClick As Integer = 0
        Dim _strSetareCurenta As String = "" & regKey_DevizD_Value(clsProiecte.getCaleRegistriColoane(enum_TipFereastraInvestitii.ConfigurareSP), "GrupColoaneSelectat_ConfigurareSP").ToString
        Dim _itemCurent As ToolStripButton
        ' Every item on this strip is a ToolStripButton, since both add methods add only buttons.
        ' With Option Compare Text the match is case-insensitive. If nothing matches, index 0
        ' selects the first button; if texts repeat, the last match wins.
        For Each _itemCurent In tsGrupuriColoaneConfigurareSP.Items
            If _itemCurent.Text = _strSetareCurenta Then
                _indexItemClick = tsGrupuriColoaneConfigurareSP.Items.IndexOf(_itemCurent)
            End If
        Next
        ' The saved group is applied through tsConfigurareSP_ItemClicked as though it had been
        ' clicked, before the strip is merged into tsConfigurareSP.
        tsConfigurareSP_ItemClicked(tsGrupuriColoaneConfigurareSP, New System.Windows.Forms.ToolStripItemClickedEventArgs(tsGrupuriColoaneConfigurareSP.Items(_indexItemClick)))
        ToolStripManager.Merge(tsGrupuriColoaneConfigurareSP, tsConfigurareSP)
    End Sub

    Private Sub AdaugaButoaneColoane_Standard_ConfigurareSP()
        ' Rows with NumeGrup '-' are left out, and sorting by Pozitie fixes the order in which
        ' buttons are created and columns are added to each list.
        Dim _drGrupuriColoaneSelectate() As DataRow = _dtGrupuriColoaneConfigurareSP.Select("NumeGrup<>'-'", "Pozitie")
        Dim _grupColoaneCurent As dsMeniuInvestitii.GrupuriColoaneRow
        Dim _coloanaCurenta As DataGridViewColumn
        For i As Integer = 0 To _drGrupuriColoaneSelectate.Length - 1
            _grupColoaneCurent = _drGrupuriColoaneSelectate(i)
            'creeaza buton
            _coloanaCurenta = dgvConfigurareSP.Columns(_grupColoaneCurent.Denumire)
            ' The field named after the ConfigurareSP window type decides each column's mode: '-'
            ' hides it and gives it no button, 'E' makes it editable, 'R' read-only, and any other
            ' value leaves ReadOnly as it was.
            Select Case _grupColoaneCurent(enum_TipFereastraInvestitii.ConfigurareSP.ToString).ToString
                Case "-"
                    _coloanaCurenta.Visible = False
                    Continue For
                Case "E"
                    _coloanaCurenta.ReadOnly = False
                Case "R"
                    _coloanaCurenta.ReadOnly = True
            End Select

            'stabileste pozitie buton
            Dim _numeButonColoane As String = _PrefixDenumireButoaneColoane_Standard_ConfigurareSP & _grupColoaneCurent.NumeGrup.Replace(" ", "_")

            ' Looking the button up by name makes all rows of one group share a single button. For
            ' group "Pret Total" the name is the prefix plus "Pret_Total".
            Dim _tsbColoaneGrupCurent As ToolStripButton = tsGrupuriColoaneConfigurareSP.Items.Item(_numeButonColoane)
            If _tsbColoaneGrupCurent Is Nothing Then
                'adauga un toolstripbutton
                _tsbColoaneGrupCurent = New ToolStripButton
                _tsbColoaneGrupCurent.AutoSize = True
                _tsbColoaneGrupCurent.DisplayStyle = ToolStripItemDisplayStyle.Text
                _tsbColoaneGrupCurent.Name = _numeButonColoane
                ' When text is shown or bars are at least 32 high, spaces become line breaks, so
                ' "Pret Total" shows on two lines. The saved registry text then holds those breaks
                ' too.
                _tsbColoaneGrupCurent.Text = IIf(SetariFormatare.AfiseazaTextButonBara Or SetariFormatare.InaltimeButonBara >= 32, _grupColoaneCurent.NumeGrup.Replace(" ", vbCrLf), _grupColoaneCurent.NumeGrup).ToString
                _tsbColoaneGrupCurent.Visible = True
                _tsbColoaneGrupCurent.Tag = New List(Of DataGridViewColumn) 'lista de coloane care apartin butonului

                'adauga iteme in ToolStrips
                tsGrupuriColoaneConfigurareSP.Items.Add(_tsbColoaneGrupCurent)
            End If

            'adauga coloana in lista de coloane
            CType(_tsbColoaneGrupCurent.Tag, List(Of DataGridViewColumn)).Add(_coloanaCurenta)
        Next
    End Sub

    Private Sub AdaugaButoaneColoane_Utilizator_ConfigurareSP()
        Dim _dtSetariColoane As New dsMeniuInvestitii.SetariUtilizatorDataTable
        clsProiecte.FilldtSetariColoaneUtilizator(enum_TipFereastraInvestitii.ConfigurareSP, _dtSetariColoane)
        ' Each settings row always gets a new button, with no lookup by name, ordered by Pozitie.
        For Each _linieSetari As dsMeniuInvestitii.SetariUtilizatorRow In _dtSetariColoane.Select("", "Pozitie")
            Dim _numeButonColoane As String = (_PrefixDenumireButoaneColoane_Utilizator_ConfigurareSP & _linieSetari.NumeRegistru)

            Dim _tsbColoaneGrupCurent As New ToolStripButton
            _tsbColoaneGrupCurent.AutoSize = True
            _tsbColoaneGrupCurent.DisplayStyle = ToolStripItemDisplayStyle.Text
            _tsbColoaneGrupCurent.Name = _numeButonColoane
            _tsbColoaneGrupCurent.Text = _linieSetari.Denumire
            _tsbColoaneGrupCurent.Visible = True
            _tsbColoaneGrupCurent.Tag = New List(Of DataGridViewColumn) 'lista de coloane care apartin butonului

            'adauga iteme in ToolStrips
            tsGrupuriColoaneConfigurareSP.Items.Add(_tsbColoaneGrupCurent)

            'dtOrder
            Dim _dtOrder As New dsMeniuInvestitii.ColoaneOrdonareDataTable
            Dim _valoareRegistru As String
            Dim _numeColoana As String
            Dim _pozitieColoana As Integer
            ' Each value under this set's registry key describes one column. The value name
            ' carries the position and the column name, and the value itself fills the visibility
            ' flag.
            For Each registryValueObj As ValoriRegistri_DevizD In GetValoriRegistri_DevizD(clsProiecte.getCaleRegistriColoane(enum_TipFereastraInvestitii.ConfigurareSP) + "\" + _linieSetari.NumeRegistru)
                _valoareRegistru = registryValueObj.Nume
                _numeColoana = _valoareRegistru.Substring(clsProiecte.getPrefixSetareColoana(0).Length)
                ' The first three characters give the position, so a name starting "012" sorts as
                ' 12. The column name is whatever follows the length of getPrefixSetareColoana(0).
                _pozitieColoana = CInt(registryValueObj.Nume.Substring(0, 3))
                _dtOrder.AddColoaneOrdonareRow(_pozitieColoana, _numeColoana, registryValueObj.Valoare)
            Next

            'adauga coloane la grup
            Dim _coloana As DataGridViewColumn
            For Each drColoana As dsMeniuInvestitii.ColoaneOrdonareRow In _dtOrder.Select("", "Pozitie")
                _coloana = dgvConfigurareSP.Columns(drColoana.NumeColoana)
                ' Names not found in the grid and entries not marked visible are skipped, so a
                ' user button can end up with an empty column list.
                If Not _coloana Is Nothing AndAlso drColoana.Vizibil Then
                    CType(_tsbColoaneGrupCurent.Tag, List(Of DataGridViewColumn)).Add(_coloana)
                End If
            Next
        Next
    End Sub

    Private Sub Handler_tsbConfigurareGrupuriColoaneConfigurareSP_Click()
        ' The dialog gets the group table itself and is shown modally, so the code below runs only
        ' after it closes.
        Dim _frmConfigurareSeturiColoane As New frmInvestitii_ConfigurareSeturiColoane(_dtGrupuriColoaneConfigurareSP, enum_TipFereastraInvestitii.ConfigurareSP)
        _frmConfigurareSeturiColoane.ShowDialog()
        _frmConfigurareSeturiColoane.Dispose()

        ' The menu XML is reloaded first, then the buttons are rebuilt and the saved group is
        ' reapplied.
        IncarcaXMLMeniu(True)
        SetVizibilitateColoane_ConfigurareSP()
    End Sub

    Private Sub ItializareSituatiePlata(ByVal codSituatiePlata As Long)
        Cursor = Cursors.WaitCursor

        _ConfigurareSP_codSituatiePlata = codSituatiePlata
        ' The grid is set up after the situation code is stored, since that code is kept in a
        ' shared field.
        ConfigurareSP_initGrid()

        SetariFormatare.FormateazaDataGridViewExport(dgvConfigurareSP)
        BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        'incarca datele in grid
        dgvConfigurareSP.AutoGenerateColumns = False 'exclude automatic adaugarea coloanelor la runtime
        dgvConfigurareSP.DataSource = _dtConfigurareSP_DevizeSP

        ' Missing or unreadable size values fall back to 600 by 400.
        Width = getIntegerValue(regKey_DevizD_Value("\Configurare Situatii Plata", "Latime fereastra"), 600)
        Height = getIntegerValue(regKey_DevizD_Value("\Configurare Situatii Plata", "Inaltime fereastra"), 400)
        ' Only the X value is checked. When it holds either marker, the saved position is dropped
        ' and the form opens centred; Y is read without the same check.
        If Not (regKey_DevizD_Value("\Configurare Situatii Plata", "Pozitie pornire X").ToString = noValueString) And _
          Not (regKey_DevizD_Value("\Configurare Situatii Plata", "Pozitie pornire X").ToString = noRegistryString) Then
            Left = getIntegerValue(regKey_DevizD_Value("\Configurare Situatii Plata", "Pozitie pornire X"))
            Top = getIntegerValue(regKey_DevizD_Value("\Configurare Situatii Plata", "Pozitie pornire Y"))
        Else
            StartPosition = FormStartPosition.CenterScreen
        End If

        ' The timer is enabled as the last step, after data binding, sizing and positioning.
        TimerConfigurareSP.Enabled = True
    End Sub

#End Region


End Class
