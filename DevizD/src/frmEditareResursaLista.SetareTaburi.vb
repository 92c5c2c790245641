' Implements the resource editor attached to a single list window. A shared registry keeps at most
' one editor per list window, and getInstance either returns that editor or creates it. When the
' window is activated after the owner has flagged a selection change, MySetup finds the selected
' resource tab and grid on the list window. It then chooses single or multi editing, caches the
' current row's keys and shows the matching tab buttons. afiseazaProprietati builds an editable
' property grid from the list's worksheet definitions. apply writes the ticked properties back to
' the list grid, runs any pending price operation, enables saving on the list and then clears that
' operation. Option Compare Text makes the string comparisons with = and Select Case
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Registry of open editors; each entry is matched to its list window by reference identity of
    ''' _lista, so two different frmLista objects never share an editor.
    ''' </summary>
    Private Shared aaa As New List(Of frmEditareResursaLista)

    Private Shared metodaClasicaLIKE As Boolean = False

    ''' <summary>
    ''' Delegates to the owner list's _tipLista, so it depends on _lista being set by the
    ''' constructor.
    ''' </summary>
    Private ReadOnly Property TipFereastra() As GarneTo.Utilitare.enum_TipEditor
        Get
            Return Lista._tipLista
        End Get
    End Property

    Public ReadOnly Property Lista() As frmLista
        Get
            Return _lista
        End Get
    End Property

    ''' <summary>
    ''' One editor belongs to one list window. The price tables the search grids show are made
    ''' here, and the saved size and position are read on Load.
    ''' </summary>
    Private Sub New(ByVal lista As frmLista)
        InitializeComponent()
        ' Each button's Tag holds its tab page, which rbt_TabSelectat_CheckedChanged selects.
        rbtProprietati.Tag = tbpagProprietati
        rbtAliasuriMultipleSelection.Tag = tbpagAliasuriMultipleSelection
        rbtAliasuriSingleSelection.Tag = tbpagAliasuriSingleSelection
        rbtUtilizare.Tag = tbpagUtilizare
        rbtFraht.Tag = tbpagFraht
        rbtPreturiFavorite.Tag = tbpagPreturiFavorite
        rbtPreturiFurnizori.Tag = tbpagPreturiFurnizori
        rbtPreturiReferinta.Tag = tbpagPreturiReferinta
        rbtPretCalculat.Tag = tppagPretCalculatUtilaj
        _lista = lista
        _tblOferte = New dsConsultaPret.PreturiDataTable
        _tblFavorite = New dsConsultaPret.PreturiFavDataTable
        _tblReferinta = New dsConsultaPret.PreturiRefDataTable
        _tblFraht = New dsConsultaPret.FrahtDataTable
        AddHandler Me.Load, AddressOf frmEditareResursaLista_Load
        AddHandler Me.Activated, AddressOf frmEditareResursaLista_Activated
        ' After InitializeComponent, whose Text assignments would reach them before _lista is set.
        AddHandler txtConsumCarburant.TextChanged, AddressOf txtConsumCarburant_TextChanged
        AddHandler txtCapacitateAuto.TextChanged, AddressOf txtCapacitateAuto_TextChanged
    End Sub

    ''' <summary>
    ''' Linear search by reference over the registry; on a miss a new editor is constructed and
    ''' registered, so repeated calls with the same frmLista return the same form. Example: the
    ''' first call for list A creates and adds editor E, and every later call for A returns E. The
    ''' ByRef parameter is only read.
    ''' </summary>
    Shared Function getInstance(ByRef lista As frmLista) As frmEditareResursaLista
        Dim trb As frmEditareResursaLista = Nothing
        For Each t As frmEditareResursaLista In aaa
            If t._lista Is lista Then
                trb = t
                Exit For
            End If
        Next
        If trb Is Nothing Then
            trb = New frmEditareResursaLista(lista)
            aaa.Add(trb)
        End If
        Return trb
    End Function

    ''' <summary>
    ''' Same reference search as getInstance but with no side effect, so callers can test for an
    ''' editor without constructing a form and running InitializeComponent.
    ''' </summary>
    Shared Function isInstanced(ByVal lista As frmLista) As Boolean
        For Each t As frmEditareResursaLista In aaa
            If t._lista Is lista Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Activated fires on every return of focus, so the expensive reload (setup, tab flag, page
    ''' fill) is gated by the selection flag, while the summaries and grid statistics refresh on
    ''' every activation.
    ''' </summary>
    Private Sub frmEditareResursaLista_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If _selectieSchimbata = True Then
            MySetup()
            ' Set before fillDatelePaginii so the page fill runs in its initialising mode.
            _initializareDateTab = True
            fillDatelePaginii(tabDeschidereExtern._neschimbat)
        End If
        afiseazaSumareCurenteWindoc()

        AfizeazaStatisticiGrid()
    End Sub

    ''' <summary>
    ''' The owner sets this to ask for a full reload on the next activation of this editor.
    ''' </summary>
    Public Property SchimbareSelectie() As Boolean
        Get
            Return _selectieSchimbata
        End Get
        Set(ByVal value As Boolean)
            _selectieSchimbata = value
        End Set
    End Property

    ''' <summary>
    ''' Matches the list's selected tab index against the index of each known tab page. If no page
    ''' matches, nothing is changed and the previous grid and mode stay in effect. Every branch has
    ''' the same shape: pick the grid, set the resource type, choose Multi or Single, then set the
    ''' visible tab buttons for that type.
    ''' </summary>
    Private Sub MySetup()
        Dim indexSelectat As Integer = _lista.tcListaResurse.SelectedIndex
        If indexSelectat = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabMateriale) Then
            _dgv = _lista.dgvListaPreturiMateriale
            _tipResursa = enum_tabDeschisListaResurse.Materiale
            ' More than one selected row means Multi, and the cached keys are left untouched. With
            ' one or zero selected rows the Single branch reads CurrentRow's bound DataRowView, so
            ' a current row bound to a DataRowView is required. Example: 3 selected rows give
            ' Multi; 1 selected row gives Single on that row.
            If _dgv.SelectedRows.Count > 1 Then
                _editareResursa = enum_TipEditareGrid.Multi
            Else
                Dim rwResursa As dsListaPreturi.MaterialeRow = DirectCast(DirectCast(_dgv.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, _
                                                                          dsListaPreturi.MaterialeRow)
                _editareResursa = enum_TipEditareGrid.Single
                ' These cached fields identify the single resource that the price pages work on.
                _codResursaCurenta = rwResursa.codResursa
                _codCurent = rwResursa.Cod
                _denumireAlternativaCurenta = rwResursa.DenumireAlternativa
                _umCurent = rwResursa.UM
                _codSursa = rwResursa.codSursa
            End If
            setareTaburiMaterial()
        ElseIf indexSelectat = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabManopera) Then
            _dgv = _lista.dgvListaPreturiManopera
            _tipResursa = enum_tabDeschisListaResurse.Manopera
            If _dgv.SelectedRows.Count > 1 Then
                _editareResursa = enum_TipEditareGrid.Multi
            Else
                Dim rwResursa As dsListaPreturi.ManoperaRow = DirectCast(DirectCast(_dgv.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, _
                                                                          dsListaPreturi.ManoperaRow)
                _editareResursa = enum_TipEditareGrid.Single
                _codResursaCurenta = rwResursa.codResursa
                _codCurent = rwResursa.Cod
                _denumireAlternativaCurenta = rwResursa.DenumireAlternativa
                _umCurent = rwResursa.UM
                _codSursa = rwResursa.codSursa
            End If
            setareTaburiManopera()
        ElseIf indexSelectat = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj) Then
            _dgv = _lista.dgvListaPreturiUtilaj
            _tipResursa = enum_tabDeschisListaResurse.Utilaje
            If _dgv.SelectedRows.Count > 1 Then
                _editareResursa = enum_TipEditareGrid.Multi
            Else
                Dim rwResursa As dsListaPreturi.UtilajRow = DirectCast(DirectCast(_dgv.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, _
                                                                          dsListaPreturi.UtilajRow)
                _editareResursa = enum_TipEditareGrid.Single
                _codResursaCurenta = rwResursa.codResursa
                _codCurent = rwResursa.Cod
                _denumireAlternativaCurenta = rwResursa.DenumireAlternativa
                _umCurent = rwResursa.UM
                _codSursa = rwResursa.codSursa
            End If
            setareTaburiUtilaj()
        ElseIf indexSelectat = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabTransport) Then
            _dgv = _lista.dgvListaPreturiTransport
            _tipResursa = enum_tabDeschisListaResurse.Transporturi
            If _dgv.SelectedRows.Count > 1 Then
                _editareResursa = enum_TipEditareGrid.Multi
            Else
                Dim rwResursa As dsListaPreturi.TransportRow = DirectCast(DirectCast(_dgv.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, _
                                                                          dsListaPreturi.TransportRow)
                _editareResursa = enum_TipEditareGrid.Single
                _codResursaCurenta = rwResursa.codResursa
                _codCurent = rwResursa.Cod
                _denumireAlternativaCurenta = rwResursa.DenumireAlternativa
                _umCurent = rwResursa.UM
                _codSursa = rwResursa.codSursa
            End If
            setareTaburiTransport()
        ElseIf indexSelectat = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabFraht) Then
            _dgv = _lista.dgvListaPreturiFraht
            _tipResursa = enum_tabDeschisListaResurse.Fraht
            If _dgv.SelectedRows.Count > 1 Then
                _editareResursa = enum_TipEditareGrid.Multi
            Else
                Dim rwResursa As dsListaPreturi.MaterialeRow = DirectCast(DirectCast(_dgv.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, _
                                                                          dsListaPreturi.MaterialeRow)
                _editareResursa = enum_TipEditareGrid.Single
                _codResursaCurenta = rwResursa.codResursa
                _codCurent = rwResursa.Cod
                _denumireAlternativaCurenta = rwResursa.DenumireAlternativa
                _umCurent = rwResursa.UM
                _codSursa = rwResursa.codSursa
            End If
            setareTaburiFraht()
        End If
    End Sub

    ''' <summary>
    ''' Multi hides every tab button except Proprietati and checks Proprietati, whose Tag selects
    ''' the properties page. It shows the tick column dgvtbcBifat and clears the title, which
    ''' adaugaLinie only fills in Single mode. Single shows the supplier, favourite, reference and
    ''' usage buttons and hides the tick column.
    ''' </summary>
    Private Sub setareTaburiMaterial()
        If _editareResursa = enum_TipEditareGrid.Multi Then
            Me.rbtPreturiFurnizori.Visible = False
            Me.rbtPreturiFavorite.Visible = False
            Me.rbtPreturiReferinta.Visible = False
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = False
            Me.rbtPretCalculat.Visible = False
            Me.rbtProprietati.Checked = True
            Me.dgvtbcBifat.Visible = True
            Me.lblTitlu.Text = ""
        End If
        If _editareResursa = enum_TipEditareGrid.Single Then
            Me.rbtPreturiFurnizori.Visible = True
            ' The supplier button's label is shared with machinery; this swaps the word back for
            ' materials, mirroring the reverse Replace in setareTaburiUtilaj.
            Me.rbtPreturiFurnizori.Text = Me.rbtPreturiFurnizori.Text.Replace("utilaje", "materiale")
            Me.rbtPreturiFavorite.Visible = True
            Me.rbtPreturiReferinta.Visible = True
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = True
            Me.rbtPretCalculat.Visible = False
            Me.dgvtbcBifat.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Labour has no supplier prices, so in Single mode only the favourite, reference and usage
    ''' buttons are added to Proprietati.
    ''' </summary>
    Private Sub setareTaburiManopera()
        If _editareResursa = enum_TipEditareGrid.Multi Then
            Me.rbtPreturiFurnizori.Visible = False
            Me.rbtPreturiFavorite.Visible = False
            Me.rbtPreturiReferinta.Visible = False
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = False
            Me.rbtPretCalculat.Visible = False
            Me.rbtProprietati.Checked = True
            Me.dgvtbcBifat.Visible = True
            Me.lblTitlu.Text = ""
        End If
        If _editareResursa = enum_TipEditareGrid.Single Then
            Me.rbtPreturiFurnizori.Visible = False
            Me.rbtPreturiFavorite.Visible = True
            Me.rbtPreturiReferinta.Visible = True
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = True
            Me.rbtPretCalculat.Visible = False
            Me.dgvtbcBifat.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same Multi layout as the other types; in Single mode machinery shows supplier, favourite,
    ''' reference and usage.
    ''' </summary>
    Private Sub setareTaburiUtilaj()
        If _editareResursa = enum_TipEditareGrid.Multi Then
            Me.rbtPreturiFurnizori.Visible = False
            Me.rbtPreturiFavorite.Visible = False
            Me.rbtPreturiReferinta.Visible = False
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = False
            Me.rbtPretCalculat.Visible = False
            Me.rbtProprietati.Checked = True
            Me.dgvtbcBifat.Visible = True
            Me.lblTitlu.Text = ""
        End If
        If _editareResursa = enum_TipEditareGrid.Single Then
            Me.rbtPreturiFurnizori.Visible = True
            ' Replace works on the current text, so repeated calls change nothing further. The
            ' materials setup restores it.
            Me.rbtPreturiFurnizori.Text = Me.rbtPreturiFurnizori.Text.Replace("materiale", "utilaje")
            Me.rbtPreturiFavorite.Visible = True
            Me.rbtPreturiReferinta.Visible = True
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = True
            Me.rbtPretCalculat.Visible = True
            ' This assignment comes after the one above it, so the calculated-price button ends up
            ' hidden.
            Me.rbtPretCalculat.Visible = False
            Me.dgvtbcBifat.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike the three setups above, this one never sets rbtPretCalculat, so that button keeps
    ''' whatever visibility the previous setup left.
    ''' </summary>
    Private Sub setareTaburiTransport()
        If _editareResursa = enum_TipEditareGrid.Multi Then
            Me.rbtPreturiFurnizori.Visible = False
            Me.rbtPreturiFavorite.Visible = False
            Me.rbtPreturiReferinta.Visible = False
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = False
            Me.rbtProprietati.Checked = True
            Me.dgvtbcBifat.Visible = True
            Me.lblTitlu.Text = ""
        End If
        If _editareResursa = enum_TipEditareGrid.Single Then
            Me.rbtPreturiFurnizori.Visible = False
            Me.rbtPreturiFavorite.Visible = True
            Me.rbtPreturiReferinta.Visible = True
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = True
            Me.dgvtbcBifat.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' In Single mode freight shows only the freight button beside Proprietati; as with transport,
    ''' rbtPretCalculat is left as it was.
    ''' </summary>
    Private Sub setareTaburiFraht()
        If _editareResursa = enum_TipEditareGrid.Multi Then
            Me.rbtPreturiFurnizori.Visible = False
            Me.rbtPreturiFavorite.Visible = False
            Me.rbtPreturiReferinta.Visible = False
            Me.rbtFraht.Visible = False
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = False
            Me.rbtProprietati.Checked = True
            Me.dgvtbcBifat.Visible = True
            Me.lblTitlu.Text = ""
        End If
        If _editareResursa = enum_TipEditareGrid.Single Then
            Me.rbtPreturiFurnizori.Visible = False
            Me.rbtPreturiFavorite.Visible = False
            Me.rbtPreturiReferinta.Visible = False
            Me.rbtFraht.Visible = True
            Me.rbtAliasuriSingleSelection.Visible = False
            Me.rbtAliasuriMultipleSelection.Visible = False
            Me.rbtUtilizare.Visible = False
            Me.dgvtbcBifat.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the property grid from scratch for the current resource type. Each type's worksheet
    ''' on frmLista describes its properties, and values are always taken from _dgv.CurrentRow,
    ''' including in Multi mode. A type not listed leaves the grid empty.
    ''' </summary>
    Private Sub afiseazaProprietati()
        dgvProprietati.Rows.Clear()
        Select Case _tipResursa
            Case enum_tabDeschisListaResurse.Materiale
                Dim rowGridProprietateMaterial As DataGridViewRow = _dgv.CurrentRow
                For Each rowProprietateMaterial As CarlosAg.ExcelXmlWriter.WorksheetRow In frmLista.sheetMaterial.Table.Rows
                    adaugaLinie(rowProprietateMaterial, rowGridProprietateMaterial)
                Next
            Case enum_tabDeschisListaResurse.Manopera
                Dim rowGridProprietateManopera As DataGridViewRow = _dgv.CurrentRow
                For Each rowProprietateManopera As CarlosAg.ExcelXmlWriter.WorksheetRow In frmLista.sheetManopera.Table.Rows
                    adaugaLinie(rowProprietateManopera, rowGridProprietateManopera)
                Next
            Case enum_tabDeschisListaResurse.Utilaje
                Dim rowGridProprietateUtilaj As DataGridViewRow = _dgv.CurrentRow
                For Each rowProprietateUtilaj As CarlosAg.ExcelXmlWriter.WorksheetRow In frmLista.sheetUtilaj.Table.Rows
                    adaugaLinie(rowProprietateUtilaj, rowGridProprietateUtilaj)
                Next

            Case enum_tabDeschisListaResurse.Transporturi
                Dim rowGridProprietateTransport As DataGridViewRow = _dgv.CurrentRow
                For Each rowProprietateTransport As CarlosAg.ExcelXmlWriter.WorksheetRow In frmLista.sheetTransport.Table.Rows
                    adaugaLinie(rowProprietateTransport, rowGridProprietateTransport)
                Next
            Case enum_tabDeschisListaResurse.Fraht
                Dim rowGridProprietateFraht As DataGridViewRow = _dgv.CurrentRow
                For Each rowProprietateFraht As CarlosAg.ExcelXmlWriter.WorksheetRow In frmLista.sheetFraht.Table.Rows
                    adaugaLinie(rowProprietateFraht, rowGridProprietateFraht)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' The worksheet row r describes one property. Its cell 0 is the display label, cell 1 is the
    ''' list grid column name and cell _lista.nrCol is a flag. Only rows flagged "E" (any case)
    ''' become editor rows. Column 3 of the new row gets a fresh cell of the same kind as the source
    ''' cell, holding a copy of its value.
    ''' </summary>
    Private Sub adaugaLinie(ByVal r As CarlosAg.ExcelXmlWriter.WorksheetRow, ByVal row As DataGridViewRow)
        If r.Cells(_lista.nrCol).Data.Text = "E" Then
            Dim dgvr As DataGridViewRow = dgvProprietati.Rows(dgvProprietati.Rows.Add)
            ' The source cell is looked up by the column name in cell 1; a kind not matched by any
            ' branch leaves column 3 as the grid's default cell.
            If (TypeOf (row.Cells(r.Cells(1).Data.Text)) Is GarneTo.Utilitare.DataGridViewDateTimePickerCell) Then
                Dim dtp As New GarneTo.Utilitare.DataGridViewDateTimePickerCell
                dtp.Value = row.Cells(r.Cells(1).Data.Text).Value
                dtp.ReadOnly = False
                dgvr.Cells(3) = dtp
                ' Values can only be edited when one resource is shown, since in Multi mode they
                ' come from the current row alone.
                dtp.ReadOnly = _editareResursa <> enum_TipEditareGrid.Single
            ElseIf (TypeOf (row.Cells(r.Cells(1).Data.Text)) Is DataGridViewTextBoxCell) Then
                Dim txt As New DataGridViewTextBoxCell
                txt.Value = row.Cells(r.Cells(1).Data.Text).Value
                txt.ReadOnly = False
                dgvr.Cells(3) = txt
                txt.ReadOnly = _editareResursa <> enum_TipEditareGrid.Single

            ElseIf (TypeOf (row.Cells(r.Cells(1).Data.Text)) Is DataGridViewCheckBoxCell) Then
                Dim chk As New DataGridViewCheckBoxCell

                ' Converted through Optim.getBoolValue, so the check box receives a Boolean rather
                ' than the raw cell value.
                chk.Value = GarneTo.Utilitare.Optim.getBoolValue(row.Cells(r.Cells(1).Data.Text).Value)
                chk.ReadOnly = False
                dgvr.Cells(3) = chk
                chk.ReadOnly = _editareResursa <> enum_TipEditareGrid.Single

            ElseIf (TypeOf (row.Cells(r.Cells(1).Data.Text)) Is DataGridViewComboBoxCell) Then
                Dim combo As New DataGridViewComboBoxCell
                ' The combo gets the source cell's data source and members, so it offers the same
                ' choices and maps the same value.
                Dim dcFilter As DataGridViewComboBoxCell = row.Cells(r.Cells(1).Data.Text)
                combo.DataSource = dcFilter.DataSource
                combo.DisplayMember = dcFilter.DisplayMember
                combo.ValueMember = dcFilter.ValueMember
                combo.Value = dcFilter.Value
                combo.ReadOnly = False
                dgvr.Cells(3) = combo
                combo.ReadOnly = _editareResursa <> enum_TipEditareGrid.Single
            End If
            ' Column 0 keeps the grid column name that apply writes to, and column 1 is the apply
            ' tick. That tick defaults to on in Single mode and off in Multi mode, so in Multi
            ' mode each property must be ticked before it is copied.
            dgvr.Cells(0).Value = r.Cells(1).Data.Text
            dgvr.Cells(1).Value = _editareResursa = enum_TipEditareGrid.Single
            Dim bifat As String = r.Cells(0).Data.Text
            dgvr.Cells(2).Value = bifat
            If _editareResursa = enum_TipEditareGrid.Single Then
                ' Builds the title from the name and the unit. Denumire must come before UM in the
                ' worksheet, otherwise the UM suffix is lost when Denumire overwrites the text.
                ' Example: Denumire "Ciment" then UM "kg" gives "Ciment (kg)".
                Select Case dgvr.Cells(2).Value.ToString()
                    Case "Denumire"
                        lblTitlu.Text = dgvr.Cells(3).Value.ToString
                    Case "UM"
                        lblTitlu.Text &= " (" & dgvr.Cells(3).Value.ToString & ")"
                End Select
            End If
        End If
        ' Runs for every worksheet row, flagged or not, because a freshly built grid holds only
        ' unchanged values.
        btnApply.Enabled = False
    End Sub

    ''' <summary>
    ''' Any edit of the name means there is something to apply.
    ''' </summary>
    Private Sub txtDenumire_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Apply is disabled again only when apply reports success; an exception leaves it enabled.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If apply() Then
            btnApply.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Single mode copies each ticked property value to the current list row's column of the same
    ''' name. It then runs the pending price operation for the resource type and rebuilds the
    ''' property grid. Multi mode copies ticked values to every selected row. Both paths then enable
    ''' saving on the owner list and clear the pending operation. Every path that completes returns
    ''' True.
    ''' </summary>
    Private Function apply() As Boolean
        Select Case _editareResursa
            Case enum_TipEditareGrid.Single
                Dim rowProprietatiGrid As DataGridViewRow = _dgv.CurrentRow
                For Each rowProprietate As DataGridViewRow In dgvProprietati.Rows
                    If Optim.getBoolValue(rowProprietate.Cells(1).Value) = True Then
                        rowProprietatiGrid.Cells(rowProprietate.Cells(0).Value.ToString).Value = rowProprietate.Cells(3).Value
                    End If
                Next
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.Materiale
                        ' _operatiePretCurenta records which price page staged a change; only the
                        ' operations relevant to each resource type are dispatched, and any other
                        ' value does nothing.
                        Select Case _operatiePretCurenta._op
                            Case OperatiePret.tipOperatie.Oferte
                                executaOperatiePretOferteMaterial()
                            Case OperatiePret.tipOperatie.Favorite
                                executaOperatiePretFavoriteMaterial()
                            Case OperatiePret.tipOperatie.Referinta
                                executaOperatiePretReferintaMaterial()
                            Case OperatiePret.tipOperatie.Fraht
                                executaOperatieFraht()
                            Case Else
                        End Select
                    Case enum_tabDeschisListaResurse.Manopera
                        Select Case _operatiePretCurenta._op
                            Case OperatiePret.tipOperatie.Favorite
                                executaOperatiePretFavoriteManopera()
                            Case OperatiePret.tipOperatie.Referinta
                                executaOperatiePretReferintaManopera()
                            Case Else
                        End Select
                    Case enum_tabDeschisListaResurse.Utilaje
                        Select Case _operatiePretCurenta._op
                            Case OperatiePret.tipOperatie.Referinta
                                executaOperatiePretReferintaUtilaj()
                            Case OperatiePret.tipOperatie.Oferte
                                executaOperatiePretOferteUtilaj()
                            Case OperatiePret.tipOperatie.Favorite
                                executaOperatiePretFavoriteUtilaj()
                            Case Else
                                ' With no pending operation, the computed price is applied only
                                ' when its page is the selected tab; the names are compared
                                ' case-insensitively.
                                If tcCaracteristici.SelectedTab.Name = tppagPretCalculatUtilaj.Name Then
                                    executaOperatiePretCalculatUtilaj()
                                End If
                        End Select
                    Case enum_tabDeschisListaResurse.Transporturi
                        Select Case _operatiePretCurenta._op
                            Case OperatiePret.tipOperatie.Referinta
                                executaOperatiePretReferintaTransport()
                            Case OperatiePret.tipOperatie.Favorite
                                executaOperatiePretFavoritTransport()
                            Case Else
                                If tcCaracteristici.SelectedTab.Name = tppagPretCalculatTRA.Name Then
                                    executaOperatiePretCalculatTransport()
                                End If
                        End Select
                    Case enum_tabDeschisListaResurse.Fraht
                        Select Case _operatiePretCurenta._op
                            Case OperatiePret.tipOperatie.Fraht
                                executaOperatieFraht()
                            Case Else
                                ' The freight case tests the same calculated-price page as
                                ' machinery.
                                If tcCaracteristici.SelectedTab.Name = tppagPretCalculatUtilaj.Name Then
                                    executaOperatiePretCalculatFraht()
                                End If
                        End Select
                End Select
                ' Rebuilding shows the values as they now stand in the list row and, through
                ' adaugaLinie, disables Apply again.
                afiseazaProprietati()
            Case enum_TipEditareGrid.Multi
                ProgressBar1.Visible = True

                ' One progress step per pair of selected row and property row. Example: 4 selected
                ' rows and 10 properties give a maximum of 40, reached on the last inner step. If
                ' either count is zero the maximum is 0 and the loops do nothing.
                ProgressBar1.Maximum = _dgv.SelectedRows.Count * dgvProprietati.Rows.Count
                Dim crtProgress As Integer = 0
                For Each row As DataGridViewRow In _dgv.SelectedRows
                    For Each rowProprietate As DataGridViewRow In dgvProprietati.Rows
                        crtProgress += 1
                        ProgressBar1.Value = crtProgress
                        ' Forces a repaint on each step so the progress bar moves while this loop
                        ' holds the UI thread.
                        Me.Refresh()
                        ' Only ticked properties are written; unticked rows leave every selected
                        ' row's column unchanged.
                        If Optim.getBoolValue(rowProprietate.Cells(1).Value) = True Then
                            row.Cells(rowProprietate.Cells(0).Value.ToString).Value = rowProprietate.Cells(3).Value
                        End If
                    Next
                Next
                ProgressBar1.Visible = False
            Case Else
        End Select
        ' Changes go only into the list grid here; the owner's save button must be used to persist
        ' them.
        _lista.EnableBtnSalvare()
        ' Resetting to Nimic with code 0 stops the next apply from repeating the same price
        ' operation.
        _operatiePretCurenta._op = OperatiePret.tipOperatie.Nimic
        _operatiePretCurenta._cod = 0
        Return True
    End Function


End Class
