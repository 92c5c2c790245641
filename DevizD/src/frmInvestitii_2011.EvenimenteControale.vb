' Routes the investment form's control events (menus, toolbars, the two grids, the tree, timers,
' background workers, a search control and a diagnostics object) into Handler_* and Adaugare_*
' methods of this partial class. The file itself holds almost no logic: most routines pass their
' event args on unchanged or drop them. Several routines bind a menu item and a toolbar button, or
' two tool strips, to one routine so that both sources behave identically. Beyond forwarding, the
' file does three things. ProcessCmdKey resets _ValoareInitialaEditare on Escape during a
' structure-grid edit. The report-menu text is mirrored onto a toolbar button. The "n" text boxes
' check a typed count before adding collections.
Imports System.ComponentModel
Imports Garneto.ConstantsAndEnums
Imports SpreadsheetGear
Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Form"

    ''' <summary>
    ''' Runs for command keys before the focused control handles them. The reset applies only when
    ''' Escape arrives while dgvInvestitiiStructura has a current cell in edit mode. Other keys, the
    ''' configuration grid and Escape outside edit mode leave _ValoareInitialaEditare as it was.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' CurrentCell is tested first and AndAlso short-circuits, so a grid with no current cell
        ' (for example an empty one) is never asked whether it is in edit mode.
        If dgvInvestitiiStructura.CurrentCell IsNot Nothing AndAlso keyData = Keys.Escape _
        AndAlso dgvInvestitiiStructura.IsCurrentCellInEditMode Then
            ' Discards the value held for the edit in progress, so whatever later reads
            ' _ValoareInitialaEditare sees Nothing for an edit the user abandoned with Escape.
            _ValoareInitialaEditare = Nothing
        End If
        ' The key is not consumed here: the base result is returned on every path, so Escape still
        ' goes through normal processing after the reset.
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

#End Region

#Region "GUI"

    Private Sub frmInvestitii_2011_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Handler_frmInvestitii_2011_Load()

    End Sub

    ''' <summary>
    ''' Tick is raised on the UI thread at the timer's interval for as long as TimerStart stays
    ''' enabled, so the handler may touch controls directly.
    ''' </summary>
    Private Sub TimerStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        Handler_TimerStart_Tick()

    End Sub

    Private Sub tsbtnIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnIesire.Click
        Handler_tsbtnIesire_Click()

    End Sub

    ''' <summary>
    ''' The FormClosingEventArgs is not passed on, so the called routine cannot set e.Cancel through
    ''' it or read e.CloseReason.
    ''' </summary>
    Private Sub frmInvestitii_2011_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Handler_frmInvestitii_2011_FormClosing()

    End Sub

#End Region

#Region "Investitii"

#Region "BaraMeniu"

    ''' <summary>
    ''' The Handles clause lists both the menu item and the toolbar button, so Cut acts the same
    ''' from either; Copy and Paste below are paired the same way.
    ''' </summary>
    Private Sub tsmiCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCut.Click, tsbCut.Click
        Handler_tsmiCut_Click()

    End Sub

    Private Sub tsmiCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCopy.Click, tsbCopy.Click
        Handler_tsmiCopy_Click()

    End Sub

    Private Sub tsmiPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPaste.Click, tsbPaste.Click
        Handler_tsmiPaste_Click()

    End Sub

    ''' <summary>
    ''' DoWork runs on a thread-pool thread, not the UI thread. e is forwarded so the handler can
    ''' read e.Argument and set e.Result or e.Cancel for the completion routine.
    ''' </summary>
    Private Sub bgwPaste_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwPaste.DoWork
        Handler_bgwPaste_DoWork(e)

    End Sub

    ''' <summary>
    ''' Raised on the thread that started the worker, which is the UI thread when it is started from
    ''' the form. It fires each time ReportProgress is called, with the percentage and optional user
    ''' state in e.
    ''' </summary>
    Private Sub bgwPaste_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwPaste.ProgressChanged
        Handler_bgwPaste_ProgressChanged(e)

    End Sub

    ''' <summary>
    ''' Raised once per run, after DoWork returns or throws. e carries Result, Error and Cancelled,
    ''' so an exception from DoWork surfaces here rather than on the worker thread.
    ''' </summary>
    Private Sub bgwPaste_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwPaste.RunWorkerCompleted
        Handler_bgwPaste_RunWorkerCompleted(e)

    End Sub

    Private Sub tsmiTransferInOfertare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTransferInOfertare.Click
        Handler_tsmiTransferInOfertare_Click()

    End Sub

    Private Sub tsmiTransferInDecontare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTransferInDecontare.Click
        Handler_tsmiTransferInDecontare_Click()

    End Sub

#End Region

#Region "Structura proiect"

#Region "Bara Configurare SP"

    ''' <summary>
    ''' One routine serves two tool strips. sender is forwarded so the handler can tell
    ''' tsConfigurareSP from tsGrupuriColoaneConfigurareSP, and e.ClickedItem identifies the button.
    ''' </summary>
    Private Sub tsConfigurareSP_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsConfigurareSP.ItemClicked, tsGrupuriColoaneConfigurareSP.ItemClicked
        Handler_tsConfigurareSP_ItemClicked(sender, e)

    End Sub

    Private Sub tsbConfigurareGrupuriColoaneConfigurareSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbConfigurareGrupuriColoaneConfigurareSP.Click
        Handler_tsbConfigurareGrupuriColoaneConfigurareSP_Click()

    End Sub

#End Region

    ''' <summary>
    ''' Like TimerStart, this tick runs on the UI thread and repeats while TimerConfigurareSP stays
    ''' enabled.
    ''' </summary>
    Private Sub TimerConfigurareSP_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerConfigurareSP.Tick
        Handler_TimerConfigurareSP_Tick()

    End Sub

    ''' <summary>
    ''' RowPrePaint is raised for every visible row on each repaint, including during scrolling, so
    ''' the handler runs very often. e lets it change which row parts get painted.
    ''' </summary>
    Private Sub dgvConfigurareSP_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvConfigurareSP.RowPrePaint
        Handler_dgvConfigurareSP_RowPrePaint(e)

    End Sub

    ''' <summary>
    ''' Raised only when the click hits a cell's content, such as a button or check-box glyph, not
    ''' anywhere in the cell. e gives the row and column indexes, which are -1 on headers.
    ''' </summary>
    Private Sub dgvConfigurareSP_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvConfigurareSP.CellContentClick
        Handler_dgvConfigurareSP_CellContentClick(e)

    End Sub

    ''' <summary>
    ''' Handles a DataTable field declared WithEvents. ColumnChanging fires before the value is
    ''' stored, while e.ProposedValue can still be read or replaced and throwing rejects the change.
    ''' </summary>
    Private Sub dtConfigurareSP_DevizeSP_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtConfigurareSP_DevizeSP.ColumnChanging
        Handler_dtConfigurareSP_DevizeSP_ColumnChanging(e)

    End Sub

    ''' <summary>
    ''' Fires after the value is stored, so the handler sees the committed value. Setting a column
    ''' of the table from inside it raises both events again.
    ''' </summary>
    Private Sub dtConfigurareSP_DevizeSP_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtConfigurareSP_DevizeSP.ColumnChanged
        Handler_dtConfigurareSP_DevizeSP_ColumnChanged(e)

    End Sub

    ''' <summary>
    ''' Raised for user drags and for programmatic width changes such as autosizing, so it can fire
    ''' many times in one layout pass.
    ''' </summary>
    Private Sub dgvConfigurareSP_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgvConfigurareSP.ColumnWidthChanged
        Handler_dgvConfigurareSP_ColumnWidthChanged(e)

    End Sub

#Region "Meniul Contextual Optiuni Configurare SP"

    ''' <summary>
    ''' Each item of the configuration options context menu forwards to its own routine and drops
    ''' sender and e, so the routines must locate their target from form state.
    ''' </summary>
    Private Sub tsmiConfigurareSP_ConsultaRecapitulatii_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_ConsultaRecapitulatii.Click
        Handler_tsmiConfigurareSP_ConsultaRecapitulatii_Click()

    End Sub

    Private Sub tsmiConfigurareSP_ProcentTVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_ProcentTVA.Click
        Handler_tsmiConfigurareSP_ProcentTVA_Click()

    End Sub

    Private Sub tsmiConfigurareSP_ConsultaCursEuro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_ConsultaCursEuro.Click
        Handler_tsmiConfigurareSP_ConsultaCursEuro_Click()

    End Sub

    Private Sub tsmiConfigurareSP_SeteazaTipActualizare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_SeteazaTipActualizare.Click
        Handler_tsmiConfigurareSP_SeteazaTipActualizare_Click()

    End Sub
    Private Sub tsmiConfigurareSP_SeteazaAltiParametrii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_SeteazaAltiParametrii.Click
        Handler_tsmiConfigurareSP_SeteazaAltiParametrii_Click()

    End Sub

    Private Sub tsmiConfigurareSP_CalculInvers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_CalculInvers.Click
        Handler_tsmiConfigurareSP_CalculInvers_Click()

    End Sub

    Private Sub tsmiConfigurareSP_AtaseazaDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_AtaseazaDeviz.Click
        Handler_tsmiConfigurareSP_AtaseazaDeviz_Click()

    End Sub

    Private Sub tsmiConfigurareSP_DetaseazaDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_DetaseazaDeviz.Click
        Handler_tsmiConfigurareSP_DetaseazaDeviz_Click()

    End Sub

#End Region

#Region "Meniu Contextual Bara Configurare SP"

    ''' <summary>
    ''' The CancelEventArgs is not passed on, so this routine cannot stop the menu from opening
    ''' through e.
    ''' </summary>
    Private Sub cmsConfigurareSP_Optiuni_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsConfigurareSP_Optiuni.Opening
        Handler_cmsConfigurareSP_Optiuni_Opening()

    End Sub

#End Region

    ''' <summary>
    ''' Fires before an edited value is committed. e is forwarded, so setting e.Cancel keeps the
    ''' user in the cell, and e.FormattedValue holds the text as typed.
    ''' </summary>
    Private Sub dgvConfigurareSP_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvConfigurareSP.CellValidating
        Handler_dgvConfigurareSP_CellValidating(e)

    End Sub

#Region "BackgroundWorker - Configurare SP"

#End Region

    ''' <summary>
    ''' Same BackgroundWorker split as the paste worker: DoWork runs off the UI thread, and progress
    ''' and completion come back on the starting thread.
    ''' </summary>
    Private Sub bgwConfigurareSP_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwConfigurareSP.DoWork
        Handler_bgwConfigurareSP_DoWork(e)

    End Sub

    Private Sub bgwConfigurareSP_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwConfigurareSP.ProgressChanged
        Handler_bgwConfigurareSP_ProgressChanged(e)

    End Sub

    ''' <summary>
    ''' Unlike the paste worker, this completion routine gets no e, so the run's Result, Error and
    ''' Cancelled values are not passed on.
    ''' </summary>
    Private Sub bgwConfigurareSP_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwConfigurareSP.RunWorkerCompleted
        Handler_bgwConfigurareSP_RunWorkerCompleted()

    End Sub

    Private Sub dgvConfigurareSP_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvConfigurareSP.CellMouseDown
        Handler_dgvConfigurareSP_CellMouseDown(e)

    End Sub

    ''' <summary>
    ''' Also raised when the grid is rebound or cleared, when CurrentCell can be Nothing.
    ''' </summary>
    Private Sub dgvConfigurareSP_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvConfigurareSP.CurrentCellChanged
        Handler_dgvConfigurareSP_CurrentCellChanged()

    End Sub

    Private Sub tsbtnConfigurareSP_AutosizeColoane_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnConfigurareSP_AutosizeColoane.Click
        Handler_tsbtnConfigurareSP_AutosizeColoane_Click()

    End Sub

    Private Sub tsbtnConfigurareSP_Salvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnConfigurareSP_Salvare.Click
        Handler_tsbtnConfigurareSP_Salvare_Click()

    End Sub

    Private Sub tsmiConfigurareSP_EditareAvansata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareSP_EditareAvansata.Click
        ' The called routine's name omits the tsmi prefix used by the control, so search by that
        ' name when tracing this item.
        Handler_ConfigurareSP_EditareAvansata_Click()

    End Sub

#End Region

#Region "Observatie"

    ''' <summary>
    ''' EnabledChanged fires whenever Enabled flips, whether code changes it or the menu updates it.
    ''' Each item below has its own forwarding routine with no event args.
    ''' </summary>
    Private Sub tsmiCut_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCut.EnabledChanged
        Handler_tsmiCut_EnabledChanged()

    End Sub

    Private Sub tsmiCopy_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCopy.EnabledChanged
        Handler_tsmiCopy_EnabledChanged()

    End Sub

    Private Sub tsmiPaste_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPaste.EnabledChanged
        Handler_tsmiPaste_EnabledChanged()

    End Sub

    Private Sub tsmiStergere_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergere.EnabledChanged
        Handler_tsmiStergere_EnabledChanged()

    End Sub

    Private Sub tsmiGolireColectie_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGolireColectie.EnabledChanged
        Handler_tsmiGolireColectie_EnabledChanged()

    End Sub

    Private Sub tsmiBazaDePret_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBazaDePret.EnabledChanged
        Handler_tsmiBazaDePret_EnabledChanged()

    End Sub

    Private Sub tsmiBazaDePretEchipamente_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBazaDePretEchipamente.EnabledChanged
        Handler_tsmiBazaDePretEchipamente_EnabledChanged()

    End Sub

    Private Sub tsmiVerificareaIntegritatiiProiectului_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiVerificareaIntegritatiiProiectului.EnabledChanged
        Handler_tsmiVerificareaIntegritatiiProiectului_EnabledChanged()

    End Sub

    Private Sub tsmiConfigurareRapoarte_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareRapoarte.EnabledChanged
        Handler_tsmiConfigurareRapoarte_EnabledChanged()

    End Sub

    Private Sub tsmiRedenumire_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRedenumire.EnabledChanged
        Handler_tsmiRedenumire_EnabledChanged()

    End Sub

    Private Sub tsmiRecalculareValoareDevize_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRecalculareValoareDevize.EnabledChanged
        Handler_tsmiRecalculareValoareDevize_EnabledChanged()

    End Sub

    Private Sub tsmiRecalculareSimbol_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRecalculareSimbol.EnabledChanged
        Handler_tsmiRecalculareSimbol_EnabledChanged()

    End Sub

#End Region

#Region "Selectie pozitie arbore"

    ''' <summary>
    ''' Only the fact of a click is passed on: the handler gets no coordinates or button. The
    ''' cell-specific CellMouseDown for the same grid is wired further below and does receive e.
    ''' </summary>
    Private Sub dgvInvestitiiStructura_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvInvestitiiStructura.MouseDown
        Handler_dgvInvestitiiStructura_MouseDown()

    End Sub

    ''' <summary>
    ''' Raised before a node opens. sender and e are forwarded, so the handler can read e.Node or
    ''' set e.Cancel to keep it closed.
    ''' </summary>
    Private Sub trvInvestitii_BeforeExpand(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvInvestitii.BeforeExpand
        Handler_trvInvestitii_BeforeExpand(sender, e)

    End Sub

    Private Sub trvInvestitii_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvInvestitii.MouseDown
        Handler_trvInvestitii_MouseDown()

    End Sub

    Private Sub tsbParentFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbParentFolder.Click
        Handler_tsbParentFolder_Click()

    End Sub

    ''' <summary>
    ''' Runs only for a selection that BeforeSelect (below) did not cancel. e.Node is the new node,
    ''' and e.Action tells whether mouse, keyboard or code caused it.
    ''' </summary>
    Private Sub trvInvestitii_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvInvestitii.AfterSelect
        Handler_trvInvestitii_AfterSelect(e)

    End Sub

    ''' <summary>
    ''' e is forwarded, so the handler can set e.Cancel to refuse the selection and the tree keeps
    ''' its previous node.
    ''' </summary>
    Private Sub trvInvestitii_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvInvestitii.BeforeSelect
        Handler_trvInvestitii_BeforeSelect(e)

    End Sub

#End Region

#Region "Afisare pozitie structura in pozitie rapoarte"

    ''' <summary>
    ''' sender and e are forwarded. e.RowIndex is -1 when the column header is double-clicked, so
    ''' the handler must be ready for header clicks.
    ''' </summary>
    Private Sub dgvInvestitiiStructura_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInvestitiiStructura.CellDoubleClick
        Handler_dgvInvestitiiStructura_CellDoubleClick(sender, e)

    End Sub

    ''' <summary>
    ''' Same forwarding as the structure grid's double-click, for the reports grid.
    ''' </summary>
    Private Sub dgvInvestitiiRapoarte_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInvestitiiRapoarte.CellDoubleClick
        Handler_dgvInvestitiiRapoarte_CellDoubleClick(sender, e)

    End Sub

#End Region

    Private Sub tsmiDeschidereRaport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeschidereRaport.Click
        Handler_tsmiDeschidereRaport_Click()

    End Sub

    Private Sub dgvInvestitiiStructura_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvInvestitiiStructura.CellMouseDown
        Handler_dgvInvestitiiStructura_CellMouseDown(e)

    End Sub

    ''' <summary>
    ''' Raised for the node under the pointer, given in e.Node. That node need not be the selected
    ''' one, since selection can still be refused in BeforeSelect.
    ''' </summary>
    Private Sub trvInvestitii_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvInvestitii.NodeMouseDoubleClick
        Handler_trvInvestitii_NodeMouseDoubleClick(e)

    End Sub

#Region "Toolbar"

    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        Handler_tsbRefresh_Click()

    End Sub

    Private Sub tsbExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExpand.Click
        Handler_tsbExpand_Click()

    End Sub

    Private Sub tsbColapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbColapse.Click
        Handler_tsbColapse_Click()

    End Sub

    Private Sub tsbAfiseazaOfertele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAfiseazaOfertele.Click
        Handler_tsbAfiseazaOfertele_Click()

    End Sub

    Private Sub tsbMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveUp.Click
        Handler_tsbMoveUp_Click()

    End Sub

    Private Sub tsbMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveDown.Click
        Handler_tsbMoveDown_Click()

    End Sub

    Private Sub tsbtnHideCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnHideCautare.Click
        Handler_tsbtnHideCautare_Click()

    End Sub

    ''' <summary>
    ''' A custom event of clpcInvestitii with no parameters. RezultatKey and RezultatSys below also
    ''' drop their args, so the handlers depend on the control's state rather than on event data.
    ''' </summary>
    Private Sub clpcInvestitii_DeschidereCheiCautareSolicitat() Handles clpcInvestitii.DeschidereCheiCautareSolicitat
        Handler_clpcInvestitii_DeschidereCheiCautareSolicitat()

    End Sub

    Private Sub clpcInvestitii_RezultatKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles clpcInvestitii.RezultatKey
        Handler_clpcInvestitii_RezultatKey()

    End Sub

    Private Sub clpcInvestitii_RezultatSys(ByVal sender As Object, ByVal e As System.EventArgs) Handles clpcInvestitii.RezultatSys
        Handler_clpcInvestitii_RezultatSys()

    End Sub

    Private Sub tsbtnHideTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnHideTree.Click
        Handler_tsbtnHideTree_Click()

    End Sub

    Private Sub tsbtnHideReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnHideReports.Click
        Handler_tsbtnHideReports_Click()

    End Sub

    Private Sub tsbtnHideProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnHideProperties.Click
        Handler_tsbtnHideProperties_Click()

    End Sub

    Private Sub tsbAutoSizeColumns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAutoSizeColumns.Click
        Handler_tsbAutoSizeColumns_Click()

    End Sub

    ''' <summary>
    ''' Shared by two tool strips, tsGrupuriColoane and tsButoaneStandard. sender identifies which
    ''' strip raised the click.
    ''' </summary>
    Private Sub tsGrupuriColoane_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsGrupuriColoane.ItemClicked, tsButoaneStandard.ItemClicked
        Handler_tsGrupuriColoane_ItemClicked(sender, e)

    End Sub

    ''' <summary>
    ''' Despite its name, this routine is bound only to the toolbar button
    ''' tsbConfigurareGrupuriColoane, not to a menu item.
    ''' </summary>
    Private Sub tsmiParticularizareColoane_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbConfigurareGrupuriColoane.Click
        Handler_tsmiParticularizareColoane_Click()

    End Sub

    ''' <summary>
    ''' Keeps the reporting toolbar button's caption and tooltip in step with the menu item, with
    ''' each word on its own line. A text "A B C" becomes three lines. It runs on every text change,
    ''' so any code that renames the menu item updates the button too.
    ''' </summary>
    Private Sub tsmiConfigurareRapoarte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareRapoarte.TextChanged
        ' Replace swaps each single space for CR+LF, so two adjacent spaces give an empty line
        ' between words.
        tsbOptiuniRaportare.Text = tsmiConfigurareRapoarte.Text.Replace(" ", Chr(13) & Chr(10))
        tsbOptiuniRaportare.ToolTipText = tsmiConfigurareRapoarte.Text.Replace(" ", Chr(13) & Chr(10))

    End Sub

    ''' <summary>
    ''' Only e is forwarded, and its ClickedItem names the filter button that was pressed.
    ''' </summary>
    Private Sub tsFiltruRapoarte_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsFiltruRapoarte.ItemClicked
        Handler_tsFiltruRapoarte_ItemClicked(e)

    End Sub

#End Region

    ''' <summary>
    ''' Shared by the menu item and the tsbRecalculare toolbar button.
    ''' </summary>
    Private Sub tsmiRecalculareValoareDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRecalculareValoareDevize.Click, tsbRecalculare.Click
        Handler_tsmiRecalculareValoareDevize_Click()

    End Sub

    ''' <summary>
    ''' Bound to tsmiRecalculareValoareSituatiiPlata, although the routine and its handler are named
    ''' Deconturi.
    ''' </summary>
    Private Sub tsmiRecalculareValoareDeconturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRecalculareValoareSituatiiPlata.Click
        Handler_tsmiRecalculareValoareDeconturi_Click()

    End Sub

    Private Sub tsmiRecalcularePozitieInDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRecalcularePozitieInDeviz.Click
        Handler_tsmiRecalcularePozitieInDeviz_Click()

    End Sub

    ''' <summary>
    ''' Shared by the menu item and tsbOptiuniRaportare, the button whose caption is mirrored from
    ''' this menu item above, so the button looks and acts like the item.
    ''' </summary>
    Private Sub tsmiConfigurareRapoarte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurareRapoarte.Click, tsbOptiuniRaportare.Click
        Handler_tsmiConfigurareRapoarte_Click()

    End Sub

    ''' <summary>
    ''' The diagnosis toolbar button and the integrity-check menu item run the same routine.
    ''' </summary>
    Private Sub tsmiVerificareaIntegritatiiProiectului_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDiagnoza.Click, tsmiVerificareaIntegritatiiProiectului.Click
        Handler_tsmiVerificareaIntegritatiiProiectului_Click()

    End Sub

    Private Sub tsmiPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPM.Click
        Handler_tsmiPM_Click()

    End Sub

#Region "Calcul Invers"

#Region "Reset sporuri"

    ''' <summary>
    ''' The reset routines are named differently from their controls. This one calls
    ''' ResetareToateSporurile. The ConsumResurse item calls ConsumDeviz, and the PretResurse item
    ''' calls PretDeviz. Follow the Handles clause when tracing.
    ''' </summary>
    Private Sub tsmiCalculInvers_ResetareToateSporuri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_ResetareToateSporuri.Click
        Handler_tsmiResetareToateSporurile_Click()

    End Sub

    Private Sub tsmiResetareSpor_VizibilDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_ResetSporVizibilDeviz.Click
        Handler_tsmiResetareSpor_VizibilDeviz_Click()

    End Sub

    Private Sub tsmiResetareSpor_ConsumDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_ResetSporConsumResurse.Click
        Handler_tsmiResetareSpor_ConsumDeviz_Click()

    End Sub

    Private Sub tsmiResetareSpor_PretDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_ResetSporPretResurse.Click
        Handler_tsmiResetareSpor_PretDeviz_Click()

    End Sub

#End Region

    ''' <summary>
    ''' Each inverse-calculation item maps one-to-one to a routine of matching name and passes no
    ''' arguments.
    ''' </summary>
    Private Sub tsmiCalculInvers_SporVizibilDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_SporVizibilDeviz.Click
        Handler_tsmiCalculInvers_SporVizibilDeviz_Click()

    End Sub

    Private Sub tsmiCalculInvers_SporConsumDeResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_SporConsumDeResurse.Click
        Handler_tsmiCalculInvers_SporConsumDeResurse_Click()

    End Sub

    Private Sub tsmiCalculInvers_SporPreturiResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_SporPreturiResurse.Click
        Handler_tsmiCalculInvers_SporPreturiResurse_Click()

    End Sub

    Private Sub tsmiCalculInvers_ModificarePreturiResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_ModificarePreturiResurse.Click
        Handler_tsmiCalculInvers_ModificarePreturiResurse_Click()

    End Sub

    Private Sub tsmiCalculInvers_ModificareCantitatiArticole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_ModificareCantitatiArticole.Click
        Handler_tsmiCalculInvers_ModificareCantitatiArticole_Click()

    End Sub

    Private Sub tsmiCalculInvers_ModificareConsumDeResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers_ModificareConsumDeResurse.Click
        Handler_tsmiCalculInvers_ModificareConsumDeResurse_Click()

    End Sub

#End Region

#Region "Diagnostician"

#Region "Props"

    ''' <summary>
    ''' Declared WithEvents, so the Handles clauses below attach automatically to whatever instance
    ''' is assigned and detach when the field is replaced or set to Nothing. While it is Nothing,
    ''' none of these routines run.
    ''' </summary>
    Private WithEvents diagnostician As Garneto.Diagnoza.DiagnozaInvestitie

#End Region

    ''' <summary>
    ''' Structure codes arrive as Long and are passed on unchanged.
    ''' </summary>
    Private Sub diagnostician_recalculare(ByVal codStructuraInvestitie As Long) Handles diagnostician.recalculare
        Handler_diagnostician_recalculare(codStructuraInvestitie)

    End Sub

    Private Sub diagnostician_SelectareNodSolicitata(ByVal codStructura As Long) Handles diagnostician.SelectareNodSolicitata
        Handler_diagnostician_SelectareNodSolicitata(codStructura)

    End Sub

    Private Sub diagnostician_DeschidereCentralizatorSolicitata(ByVal codStructuraCentralizator As Long) Handles diagnostician.DeschidereCentralizatorSolicitata
        Handler_diagnostician_DeschidereCentralizatorSolicitata(codStructuraCentralizator)

    End Sub

    ''' <summary>
    ''' listaPozitii is passed on as the same List reference, not a copy, so changes made by the
    ''' handler are visible to the diagnostics object.
    ''' </summary>
    Private Sub diagnostician_DeschidereEditorDevizSolicitata(ByVal codDeviz As Long, ByVal codStructuraDeviz As Long, ByVal listaPozitii As System.Collections.Generic.List(Of Long)) Handles diagnostician.DeschidereEditorDevizSolicitata
        Handler_diagnostician_DeschidereEditorDevizSolicitata(codDeviz, codStructuraDeviz, listaPozitii)

    End Sub

    Private Sub diagnostician_DeschidereEditorListaEchipamenteSolicitata(ByVal codStructuraListaEchipamente As Long, ByVal listaPozitii As System.Collections.Generic.List(Of Long)) Handles diagnostician.DeschidereEditorListaEchipamenteSolicitata
        Handler_diagnostician_DeschidereEditorListaEchipamenteSolicitata(codStructuraListaEchipamente, listaPozitii)

    End Sub

#End Region

#Region "Casete de Adaugare Noua"

#Region "Colectie Antemasuratori"

    ''' <summary>
    ''' The plain menu item and the "1" item both add one collection; the 5 and 10 items pass their
    ''' fixed counts.
    ''' </summary>
    Private Sub tsmiAdaugareNou_ColectieAntemasuratori_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieAntemasuratori.Click
        Adaugare_ColectieAntemasuratori(1)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieAntemasuratori_1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieAntemasuratori_1.Click
        Adaugare_ColectieAntemasuratori(1)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieAntemasuratori_5_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieAntemasuratori_5.Click
        Adaugare_ColectieAntemasuratori(5)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieAntemasuratori_10_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieAntemasuratori_10.Click
        Adaugare_ColectieAntemasuratori(10)

    End Sub

    ''' <summary>
    ''' Only Enter triggers an add; other keys just type into the box. The count must be numeric,
    ''' whole and above zero.
    ''' </summary>
    Private Sub tsmiAdaugareNou_ColectieAntemasuratori_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_ColectieAntemasuratori_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' IsNumeric is tested first and AndAlso short-circuits, so text that is not a number
            ' never reaches CLng. "5" passes: CLng gives 5, and CDec(5) equals CDec of the text.
            ' "2.6" fails because CLng rounds it to 3, which differs from 2.6. "0" and negative
            ' numbers fail the final > 0 test.
            If IsNumeric(DirectCast(sender, ToolStripTextBox).Text) AndAlso CDec(CLng(DirectCast(sender, ToolStripTextBox).Text)) = CDec(DirectCast(sender, ToolStripTextBox).Text) AndAlso CLng(DirectCast(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_ColectieAntemasuratori(CLng(DirectCast(sender, ToolStripTextBox).Text))

            Else
                ' The box keeps its text and nothing is added, so the user can correct the entry
                ' and press Enter again.
                MessageBox.Show("Introduceti un numar intreg si pozitiv")

            End If
        End If

    End Sub

#End Region

#Region "Colectie Oferte"

    Private Sub tsmiAdaugareNou_ColectieOferte_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieOferte.Click
        Adaugare_ColectieOferte(1)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieOferte_1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieOferte_1.Click
        Adaugare_ColectieOferte(1)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieOferte_5_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieOferte_5.Click
        Adaugare_ColectieOferte(5)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieOferte_10_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieOferte_10.Click
        Adaugare_ColectieOferte(10)

    End Sub

    ''' <summary>
    ''' Same rules and trace as the preceding KeyDown routine, adding offer collections instead.
    ''' </summary>
    Private Sub tsmiAdaugareNou_ColectieOferte_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_ColectieOferte_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(DirectCast(sender, ToolStripTextBox).Text) AndAlso CDec(CLng(DirectCast(sender, ToolStripTextBox).Text)) = CDec(DirectCast(sender, ToolStripTextBox).Text) AndAlso CLng(DirectCast(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_ColectieOferte(CLng(DirectCast(sender, ToolStripTextBox).Text))

            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")

            End If
        End If

    End Sub

#End Region

#Region "Colectie Contracte"

    Private Sub tsmiAdaugareNou_ColectieContracte_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_ColectieContracte.Click
        Adaugare_ColectieContracte(1)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieContracte_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ColectieContracte_1.Click
        Adaugare_ColectieContracte(1)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieContracte_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ColectieContracte_5.Click
        Adaugare_ColectieContracte(5)

    End Sub

    Private Sub tsmiAdaugareNou_ColectieContracte_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ColectieContracte_10.Click
        Adaugare_ColectieContracte(10)

    End Sub

    ''' <summary>
    ''' Same check once more, here for contract collections.
    ''' </summary>
    Private Sub tsmiAdaugareNou_ColectieContracte_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_ColectieContracte_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(DirectCast(sender, ToolStripTextBox).Text) AndAlso CDec(CLng(DirectCast(sender, ToolStripTextBox).Text)) = CDec(DirectCast(sender, ToolStripTextBox).Text) AndAlso CLng(DirectCast(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_ColectieContracte(CLng(DirectCast(sender, ToolStripTextBox).Text))

            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")

            End If
        End If

    End Sub

#End Region

#Region "Proiecte"

    ''' <summary>
    ''' Projects offer the default, 1, 5 and 10 items but no typed-count box.
    ''' </summary>
    Private Sub tsmiAdaugareNou_Proiect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Proiect.Click
        Adaugare_Proiect(1)

    End Sub

    Private Sub tsmiAdaugareNou_Proiect_1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_Proiect_1.Click
        Adaugare_Proiect(1)

    End Sub

    Private Sub tsmiAdaugareNou_Proiect_5_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_Proiect_5.Click
        Adaugare_Proiect(5)


    End Sub

    Private Sub tsmiAdaugareNou_Proiect_10_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsmiAdaugareNou_Proiect_10.Click
        Adaugare_Proiect(10)

    End Sub

#End Region

#End Region

#End Region

End Class
