' Wires the price-list form's menus, toolbar and grids to shared helpers, across five tabs:
' materials, labour, equipment, transport and freight. Characteristics menu items and grid events
' all call populeazaCaracteristici, each with a flag and the tab of frmEditareResursaLista to
' open. The toolbar search finds the grid behind the selected tab, redraws its rows once per form,
' and then steps up or down through it with clsAddInDeviz.cautareInGrid. Other handlers compute
' each row's percentage share of the total value, write a chosen partner into selected material
' cells, save, refresh, and toggle checkbox cells. Option Compare Text makes every string
' comparison here case-insensitive, including the tab-name Select Case blocks and the search
' placeholder check.
Option Compare Text

Imports GarneTo.Utilitare
Imports ConstructPM.Clase.PM

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Becomes True after the first full row redraw, and nothing here clears it. While it stays
    ''' True, every later search skips the redraw. There is one flag for the whole form, not one per
    ''' grid, so after one grid is redrawn the other tabs' grids are skipped too.
    ''' </summary>
    Private _RedesenatLiniiGridCorpDeviz As Boolean

#Region "Caracteristici lista preturi"
    ' material
    Private Sub tsmiCaracteristiciMaterial_OferteReprezentative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciMaterial_OferteReprezentative.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Oferte_reprezentative)
    End Sub
    Private Sub tsmiCaracteristiciMaterial_PreturiDeReferinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciMaterial_PreturiDeReferinta.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Preturi_de_referinta)
    End Sub
    Private Sub tsmiCaracteristiciMaterial_ArticoleDeProvenienta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciMaterial_ArticoleDeProvenienta.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Articole_de_provenienta)
    End Sub

    ' manopera
    Private Sub dgvListaPreturiManopera_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvListaPreturiManopera.KeyUp
        ' Fires on every key release in the grid and is the only kind of call passing False. The
        ' menu items and row-header double-clicks all pass True. _neschimbat is passed wherever no
        ' specific tab is named.
        populeazaCaracteristici(False, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub dgvListaPreturiManopera_RowHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvListaPreturiManopera.RowHeaderMouseDoubleClick
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub tsmiCaracteristiciManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciManopera.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub tsmiCaracteristiciManopera_Modificare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciManopera_Modificare.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Modificare)
    End Sub
    Private Sub tsmiCaracteristiciManopera_PreturiDeReferinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciManopera_PreturiDeReferinta.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Preturi_de_referinta)
    End Sub
    Private Sub tsmiCaracteristiciManopera_PreturiFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciManopera_PreturiFavorite.Click
        ' The favourite-prices item opens the same tab value as representative offers. The
        ' equipment menu below does the same.
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Oferte_reprezentative)
    End Sub
    Private Sub tsmiCaracteristiciManopera_ArticoleDeProvenienta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciManopera_ArticoleDeProvenienta.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Articole_de_provenienta)
    End Sub

    ' utilaj
    Private Sub dgvListaPreturiUtilaj_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvListaPreturiUtilaj.KeyUp
        populeazaCaracteristici(False, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub dgvListaPreturiUtilaj_RowHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvListaPreturiUtilaj.RowHeaderMouseDoubleClick
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub tsmiCaracteristiciUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciUtilaj.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub tsmiCaracteristiciUtilaj_Modificare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciUtilaj_Modificare.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Modificare)
    End Sub
    Private Sub tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje.Click
        ' The equipment suppliers item passes the Furnizori_de_materiale tab value, since it is
        ' the only supplier tab value used in this file.
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Furnizori_de_materiale)
    End Sub
    Private Sub tsmiCaracteristiciUtilaj_PreturiDeReferinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciUtilaj_PreturiDeReferinta.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Preturi_de_referinta)
    End Sub
    Private Sub tsmiCaracteristiciUtilaj_PreturiDeFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciUtilaj_PreturiFavorite.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Oferte_reprezentative)
    End Sub
    Private Sub tsmiCaracteristiciUtilaj_ArticoleDeProvenienta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciUtilaj_ArticoleDeProvenienta.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Articole_de_provenienta)
    End Sub

    ' transport
    Private Sub dgvListaPreturiTransport_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvListaPreturiTransport.KeyUp
        populeazaCaracteristici(False, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub dgvListaPreturiTransport_RowHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvListaPreturiTransport.RowHeaderMouseDoubleClick
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub tsmiCaracteristiciTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciTransport.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub tsmiCaracteristiciTransport_Modificare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciTransport_Modificare.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Modificare)
    End Sub
    Private Sub tsmiCaracteristiciTransport_PreturiDeReferinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciTransport_PreturiDeReferinta.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Preturi_de_referinta)
    End Sub
    Private Sub tsmiCaracteristiciTransport_ArticoleDeProvenienta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciTransport_ArticoleDeProvenienta.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Articole_de_provenienta)
    End Sub

    ' fraht
    Private Sub dgvListaPreturiFraht_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvListaPreturiFraht.KeyUp
        populeazaCaracteristici(False, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub dgvListaPreturiFraht_RowHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvListaPreturiFraht.RowHeaderMouseDoubleClick
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub tsmiCaracteristiciFraht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciFraht.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)
    End Sub
    Private Sub tsmiCaracteristiciFraht_Modificare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciFraht_Modificare.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Modificare)
    End Sub
    Private Sub tsmiCaracteristiciFraht_Fraht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciFraht_Fraht.Click
        ' Only freight has a Fraht tab target. Freight has no favourites, reference prices or
        ' provenance entries here.
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Fraht)
    End Sub

    ''' <summary>
    ''' Remembers the always-on-top checkbox state of the editor instance tied to this form, then
    ''' unchecks it. Call it before Reactivare_AlwaysOnTop_Caracteristici, which relies on the state
    ''' saved here. If no instance exists, the saved value is left unchanged.
    ''' </summary>
    Private Sub Dezactivare_AlwaysOnTop_Caracteristici()
        If frmEditareResursaLista.isInstanced(Me) Then
            _AlwaysOnTop_Caracteristici = frmEditareResursaLista.getInstance(Me).chkAlwaysOnTop.Checked
            frmEditareResursaLista.getInstance(Me).chkAlwaysOnTop.Checked = False
        End If
    End Sub
    Private Sub Reactivare_AlwaysOnTop_Caracteristici()
        ' Restores the checkbox only when it was checked before. A saved False changes nothing, so
        ' an unchecked box stays as the user left it.
        If _AlwaysOnTop_Caracteristici AndAlso frmEditareResursaLista.isInstanced(Me) Then
            frmEditareResursaLista.getInstance(Me).chkAlwaysOnTop.Checked = _AlwaysOnTop_Caracteristici
        End If
    End Sub
#End Region

#Region "Cautare in grid"
    ''' <summary>
    ''' The three search controls follow the toggle button's checked state. Calling the text box's
    ''' Click handler directly clears the placeholder at once, so the user can type without clicking
    ''' into the box first.
    ''' </summary>
    Private Sub tsb___Cautare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCautare.CheckedChanged
        tsb___Cautare___btnAnterior.Visible = tsbtnCautare.Checked
        tsb___Cautare___tstbCautare.Visible = tsbtnCautare.Checked
        tsb___Cautare___btnUrmator.Visible = tsbtnCautare.Checked
        If tsbtnCautare.Checked Then
            tsb___Cautare___tstbCautare.Focus()
            tsb___Cautare___tstbCautare_Click(sender, e)
        End If
    End Sub
    Private Sub tsb___Cautare___tstbCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cautare___tstbCautare.Click
        ' Clears the box only while it still shows the placeholder, so text the user typed
        ' survives later clicks.
        If tsb___Cautare___tstbCautare.Text = "Introduceti criteriul de cautare" Then
            tsb___Cautare___tstbCautare.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' VisibleChanged fires on both show and hide. Each time the search bar reopens, it therefore
    ''' starts with the placeholder and a width of 210 rather than the last criterion.
    ''' </summary>
    Private Sub tsb___Cautare___tstbCautare_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cautare___tstbCautare.VisibleChanged
        tsb___Cautare___tstbCautare.Text = "Introduceti criteriul de cautare"
        tsb___Cautare___tstbCautare.Width = 210
    End Sub
    Private Sub tsb___Cautare___tstbCautare_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsb___Cautare___tstbCautare.KeyDown
        ' Enter searches forward (DOWN), like the Next button. SuppressKeyPress keeps the Enter
        ' key from reaching the text box.
        If e.KeyCode = Keys.Enter Then
            Dim dgv As DataGridView = getCurrentGrid()
            ' redesenare linii
            RedesenareLiniiGridCorpDeviz(dgv)

            ' The three SetAplVolatile values come first, then the grid, the direction and the raw
            ' text box contents. The same argument order is used by all three search triggers.
            clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, dgv, enum_tipIncrenentare.DOWN, tsb___Cautare___tstbCautare.Text)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub tsb___Cautare___btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cautare___btnAnterior.Click
        Dim dgv As DataGridView = getCurrentGrid()
        ' redesenare linii
        RedesenareLiniiGridCorpDeviz(dgv)

        ' UP searches backwards (up the grid) from the current position. DOWN, used by Enter
        ' and Next, searches forwards.
        clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, dgv, enum_tipIncrenentare.UP, tsb___Cautare___tstbCautare.Text)
    End Sub
    Private Sub tsb___Cautare___btnUrmator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cautare___btnUrmator.Click
        Dim dgv As DataGridView = getCurrentGrid()
        ' redesenare linii
        RedesenareLiniiGridCorpDeviz(dgv)

        ' Same call as the Enter key path, so Next and Enter behave identically.
        clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, dgv, enum_tipIncrenentare.DOWN, tsb___Cautare___tstbCautare.Text)
    End Sub

    ''' <summary>
    ''' Walks every row of the given grid through deseneazaLinie, using the category of the selected
    ''' tab. The flag check makes this a one-time cost per form. The dgv passed in comes from
    ''' getCurrentGrid.
    ''' </summary>
    Private Sub RedesenareLiniiGridCorpDeviz(ByVal dgv As DataGridView)
        If _RedesenatLiniiGridCorpDeviz Then Return
        For Each rnd As DataGridViewRow In dgv.Rows
            ' getTipResursaSelectat is re-evaluated for each row. It reads the selected tab every
            ' time, but the result is the same for the whole loop.
            deseneazaLinie(dgv, rnd.Index, getTipResursaSelectat)
        Next
        _RedesenatLiniiGridCorpDeviz = True
    End Sub

    ''' <summary>
    ''' Maps the selected tab to its grid by comparing tab names. A tab not listed here yields
    ''' Nothing.
    ''' </summary>
    Private Function getCurrentGrid() As DataGridView
        Select Case tcListaResurse.SelectedTab.Name
            Case tabMateriale.Name
                Return dgvListaPreturiMateriale
            Case tabManopera.Name
                Return dgvListaPreturiManopera
            Case tabUtilaj.Name
                Return dgvListaPreturiUtilaj
            Case tabTransport.Name
                Return dgvListaPreturiTransport
            Case tabFraht.Name
                Return dgvListaPreturiFraht
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Maps the selected tab to a resource category for row drawing. Freight has no category of its
    ''' own and returns Neprecizat, the same as an unknown tab.
    ''' </summary>
    Private Function getTipResursaSelectat() As enum_TipResursaSelectat
        Select Case tcListaResurse.SelectedTab.Name
            Case tabMateriale.Name
                Return enum_TipResursaSelectat.catMateriale
            Case tabManopera.Name
                Return enum_TipResursaSelectat.catManopera
            Case tabUtilaj.Name
                Return enum_TipResursaSelectat.catUtilaj
            Case tabTransport.Name
                Return enum_TipResursaSelectat.catTransport
            Case tabFraht.Name
                Return enum_TipResursaSelectat.Neprecizat
            Case Else
                Return enum_TipResursaSelectat.Neprecizat
        End Select
    End Function

#End Region

    ''' <summary>
    ''' Stores the weighting flag, then clears and rebuilds the column expressions of the table
    ''' behind the current tab. Materials and freight share _dtMateriale, so both rebuild the
    ''' materials expressions. Any exception is shown in a message box instead of propagating out of
    ''' the event.
    ''' </summary>
    Private Sub tsbtnCalculeazaPonderiPreturi_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCalculeazaPonderiPreturi.CheckStateChanged
        Try
            _CalculeazaPonderi = tsbtnCalculeazaPonderiPreturi.Checked
            Select Case tcListaResurse.SelectedTab.Name
                Case tabMateriale.Name, tabFraht.Name
                    utilEdDev.resetExpressionsTabel(_dtMateriale)
                    setareExpresiiMaterial()
                Case tabManopera.Name
                    utilEdDev.resetExpressionsTabel(_dtManopera)
                    setareExpresiiManopera()
                Case tabUtilaj.Name
                    utilEdDev.resetExpressionsTabel(_dtUtilaj)
                    setareExpresiiUtilaj()
                Case tabTransport.Name
                    utilEdDev.resetExpressionsTabel(_dtTransport)
                    setareExpresiiTransport()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Acts only when the button is not a check-on-click toggle. In that mode each click recomputes
    ''' the weights once, as a one-off command. The expression-based path above is not used here.
    ''' </summary>
    Private Sub tsbtnCalculeazaPonderiPreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCalculeazaPonderiPreturi.Click
        If Not tsbtnCalculeazaPonderiPreturi.CheckOnClick Then
            Select Case tcListaResurse.SelectedTab.Name
                Case tabMateriale.Name
                    ' SUM over the ValoareIn column with an empty filter, so all rows count. Each
                    ' row's Pondere becomes ValoareIn / total × 100. For example, values 50 and
                    ' 150 give a total of 200, so the weights are 25 and 75.
                    Dim ValTot As Decimal = getDecimalValue(_dtMateriale.Compute("SUM(" & _dtMateriale.ValoareInColumn.ColumnName & ")", ""))
                    For Each rnd As dsListaPreturi.MaterialeRow In _dtMateriale.Select
                        If ValTot <> 0 Then
                            rnd.Pondere = rnd.ValoareIn / ValTot * 100
                        Else
                            ' A zero total would divide by zero, so every row's weight is set to
                            ' null instead.
                            rnd.SetPondereNull()
                        End If
                    Next
                Case tabManopera.Name
                    Dim ValTot As Decimal = getDecimalValue(_dtManopera.Compute("SUM(" & _dtManopera.ValoareInColumn.ColumnName & ")", ""))
                    For Each rnd As dsListaPreturi.ManoperaRow In _dtManopera.Select
                        If ValTot <> 0 Then
                            rnd.Pondere = rnd.ValoareIn / ValTot * 100
                        Else
                            rnd.SetPondereNull()
                        End If
                    Next
                Case tabUtilaj.Name
                    Dim ValTot As Decimal = getDecimalValue(_dtUtilaj.Compute("SUM(" & _dtUtilaj.ValoareInColumn.ColumnName & ")", ""))
                    For Each rnd As dsListaPreturi.UtilajRow In _dtUtilaj.Select
                        If ValTot <> 0 Then
                            rnd.Pondere = rnd.ValoareIn / ValTot * 100
                        Else
                            rnd.SetPondereNull()
                        End If
                    Next
                Case tabTransport.Name
                    Dim ValTot As Decimal = getDecimalValue(_dtTransport.Compute("SUM(" & _dtTransport.ValoareInColumn.ColumnName & ")", ""))
                    For Each rnd As dsListaPreturi.TransportRow In _dtTransport.Select
                        If ValTot <> 0 Then
                            rnd.Pondere = rnd.ValoareIn / ValTot * 100
                        Else
                            rnd.SetPondereNull()
                        End If
                    Next
                Case tabFraht.Name
                    ' Freight uses the materials table, summing ValoareFrahtIn and writing
                    ' PondereFraht. The ordinary material weights are left untouched.
                    Dim ValTot As Decimal = getDecimalValue(_dtMateriale.Compute("SUM(" & _dtMateriale.ValoareFrahtInColumn.ColumnName & ")", ""))
                    For Each rnd As dsListaPreturi.MaterialeRow In _dtMateriale.Select
                        If ValTot <> 0 Then
                            rnd.PondereFraht = rnd.ValoareFrahtIn / ValTot * 100
                        Else
                            rnd.SetPondereFrahtNull()
                        End If
                    Next
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shows the dialog modally and disposes it once it closes. There is no Handles clause, so only
    ''' an explicit AddHandler wiring would run this.
    ''' </summary>
    Private Sub tsbtnDataPretulMeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New frmSetariDataFurnizorPretManual
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Turns the numeric keypad's decimal key into the current culture's decimal separator. For
    ''' example, a comma is sent under a culture that writes 3,5. Returning True marks the original
    ''' key as handled, so only the sent separator reaches the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Decimal
                System.Windows.Forms.SendKeys.Send(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

    Private Sub tsmiSelectareFurnizor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSelectareFurnizor.Click
        Dim editField As Integer = 5
        Dim fcc As New frmSelectConfigConsult(editField)
        ' Opens the components form on its partners page. A partner is applied only if the dialog
        ' returns OK and yields a row.
        Dim fca As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        If fca.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim rndv As DataRowView = Nothing
            rndv = fca.Partener
            Dim numeFurnizor As String = ""
            Dim codFurnizor As Long = 0
            If rndv IsNot Nothing Then
                ' Reads the partner's name for display and its code for storage from the returned
                ' row.
                numeFurnizor = rndv.Row("Denumire").ToString
                codFurnizor = CType(rndv.Row("codPartener"), Long)
                ' Always works on the materials grid, whatever tab is selected. It touches only
                ' selected cells bound to Furnizor or FurnizorDecontare, and other selected cells
                ' are skipped.
                For Each rndcel As DataGridViewCell In dgvListaPreturiMateriale.SelectedCells
                    Select Case rndcel.OwningColumn.DataPropertyName
                        Case "Furnizor"
                            ' Furnizor is written for any Oferte list, even in read-only cells.
                            ' For OfertareMateriale it is written only in editable cells, and for
                            ' any other list type the cell is skipped.
                            If Not ((_tipLista = enum_TipEditor.Oferte) Or (_tipLista = enum_TipEditor.OfertareMateriale AndAlso (Not rndcel.ReadOnly))) Then Continue For
                            ' Gets the bound MaterialeRow through the row's DataRowView, so the
                            ' partner code lands in the data table. The displayed name is set
                            ' separately on the next lines.
                            Dim rndMaterial As dsListaPreturi.MaterialeRow = CType(CType(rndcel.OwningRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                            rndMaterial.codPartener = codFurnizor
                            rndcel.Value = numeFurnizor

                        Case "FurnizorDecontare"
                            ' The settlement supplier is written only for Devize lists, and only
                            ' in cells that are not read-only.
                            If Not ((_tipLista = enum_TipEditor.Devize) AndAlso (Not rndcel.ReadOnly)) Then Continue For
                            Dim rndMaterial As dsListaPreturi.MaterialeRow = CType(CType(rndcel.OwningRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                            rndMaterial.codPartenerDecontare = codFurnizor
                            rndcel.Value = numeFurnizor

                    End Select
                Next
            End If
        End If
        ' Both forms are disposed whether or not the dialog returned OK.
        fca.Dispose()
        fcc.Dispose()
    End Sub

    Private Sub tsbUniformizarePreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUniformizarePreturi.Click
        UniformizarePreturi()
    End Sub

    Private Sub tsbtnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalvare.Click
        salvareModificariDacaNuReadOnly(False, bgwSalvare)
    End Sub

    Private Sub tsbtnCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCalcul.Click
        ' Times the full resource refresh, and the measurement is labelled "refresh lista".
        frmWinDocBase.frmCronometru_startCronometrare()
        fillResurse()
        frmWinDocBase.frmCronometru_stopCronometrare("refresh lista")
    End Sub

    ''' <summary>
    ''' Toggles checkbox cells by hand in the equipment, transport and freight grids. Clicks on
    ''' header row or column (index -1) are ignored, as are non-checkbox and read-only cells.
    ''' </summary>
    Private Sub dgvListaPreturi_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvListaPreturiUtilaj.CellContentClick, dgvListaPreturiTransport.CellContentClick, dgvListaPreturiFraht.CellContentClick
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        Dim dgv As DataGridView = CType(sender, DataGridView)
        Dim cel As DataGridViewCell = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
        If Not (TypeOf cel Is DataGridViewCheckBoxCell) Then Exit Sub
        If cel.ReadOnly Then Exit Sub
        ' change value
        If IsDBNull(cel.Value) Then
            ' A DBNull value is first normalised to False, so the toggle on the next line turns an
            ' empty checkbox into True.
            cel.Value = False
        End If
        cel.Value = Not getBoolValue(cel.Value)
    End Sub

    Private Sub dgvListaPreturiMateriale_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvListaPreturiMateriale.CellMouseDown
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        Dim dgv As DataGridView = CType(sender, DataGridView)
        Dim cel As DataGridViewCell = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
    End Sub

End Class
