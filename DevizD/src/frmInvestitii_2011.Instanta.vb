' Handles the lifetime and layout of the investment window form. Shared accessors keep one live
' instance per window kind, and a separate modal copy can be opened to pick a tree node. Panel
' visibility, splitter positions, column widths and the chosen column group are read from and
' written to stored settings whose paths come from clsProiecte for each window kind. Column groups
' become toolbar buttons whose Tag holds the grid columns they cover; they are built from a
' standard group table and from per-user settings, then merged into tsButoaneStandard. Startup is
' deferred: Load only enables a timer whose first tick runs Init, InitGrid and then the settings
' load, and closing saves settings unless the constructor flagged an exit. Option Compare Text
' makes the string comparisons here case-insensitive, such as the saved group name match and the
' "E"/"R" cases.
Option Compare Text

Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region " Singleton "
    ''' <summary>
    ''' A single shared name for the window, the same for every window kind.
    ''' </summary>
    Public Shared ReadOnly Property NumeFereastra() As String
        Get
            Return "investitii"
        End Get
    End Property

    ''' <summary>
    ''' Each window kind has its own shared field, so up to four separate windows can be live at
    ''' once. Asking again for the same kind returns the cached form. The caption is set only when
    ''' the form is created, and any kind not listed returns Nothing, so callers must check the
    ''' result.
    ''' </summary>
    Public Shared Function getInstance(ByVal tipFereastra As enum_TipFereastraInvestitii) As frmInvestitii_2011
        Dim NumeTitlu As String = ""
        Select Case tipFereastra
            Case enum_TipFereastraInvestitii.Ofertare
                ' A closed non-modal form is disposed, so the IsDisposed test makes the next call
                ' build a fresh form instead of returning a dead reference.
                If m_InstanceOferte Is Nothing OrElse m_InstanceOferte.IsDisposed Then
                    m_InstanceOferte = New frmInvestitii_2011(tipFereastra)
                    m_InstanceOferte.Text = NumeTitlu & "Ofertare"
                End If
                Return m_InstanceOferte
            Case enum_TipFereastraInvestitii.Decontari
                If m_InstanceContracte Is Nothing OrElse m_InstanceContracte.IsDisposed Then
                    m_InstanceContracte = New frmInvestitii_2011(tipFereastra)
                    m_InstanceContracte.Text = NumeTitlu & "Decontare"
                End If
                Return m_InstanceContracte
            Case enum_TipFereastraInvestitii.Antemasuratoare
                If m_InstanceAntemasuratoare Is Nothing OrElse m_InstanceAntemasuratoare.IsDisposed Then
                    m_InstanceAntemasuratoare = New frmInvestitii_2011(tipFereastra)
                    m_InstanceAntemasuratoare.Text = NumeTitlu & "Antemasuratoare"
                End If
                Return m_InstanceAntemasuratoare
            Case enum_TipFereastraInvestitii.SabloaneCentralizatoare
                If m_InstanceDevizGeneral Is Nothing OrElse m_InstanceDevizGeneral.IsDisposed Then
                    m_InstanceDevizGeneral = New frmInvestitii_2011(tipFereastra)

                    m_InstanceDevizGeneral.Text = NumeTitlu & "Sabloane centralizatoare"
                End If
                Return m_InstanceDevizGeneral
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Builds its own instance and never touches the shared fields, so it works even while a window
    ''' of the same kind is open. It returns the codNod of the selected node when the dialog ends
    ''' with OK, and 0 on any other result, so 0 doubles as the cancel value.
    ''' </summary>
    Public Shared Function showSelectNodTree(ByVal TipFereastra As enum_TipFereastraInvestitii,
                                             ByVal codStructuraInitial As Int64) As Int64

        Dim frm As New frmInvestitii_2011(TipFereastra)
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.WindowState = FormWindowState.Normal

        ' Only Panel1 of each split is left showing, which reduces the dialog to the side that
        ' holds the tree.
        frm.SplitContainer5.Panel1Collapsed = False
        frm.SplitContainer5.Panel2Collapsed = True

        frm.SplitContainer1.Panel1Collapsed = False
        frm.SplitContainer1.Panel2Collapsed = True

        frm._codStructuraInitial = codStructuraInitial

        ' With the context menu and the button strip removed, the dialog offers only selection and
        ' no editing commands.
        frm.trvInvestitii.ContextMenuStrip = Nothing
        frm.tsButoane.Visible = False

        frm.Text = "Selectati pozitia noua"

        ' The parent of the starting node becomes codParinteTop. For example, with
        ' codStructuraInitial 42, the query reads codParinte of row 42 and passes that value on.
        ' The code is an Int64 joined into the SQL text, so only digits reach the query.
        Dim codParinte As Int64 = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructuraInitial))
        frm.trvInvestitii.codParinteTop = codParinte

        ' ShowDialog blocks until the form closes, and the selected node is read afterwards from
        ' the closed form.
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return frm.trvInvestitii.SelectedDataSourceNode.codNod
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Runs the same null-or-disposed test as getInstance without creating anything. Unknown kinds
    ''' report False.
    ''' </summary>
    Public Shared Function isInstanced(ByVal tipFereastra As enum_TipFereastraInvestitii) As Boolean
        Select Case tipFereastra
            Case enum_TipFereastraInvestitii.Ofertare
                If m_InstanceOferte Is Nothing OrElse m_InstanceOferte.IsDisposed Then
                    Return False
                Else
                    Return True
                End If
            Case enum_TipFereastraInvestitii.Decontari
                If m_InstanceContracte Is Nothing OrElse m_InstanceContracte.IsDisposed Then
                    Return False
                Else
                    Return True
                End If
            Case enum_TipFereastraInvestitii.Antemasuratoare
                If m_InstanceAntemasuratoare Is Nothing OrElse m_InstanceAntemasuratoare.IsDisposed Then
                    Return False
                Else
                    Return True
                End If
            Case enum_TipFereastraInvestitii.SabloaneCentralizatoare
                If m_InstanceDevizGeneral Is Nothing OrElse m_InstanceDevizGeneral.IsDisposed Then
                    Return False
                Else
                    Return True
                End If
            Case Else
                Return False
        End Select
    End Function
#End Region

#Region "SetariFereastra"
    ''' <summary>
    ''' Writes the window state under the settings path for this window kind, and the column widths
    ''' under the columns path.
    ''' </summary>
    Private Sub salvareSetariFereastra()
        clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Tree Vizibil") = tsbtnHideTree.Checked
        ' A splitter distance is saved only while its panel is shown, so hiding a panel leaves the
        ' last stored distance in place for when it is shown again.
        If Not SplitContainer1.Panel1Collapsed Then
            clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Tree Splitter Distance") = SplitContainer1.SplitterDistance
        End If

        clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Proprietati Vizibil") = tsbtnHideProperties.Checked
        If Not SplitContainer2.Panel2Collapsed Then
            clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Proprietati Splitter Distance") = SplitContainer2.SplitterDistance
        End If

        clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Rapoarte Vizibil") = tsbtnHideReports.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Cautare Vizibil") = tsbtnHideCautare.Checked

        Dim colName As String
        ' Widths are keyed by column name plus ".Width". A column that is renamed starts again
        ' from its designer width.
        For Each cl As DataGridViewColumn In dgvInvestitiiStructura.Columns
            colName = cl.Name
            clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegistriColoane(_tipFereastra), colName & ".Width") = cl.Width
        Next

        Dim tsGrupCol As ToolStripButton
        ' The group buttons are merged into tsButoaneStandard. If several are checked, the last one
        ' wins. If none is checked, the stored value is left unchanged.
        For Each tsGrupCol In tsButoaneStandard.Items
            If tsGrupCol.Checked Then
                clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegistriColoane(_tipFereastra), "GrupColoaneSelectat") = tsGrupCol.Text
            End If
        Next

        ' The configuration strip's selection is stored under its own key, so the two group
        ' selections do not overwrite each other.
        For Each tsGrupCol In tsGrupuriColoaneConfigurareSP.Items
            If tsGrupCol.Checked Then
                clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegistriColoane(_tipFereastra), "GrupColoaneSelectat_ConfigurareSP") = tsGrupCol.Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' When a value is missing, the defaults apply: tree shown, properties hidden, reports shown,
    ''' search hidden. seteazaVizibilitatePanouri runs before the splitters are restored, so the
    ''' collapsed tests below see the panel state just loaded.
    ''' </summary>
    Private Sub IncarcareSetariFereastra()
        tsbtnHideTree.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Tree Vizibil"), True)
        tsbtnHideProperties.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Proprietati Vizibil"), False)
        tsbtnHideReports.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Rapoarte Vizibil"), True)
        tsbtnHideCautare.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Cautare Vizibil"), False)
        seteazaVizibilitatePanouri()

        If Not SplitContainer1.Panel1Collapsed Then
            ' Setting SplitterDistance outside the range the current size allows throws. The Try
            ' keeps an out-of-range stored value from stopping the load, and the current distance
            ' is the fallback when no value is stored.
            Try
                SplitContainer1.SplitterDistance = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Tree Splitter Distance"), SplitContainer1.SplitterDistance)
            Catch
            End Try
        End If

        If Not SplitContainer2.Panel2Collapsed Then
            Try
                SplitContainer2.SplitterDistance = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "Proprietati Splitter Distance"), SplitContainer2.SplitterDistance)
            Catch
            End Try
        End If

        ' Each column is made not sortable and given its stored width, or keeps its current width.
        ' The Try per column means one bad value does not skip the columns after it.
        For Each cl As DataGridViewColumn In dgvInvestitiiStructura.Columns
            Try
                cl.SortMode = DataGridViewColumnSortMode.NotSortable
                cl.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegistriColoane(_tipFereastra), cl.Name & ".Width"), cl.Width)
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Builds format strings from the decimal counts in SetariFormatare and applies them by column
    ''' role: quantities, unit prices, totals and the euro rate each use their own count. Weights
    ''' and labour hours use the quantity count, and weight and surcharge columns use a fixed 2
    ''' decimals. Every one of these columns is right-aligned.
    ''' </summary>
    Private Sub SeteazaFormatNumereGrid()
        ' The weight and surcharge format uses a fixed 2 decimals instead of a configurable count.
        Dim sFormatPondere As String = SetariFormatare.getFormatNumere(2)

        Dim sFormatCantitati As String = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        ' Weight deliberately reuses the quantity decimal count, and so does dgcolOreManopera
        ' further down.
        Dim sFormatGreutate As String = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        Dim sFormatCursEuro As String = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCursEuro)
        Dim sFormatPreturi As String = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        Dim sFormatValori As String = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)

        dgcolCantitate.DefaultCellStyle.Format = sFormatCantitati
        dgcolCantitateDemultiplicatoare.DefaultCellStyle.Format = sFormatCantitati

        'preturi
        dgcolValoarePunct.DefaultCellStyle.Format = sFormatPreturi
        dgcolPretUnitarTransportSantier.DefaultCellStyle.Format = sFormatPreturi

        'valori totale cheltuieli directe
        dgcolChDirMaterial.DefaultCellStyle.Format = sFormatValori
        dgcolChDirManopera.DefaultCellStyle.Format = sFormatValori
        dgcolChDirUtilaj.DefaultCellStyle.Format = sFormatValori
        dgcolChDirTransport.DefaultCellStyle.Format = sFormatValori
        dgcolChDir.DefaultCellStyle.Format = sFormatValori
        dgcolPondere.DefaultCellStyle.Format = sFormatPondere
        dgcolValoareRecapitulatie.DefaultCellStyle.Format = sFormatValori
        dgcolMaterialBeneficiar.DefaultCellStyle.Format = sFormatValori

        'valori totale
        dgcolTotalValoareEchipamente.DefaultCellStyle.Format = sFormatValori
        dgcolTotalValoareDevize.DefaultCellStyle.Format = sFormatValori
        dgcolTotalValoare.DefaultCellStyle.Format = sFormatValori
        dgcolTotalTotalOfertat.DefaultCellStyle.Format = sFormatValori
        dgcolTotalRenuntatAnterior.DefaultCellStyle.Format = sFormatValori
        dgcolTotalRenuntat.DefaultCellStyle.Format = sFormatValori
        dgcolTotalRealizatAnterior.DefaultCellStyle.Format = sFormatValori
        dgcolTotalRealizat.DefaultCellStyle.Format = sFormatValori
        dgcolTotalRest.DefaultCellStyle.Format = sFormatValori
        dgcolTotalTotalAdaugat.DefaultCellStyle.Format = sFormatValori
        dgcolTotalGeneral.DefaultCellStyle.Format = sFormatValori

        dgcolValoareEstimata.DefaultCellStyle.Format = sFormatValori
        dgcolCursEuro.DefaultCellStyle.Format = sFormatCursEuro
        dgcolTva.DefaultCellStyle.Format = sFormatValori
        dgcolSporPretMat.DefaultCellStyle.Format = sFormatPondere
        dgcolSporPretMan.DefaultCellStyle.Format = sFormatPondere
        dgcolSporPretUti.DefaultCellStyle.Format = sFormatPondere
        dgcolSporPretTra.DefaultCellStyle.Format = sFormatPondere
        dgcolSporConsumMat.DefaultCellStyle.Format = sFormatPondere
        dgcolSporConsumMan.DefaultCellStyle.Format = sFormatPondere
        dgcolSporConsumUti.DefaultCellStyle.Format = sFormatPondere
        dgcolSporConsumTra.DefaultCellStyle.Format = sFormatPondere
        dgcolSporMat.DefaultCellStyle.Format = sFormatPondere
        dgcolSporMan.DefaultCellStyle.Format = sFormatPondere
        dgcolSporUti.DefaultCellStyle.Format = sFormatPondere
        dgcolSporTra.DefaultCellStyle.Format = sFormatPondere
        dgcolSporPretTransportTRA.DefaultCellStyle.Format = sFormatPondere
        dgcolSporPretTransportFraht.DefaultCellStyle.Format = sFormatPondere
        dgcolSporPretTransportSantier.DefaultCellStyle.Format = sFormatPondere

        dgcolTotalGreutate.DefaultCellStyle.Format = sFormatGreutate
        dgcolOreManopera.DefaultCellStyle.Format = sFormatGreutate

        dgcolCantitate.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolCantitateDemultiplicatoare.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgcolValoarePunct.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolPretUnitarTransportSantier.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgcolChDirMaterial.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolChDirManopera.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolChDirUtilaj.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolChDirTransport.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolChDir.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolPondere.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolValoareRecapitulatie.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolMaterialBeneficiar.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgcolTotalValoareDevize.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalValoareEchipamente.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalValoare.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalTotalOfertat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalRenuntatAnterior.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalRenuntat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalRealizatAnterior.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalRealizat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalRest.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalTotalAdaugat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTotalGeneral.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgcolValoareEstimata.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolCursEuro.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolTva.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgcolSporPretMat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporPretMan.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporPretUti.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporPretTra.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporConsumMat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporConsumMan.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporConsumUti.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporConsumTra.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporMat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporMan.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporUti.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporTra.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporPretTransportTRA.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporPretTransportFraht.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolSporPretTransportSantier.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgcolTotalGreutate.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgcolOreManopera.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Rebuilds every group button and then reapplies the saved group. If no button's text matches
    ''' the saved name, index stays 0 and the first button is chosen. If several match, the last one
    ''' wins.
    ''' </summary>
    Private Sub SetVizibilitateColoane()
        ' The merge moved the group buttons into tsButoaneStandard. Reverting first returns them
        ' to tsGrupuriColoane, so Clear removes them all before the rebuild. The merge is redone
        ' at the end. The strip merged in is named: Mono's one-argument form throws while nothing
        ' is merged yet, and Mono's ToolStrip reverts only the items of its first merge (others
        ' throw), so each rebuild's buttons go on a new strip.
        ToolStripManager.RevertMerge(tsButoaneStandard, tsGrupuriColoane)
        tsGrupuriColoane.Items.Clear()
        tsGrupuriColoane = New ToolStrip

        AdaugaButoaneColoane_Standard()
        AdaugaButoaneColoane_Utilizator()

        Dim index As Integer = 0
        Dim nume As String
        ' The saved value is the button Text written by salvareSetariFereastra. That Text may
        ' already contain the line breaks added in AdaugaButoaneColoane_Standard, so both sides
        ' compare in the same form.
        nume = clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegistriColoane(_tipFereastra), "GrupColoaneSelectat").ToString
        For Each tsc As ToolStripButton In tsGrupuriColoane.Items
            If tsc.Text = nume Then
                index = tsGrupuriColoane.Items.IndexOf(tsc)
            End If
        Next

        ' The click handler is called directly to apply the selection. The count check matters
        ' because Items(0) would throw when no groups exist.
        If tsGrupuriColoane.Items.Count > 0 Then
            tsGrupuriColoane_ItemClicked(tsGrupuriColoane, New System.Windows.Forms.ToolStripItemClickedEventArgs(tsGrupuriColoane.Items(index)))
        End If
        ' The merge runs last, after the selection has been applied to the strip built here.
        ToolStripManager.Merge(tsGrupuriColoane, tsButoaneStandard)
    End Sub

    ''' <summary>
    ''' Takes the group rows whose NumeGrup is not "-" and whose column for this window kind is not
    ''' "-", in Pozitie order. Each row names one grid column (Denumire), and rows with the same
    ''' group share one button. "E" makes the column editable and "R" makes it read-only; any other
    ''' value leaves ReadOnly unchanged.
    ''' </summary>
    Private Sub AdaugaButoaneColoane_Standard()
        Dim dgCol As DataGridViewColumn
        Dim tsbtn As ToolStripButton
        Dim grupRow As dsMeniuInvestitii.GrupuriColoaneRow
        Dim tsbttnName As String
        For Each dr As DataRow In _dtGrupuriColoane.Select("NumeGrup<>'-' AND " & NumeDeBaza(_tipFereastra) & "<>'-'", "Pozitie")
            grupRow = dr
            dgCol = dgvInvestitiiStructura.Columns(grupRow.Denumire)

            Select Case grupRow.Item(NumeDeBaza(_tipFereastra)).ToString
                Case "-"
                    dgCol.Visible = False
                Case "E"
                    dgCol.ReadOnly = False
                Case "R"
                    dgCol.ReadOnly = True
            End Select

            ' The button name is the prefix plus the group name with spaces turned into
            ' underscores, so "Valori totale" becomes prefix & "Valori_totale". Looking it up in
            ' Items by that name lets later rows of the same group find the existing button.
            tsbttnName = _PrefixDenumireButoaneColoane_Standard & grupRow.NumeGrup.Replace(" ", "_")
            tsbtn = tsGrupuriColoane.Items(tsbttnName)
            If tsbtn Is Nothing Then
                tsbtn = New ToolStripButton
                tsbtn.AutoSize = True
                tsbtn.DisplayStyle = ToolStripItemDisplayStyle.Text
                tsbtn.Name = tsbttnName
                ' When button text is shown, or the bar is at least 32 high, each space becomes a
                ' line break, so "Valori totale" shows on two lines. Otherwise the name stays on
                ' one line.
                tsbtn.Text = IIf(SetariFormatare.AfiseazaTextButonBara Or SetariFormatare.InaltimeButonBara >= 32, grupRow.NumeGrup.Replace(" ", vbNewLine), grupRow.NumeGrup).ToString
                tsbtn.Visible = True
                tsbtn.Tag = New List(Of DataGridViewColumn)
                tsGrupuriColoane.Items.Add(tsbtn)
            End If
            ' The column is appended to the button's Tag list, which is what selecting the group
            ' later works from.
            DirectCast(tsbtn.Tag, List(Of DataGridViewColumn)).Add(dgCol)
        Next
    End Sub

    ''' <summary>
    ''' Adds one button per user setting row, in Pozitie order. Unlike the standard groups, rows are
    ''' not merged by name, so every row gets its own button. Each button's columns come from the
    ''' stored values under the row's NumeRegistru subkey.
    ''' </summary>
    Private Sub AdaugaButoaneColoane_Utilizator()
        Dim tsb As ToolStripButton
        Dim dt As New dsMeniuInvestitii.SetariUtilizatorDataTable
        clsProiecte.FilldtSetariColoaneUtilizator(_tipFereastra, dt)

        Dim dtColoaneOrdoname As dsMeniuInvestitii.ColoaneOrdonareDataTable
        For Each r As dsMeniuInvestitii.SetariUtilizatorRow In dt.Select("", "Pozitie")

            Dim tsbttnName As String = _PrefixDenumireButoaneColoane_Utilizator & r.NumeRegistru

            tsb = New ToolStripButton
            tsb.AutoSize = True
            tsb.DisplayStyle = ToolStripItemDisplayStyle.Text
            tsb.Name = tsbttnName
            tsb.Text = r.Denumire
            tsb.Visible = True
            tsb.Tag = New List(Of DataGridViewColumn)
            tsGrupuriColoane.Items.Add(tsb)

            dtColoaneOrdoname = New dsMeniuInvestitii.ColoaneOrdonareDataTable
            Dim nume As String
            Dim pozitie As Integer
            For Each regNamesPair As clsFormatareCheckBox.ValoriRegistri_DevizD In clsFormatareCheckBox.GetValoriRegistri_DevizD(clsProiecte.getCaleRegistriColoane(_tipFereastra) & "\" & r.NumeRegistru)
                ' The first three characters of the value name are parsed as the position. The
                ' text past the length of getPrefixSetareColoana(0) is taken as the column name,
                ' so every stored name must use a prefix of that same length. The stored value is
                ' read as the visibility flag, defaulting to False.
                nume = regNamesPair.Nume.Substring(clsProiecte.getPrefixSetareColoana(0).Length)
                pozitie = Optim.getIntegerValue(regNamesPair.Nume.Substring(0, 3))
                dtColoaneOrdoname.AddColoaneOrdonareRow(pozitie, nume, Optim.getBoolValue(regNamesPair.Valoare, False))
            Next

            Dim dgCol As DataGridViewColumn
            Dim colOrd As dsMeniuInvestitii.ColoaneOrdonareRow
            ' Columns are added in position order. Names that no longer match a grid column are
            ' skipped, and only entries marked visible join the group.
            For Each dr As DataRow In dtColoaneOrdoname.Select("", "Pozitie")
                colOrd = dr
                dgCol = dgvInvestitiiStructura.Columns(colOrd.NumeColoana)
                If dgCol IsNot Nothing Then
                    If colOrd.Vizibil Then
                        DirectCast(tsb.Tag, List(Of DataGridViewColumn)).Add(dgCol)
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Flips the visibility of the column held in the menu item's Tag and mirrors the result in the
    ''' check mark. Items with no Tag do nothing.
    ''' </summary>
    Private Sub tsmiVizibilitateColoana_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tsmi As ToolStripMenuItem = sender
        If tsmi.Tag IsNot Nothing Then
            Dim dgCol As DataGridViewColumn = tsmi.Tag
            dgCol.Visible = Not dgCol.Visible
            tsmi.Checked = dgCol.Visible
        End If
    End Sub
#End Region

#Region "Eveniment cu eveniment"

    ''' <summary>
    ''' The formats and column groups are set up before the group selection is applied.
    ''' </summary>
    Private Sub InitGrid()
        ' General grid formatting runs first, then the per-column formats. Group buttons come
        ' last, because their simulated click works on the columns already set up.
        SetariFormatare.FormateazaDataGridView(dgvInvestitiiStructura)
        SeteazaFormatNumereGrid()
        SetVizibilitateColoane()
    End Sub

    ''' <summary>
    ''' The window kind is fixed when the form is constructed, and it picks every settings path used
    ''' above.
    ''' </summary>
    Public ReadOnly Property TipFereastra() As enum_TipFereastraInvestitii
        Get
            Return _tipFereastra
        End Get
    End Property

    ''' <summary>
    ''' Load only starts the timer, so the heavier setup runs on the first tick after Load has
    ''' returned.
    ''' </summary>
    Private Sub Handler_frmInvestitii_2011_Load()
        TimerStart.Enabled = True
    End Sub

    Private Sub Handler_TimerStart_Tick()
        ' The timer is turned off first so the setup runs only once.
        TimerStart.Enabled = False
        ' When the constructor flagged an exit, the form closes before any setup. FormClosing then
        ' skips saving, because nothing was loaded.
        If _ExitNecesarDinConstructor Then
            Close()
            Exit Sub
        End If

        ' Settings load last, so the stored widths and splitter positions apply to the columns and
        ' panels already built.
        Init()
        InitGrid()
        IncarcareSetariFereastra()
    End Sub

    Private Sub Handler_frmInvestitii_2011_FormClosing()
        ' Saving is skipped on a flagged exit, so values that were never loaded cannot overwrite
        ' the stored settings.
        If Not _ExitNecesarDinConstructor Then
            salvareSetariFereastra()
        End If
    End Sub

#End Region

End Class
