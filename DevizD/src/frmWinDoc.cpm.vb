' Routes commands from the main MDI window's menus and toolbars to code that does the actual work.
' Context-menu clicks are forwarded with their original sender and arguments to same-purpose
' handlers on the princ object, and are dropped when princ is Nothing. Activity-grid toolbar
' buttons instead call the currently active MDI child, cast to frmActivitati, with no guard. The
' help handlers build paths under the program's startup folder and launch files, an embedded
' browser child or an external support program. The update check closes every MDI child before
' starting the updater and then closes this form.
Option Compare Text
Option Explicit On
Imports System
Imports GarneTo.Utilitare
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class frmWinDoc

    Inherits GarneTo.Utilitare.frmWinDocBase

    ''' <summary>
    ''' The export command follows the same forwarding pattern as the region below: the work happens
    ''' in princ, and while princ is Nothing the click does nothing at all and shows no message.
    ''' </summary>
    Private Sub ExportPlanificareInSIGRIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportPlanificareInSIGRIDToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.ExportPlanificareInSIGRIDToolStripMenuItem_Click(sender, e)
    End Sub

#Region "cpComenzi"
    ''' <summary>
    ''' Each cpm_ handler passes sender and e through unchanged, so the handler on princ receives
    ''' this form's context-menu item as its sender rather than its own item. Most targets have the
    ''' same name minus the cpm_ prefix; the exceptions are noted where they occur.
    ''' </summary>
    Private Sub cpm_tsmiWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiWizard.Click
        If Not princ Is Nothing Then princ.tsmiWizard_Click(sender, e)
    End Sub

    Private Sub cpm_tmnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuSaveAs.Click
        If Not princ Is Nothing Then princ.tmnuSaveAs_Click(sender, e)
    End Sub

    Private Sub cpm_tmnuProprietati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuProprietati.Click
        If Not princ Is Nothing Then princ.tmnuProprietati_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Two recalculation items exist. This one reaches tsmiRecalculeaza on princ, while
    ''' cpm_tsmiRecalculare further down reaches the differently named tsmiRecalculare, so they are
    ''' separate commands and must stay separate when renaming.
    ''' </summary>
    Private Sub cpm_tsmiRecalculeaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiRecalculeaza.Click
        If Not princ Is Nothing Then princ.tsmiRecalculeaza_Click(sender, e)
    End Sub
    Private Sub cpm_AfiseazaDrumCriticToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_AfiseazaDrumCriticToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.AfiseazaDrumCriticToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub cpm_GraficGanttComparativToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_GraficGanttComparativToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.GraficGanttComparativToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Exception to the naming pattern: the WBS item is wired to princ's
    ''' GrupareDupaDurataToolStripMenuItem_Click, so changing that grouping handler also changes
    ''' what this item does.
    ''' </summary>
    Private Sub cpm_tsmiWBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiWBS.Click
        If Not princ Is Nothing Then princ.GrupareDupaDurataToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiGrafic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiGrafic.Click
        If Not princ Is Nothing Then princ.tsmiGrafic_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiListaPuncte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiListaPuncte.Click
        If Not princ Is Nothing Then princ.tsmiListaPuncte_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiAdAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiAdAct.Click
        If Not princ Is Nothing Then princ.tsmiAdAct_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiAddActRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiAddActRec.Click
        If Not princ Is Nothing Then princ.tsmiAddActRec_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiJalon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiJalon.Click
        If Not princ Is Nothing Then princ.tsmiJalon_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiInsertAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiInsertAB.Click
        If Not princ Is Nothing Then princ.tsmiInsertAB_Click(sender, e)
    End Sub
    Private Sub cpm_RecurentaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_RecurentaToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.RecurentaToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiInsertPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiInsertPI.Click
        If Not princ Is Nothing Then princ.tsmiInsertPI_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiRecalculare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiRecalculare.Click
        If Not princ Is Nothing Then princ.tsmiRecalculare_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiRecSimbT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiRecSimbT.Click
        If Not princ Is Nothing Then princ.tsmiRecSimbT_Click(sender, e)
    End Sub
    Private Sub cpm_ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_ToolStripMenuItem5.Click
        If Not princ Is Nothing Then princ.ToolStripMenuItem5_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Context-menu copy, cut and paste go through princ, unlike the activity-grid toolbar buttons
    ''' further down, which call the active child form directly.
    ''' </summary>
    Private Sub cpm_tsmiCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiCopy.Click
        If Not princ Is Nothing Then princ.tsmiCopy_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiCut.Click
        If Not princ Is Nothing Then princ.tsmiCut_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiPaste.Click
        If Not princ Is Nothing Then princ.tsmiPaste_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiPasteI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiPasteI.Click
        If Not princ Is Nothing Then princ.tsmiPasteI_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiComasare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiComasare.Click
        If Not princ Is Nothing Then princ.tsmiComasare_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The context-menu move up and down items reach MutaInSus and MutaInJos on princ, while the
    ''' toolbar tsbSus and tsbJos buttons reach the child's own handlers.
    ''' </summary>
    Private Sub cpm_MutaInSusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_MutaInSusToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.MutaInSusToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub cpm_MutaInJosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_MutaInJosToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.MutaInJosToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiPropr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiPropr.Click
        If Not princ Is Nothing Then princ.tsmiPropr_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiElDec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiElDec.Click
        If Not princ Is Nothing Then princ.tsmiElDec_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiElDecTot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiElDecTot.Click
        If Not princ Is Nothing Then princ.tsmiElDecTot_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiStergeAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiStergeAct.Click
        If Not princ Is Nothing Then princ.tsmiStergeAct_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiAdRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiAdRes.Click
        If Not princ Is Nothing Then princ.tsmiAdRes_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiModRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiModRes.Click
        If Not princ Is Nothing Then princ.tsmiModRes_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiStergRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiStergRes.Click
        If Not princ Is Nothing Then princ.tsmiStergRes_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiComRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiComRes.Click
        If Not princ Is Nothing Then princ.tsmiComRes_Click(sender, e)
    End Sub
    Private Sub cpm_ComasareaResurselorInCategorieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_ComasareaResurselorInCategorieToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.ComasareaResurselorInCategorieToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub cpm_ComasareaIntroResursaNouaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_ComasareaIntroResursaNouaToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.ComasareaIntroResursaNouaToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub cpm_SetariAplicatieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_SetariAplicatieToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.SetariAplicatieToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The calendar item shares its target with the application-settings item above. Both call
    ''' princ.SetariAplicatieToolStripMenuItem_Click, so only the sender passed along lets the
    ''' receiving handler tell the two apart.
    ''' </summary>
    Private Sub cpm_CalendarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_CalendarToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.SetariAplicatieToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiProprListare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiProprListare.Click
        If Not princ Is Nothing Then princ.tsmiProprListare_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiPrint.Click
        If Not princ Is Nothing Then princ.tsmiPrint_Click(sender, e)
    End Sub
    Private Sub cpm_GraficGantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_GraficGantToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.GraficGantToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Exception to the naming pattern: the cpm_tsmmi report items map to tsmi handlers on princ.
    ''' For example, ActivitatiDeBaza goes to tsmiActivitatiBaza_Click, and the over-budget items
    ''' below go to tsmiActitivatiDepasitBuget_Click and tsmiResurseDepasitBuget_Click.
    ''' </summary>
    Private Sub cpm_tsmmiActivitatiDeBaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiActivitatiDeBaza.Click
        If Not princ Is Nothing Then princ.tsmiActivitatiBaza_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiFluxuri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiFluxuri.Click
        If Not princ Is Nothing Then princ.tsmiFluxuri_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiBuget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiBuget.Click
        If Not princ Is Nothing Then princ.tsmiBuget_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiBugetComparativ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiBugetComparativ.Click
        If Not princ Is Nothing Then princ.tsmiBugetComparativ_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiActivitatiCeAuDepasitBugetul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiActivitatiCeAuDepasitBugetul.Click
        If Not princ Is Nothing Then princ.tsmiActitivatiDepasitBuget_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiResurseCeAuDepasitBugetul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiResurseCeAuDepasitBugetul.Click
        If Not princ Is Nothing Then princ.tsmiResurseDepasitBuget_Click(sender, e)
    End Sub
    ''' <summary>
    ''' This item and the labour, machinery, transport and equipment items that follow all call
    ''' princ.tsmiListaMateriale_Click. The five lists can be distinguished there only through the
    ''' sender forwarded here.
    ''' </summary>
    Private Sub cpm_tsmmiListaMateriale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiListaMateriale.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiListaManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiListaManopera.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiListaUtilaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiListaUtilaje.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiListaTransporturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiListaTransporturi.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub cpm_tsmmiListaEchipamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiListaEchipamente.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiCampuri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiCampuri.Click
        If Not princ Is Nothing Then princ.tsmiCampuri_Click(sender, e)
    End Sub
    Private Sub cpm_tsmiGhid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiGhid.Click
        If Not princ Is Nothing Then princ.tsmiGhid_Click(sender, e)
    End Sub
    Private Sub cpm_DespreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_DespreToolStripMenuItem.Click
        If Not princ Is Nothing Then princ.DespreToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The items from here to the end of the region have no cpm_ prefix and mirror the cpm_tsmmi
    ''' report entries, reaching the same princ handlers. For example, both tsmiListaActivitati and
    ''' cpm_tsmmiActivitatiDeBaza end in tsmiActivitatiBaza_Click.
    ''' </summary>
    Private Sub tsmiListaActivitati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListaActivitati.Click
        If Not princ Is Nothing Then princ.tsmiActivitatiBaza_Click(sender, e)
    End Sub
    ''' <summary>
    ''' As with the cpm_ list items, materials, labour, machinery, transport and equipment here all
    ''' share princ.tsmiListaMateriale_Click.
    ''' </summary>
    Private Sub tsmiListaMateriale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListaMateriale.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub tsmiListaManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListaManopera.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub tsmiListaUtilaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListaUtilaje.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub tsmiListaTransporturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListaTransporturi.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    Private Sub tsmiListaEchipamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListaEchipamente.Click
        If Not princ Is Nothing Then princ.tsmiListaMateriale_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Flow and budget reports are forwarded under identical names. Renaming one of these handlers
    ''' on princ therefore means updating both this item and its cpm_tsmmi counterpart.
    ''' </summary>
    Private Sub tsmiFluxuri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFluxuri.Click
        If Not princ Is Nothing Then princ.tsmiFluxuri_Click(sender, e)
    End Sub
    Private Sub tsmiBuget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBuget.Click
        If Not princ Is Nothing Then princ.tsmiBuget_Click(sender, e)
    End Sub
    Private Sub tsmiBugetComparativ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBugetComparativ.Click
        If Not princ Is Nothing Then princ.tsmiBugetComparativ_Click(sender, e)
    End Sub
    Private Sub tsmiActitivatiDepasitBuget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiActitivatiDepasitBuget.Click
        If Not princ Is Nothing Then princ.tsmiActitivatiDepasitBuget_Click(sender, e)
    End Sub
    Private Sub tsmiResurseDepasitBuget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiResurseDepasitBuget.Click
        If Not princ Is Nothing Then princ.tsmiResurseDepasitBuget_Click(sender, e)
    End Sub
#End Region

#Region "Comenzi Grila Activitati"
    '    ' Pentru ca bara de jos nu trece prin toate ifurile de acolo ca si in listacpmComenzi
    Public Sub tsbAdaugareActivitate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbAdaugareActivitate.Click
        ' Precondition for every handler in this region: the active MDI child must be a
        ' GarneTo.ConstructPM.frmActivitati. If another child type is active, DirectCast throws
        ' InvalidCastException. If no child is open, the cast yields Nothing and the call throws
        ' NullReferenceException.
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).ToolStripButton1_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Unlike the princ forwarders, no handler in this region checks for Nothing before casting.
    ''' All of them are Public, so other code may call them directly, provided the same active-child
    ''' precondition holds.
    ''' </summary>
    Public Sub tsbRestrange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRestrange.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbRestrange_Click(sender, e)
    End Sub
    Public Sub tsbExtinde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbExtinde.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbExtinde_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The four level-filter items forward to same-named members of frmActivitati. The depth each
    ''' one shows is decided in the child form, not here.
    ''' </summary>
    Public Sub ToateActivitatileDePeNivelul1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToateActivitatileDePeNivelul1ToolStripMenuItem.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).ToateActivitatileDePeNivelul1ToolStripMenuItem_Click(sender, e)
    End Sub
    Public Sub ToateActivitatileDeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToateActivitatileDeToolStripMenuItem.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).ToateActivitatileDeToolStripMenuItem_Click(sender, e)
    End Sub
    Public Sub ToateActivitatilePanaLaNivelul3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToateActivitatilePanaLaNivelul3ToolStripMenuItem.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).ToateActivitatilePanaLaNivelul3ToolStripMenuItem_Click(sender, e)
    End Sub
    Public Sub ToateActivitatilePanaLaNivelul4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToateActivitatilePanaLaNivelul4ToolStripMenuItem.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).ToateActivitatilePanaLaNivelul4ToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Toolbar copy, cut and paste act on the active activity window directly, whereas the
    ''' context-menu equivalents above go through princ. A change to clipboard behaviour may need to
    ''' cover both routes.
    ''' </summary>
    Public Sub tsbCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbCopy_Click(sender, e)
    End Sub
    Public Sub tsbCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbCut_Click(sender, e)
    End Sub
    Public Sub tsbPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbPaste_Click(sender, e)
    End Sub
    Public Sub tsbSus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSus.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbSus_Click(sender, e)
    End Sub
    Public Sub tsbJos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbJos.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbJos_Click(sender, e)
    End Sub
    Public Sub tsbComaseaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbComaseaza.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbComaseaza_Click(sender, e)
    End Sub
    Public Sub tsbProprietati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbProprietati.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbProprietati_Click(sender, e)
    End Sub
    ''' <summary>
    ''' tsbProprietati and tsbPropAll reach two separate child handlers, tsbProprietati_Click and
    ''' tsbPropAll_Click, so the single-item and all-items property commands are maintained
    ''' independently.
    ''' </summary>
    Public Sub tsbPropAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPropAll.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbPropAll_Click(sender, e)
    End Sub
    Public Sub tsbRegrupare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRegrupare.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbRegrupare_Click(sender, e)
    End Sub
    Public Sub tsbComRes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbComRes.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbComRes_Click(sender, e)
    End Sub
    ''' <summary>
    ''' tsbRegrupare and tsbRegrupare2 are different commands. The first calls the child's
    ''' tsbRegrupare_Click, while this one is wired to ToolStripButton2_Click, just as the add
    ''' button is wired to ToolStripButton1_Click, so the child's handler names do not follow the
    ''' button names.
    ''' </summary>
    Public Sub tsbRegrupare2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRegrupare2.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).ToolStripButton2_Click(sender, e)
    End Sub
    Public Sub tsbStergAct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbStergAct.Click
        DirectCast(Me.ActiveMdiChild, GarneTo.ConstructPM.frmActivitati).tsbStergAct_Click(sender, e)
    End Sub
#End Region

#Region "Despre grila"
    ''' <summary>
    ''' Shared, so it can be read without a form instance. Application.StartupPath has no trailing
    ''' separator, which is why the literal starts with a backslash; the result points into the Help
    ''' subfolder of the program's folder.
    ''' </summary>
    Public Shared ReadOnly Property CaleFisierHelp() As String
        Get
            Return Application.StartupPath & "\Help\Manual_de_utilizare.exe"
        End Get
    End Property
    ''' <summary>
    ''' Built the same way as CaleFisierHelp, pointing to a PDF in the same Help subfolder. The path
    ''' is only composed here; callers pass it straight to Process.Start.
    ''' </summary>
    Public Shared ReadOnly Property CaleFisierPlanExemplu() As String
        Get
            Return Application.StartupPath & "\Help\Arhitectura.pdf"
        End Get
    End Property

    ''' <summary>
    ''' The guide menu item and the manual toolbar button launch the same file, so moving the help
    ''' executable only requires changing CaleFisierHelp.
    ''' </summary>
    Private Sub tsmiGhidUtilizare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tsmiGhidUtilizare.Click
        Process.Start(CaleFisierHelp)
    End Sub

    ''' <summary>
    ''' Opens the example plan returned by CaleFisierPlanExemplu through Process.Start, the same way
    ''' the help file is opened.
    ''' </summary>
    Private Sub tsmiPlanExemplu_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles tsmiPlanExemplu.Click
        Process.Start(CaleFisierPlanExemplu)
    End Sub
#End Region

#Region "ToolStripButon Help"
    Private Sub tsbtnManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tsbtnManual.Click
        Process.Start(CaleFisierHelp)
    End Sub
    ''' <summary>
    ''' Shows the online page inside the application rather than in an external browser. The window
    ''' comes from frmWebBrowser.getInstance, which receives the address and the window title.
    ''' </summary>
    Private Sub tsbtnOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles tsbtnOnline.Click
        Dim fTmp As frmWebBrowser
        fTmp = frmWebBrowser.getInstance("https://support.example/isdp-on-line.html", "ISDP online")
        ' MdiParent is assigned before Show so the page opens as a child of this window, and it is
        ' then maximized inside the client area.
        fTmp.MdiParent = Me
        fTmp.WindowState = FormWindowState.Maximized
        fTmp.Show()
    End Sub

    ''' <summary>
    ''' One handler serves both the toolbar button and the menu item listed in the Handles clause.
    ''' The logic lives once, in PornesteAsistentaOnline.
    ''' </summary>
    Private Sub AsistentaOnLineToolStripMenuItem_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles tsbtnAsistenta.Click, AsistentaOnLineToolStripMenuItem.Click
        PornesteAsistentaOnline()
    End Sub
    ''' <summary>
    ''' Launches the support executable from the program folder only after File.Exists confirms it
    ''' is there. Otherwise it starts nothing and shows an informational message naming the folder
    ''' and suggesting a reinstall.
    ''' </summary>
    Private Sub PornesteAsistentaOnline()
        If System.IO.File.Exists(Application.StartupPath & "\ISDP Suport.exe") Then
            Process.Start(Application.StartupPath & "\ISDP Suport.exe")
        Else
            MessageBox.Show("Va lipseste lisierul <<ISDP Suport.exe>> din locatia " & Application.StartupPath & _
                            " ." & vbCrLf & "O reinstalare a aplicatie GarneTo Deviz Profesional 2009 va remedia " & _
                            "aceasta problema.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' The about entry has no logic of its own here. It calls modificareFormatariComponente with
    ''' True and does nothing else.
    ''' </summary>
    Private Sub DespreProgramToolStripMenuItem_Click(ByVal sender As System.Object,
                                                    ByVal e As System.EventArgs) Handles DespreProgramToolStripMenuItem.Click

        Me.modificareFormatariComponente(True)

    End Sub

    ''' <summary>
    ''' Menu entry for update checking; all the work is done in VerificaActualizari.
    ''' </summary>
    Private Sub tsmiVerificaActualizari_Click(ByVal sender As System.Object,
                                                    ByVal e As System.EventArgs) Handles tsmiVerificaActualizari.Click
        Me.VerificaActualizari()
    End Sub
    Private Sub VerificaActualizari()
        ' The updater location is read from the CaleShortUpdate registry value through a helper on
        ' clsFormatareCheckBox. When File.Exists returns False, including for an empty path, the
        ' method ends without any message, so a missing updater gives the user no feedback.
        Dim caleUpdateShort As String = GarneTo.FormatareControale.clsFormatareCheckBox.regKey_Uninstall_Value("CaleShortUpdate").ToString
        If System.IO.File.Exists(caleUpdateShort) Then
            ' Only a Yes answer proceeds. No leaves every window open and changes nothing.
            If MessageBox.Show("Pentru a continua actualizara aplucatia va trebui sa fie inchisa. Doriti sa continuati?", _
                         "Actualizare", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then

                ' Children are closed one at a time through ActiveMdiChild until none remains.
                ' Each child's Close must actually close it. A child that cancels its own closing
                ' stays active, and the update is then abandoned with the remaining windows open.
                Do While Not Me.ActiveMdiChild Is Nothing
                    Dim copil As Form = Me.ActiveMdiChild
                    copil.Close()
                    If Me.ActiveMdiChild Is copil Then Exit Sub
                Loop
                ' The updater is started only once the loop above has emptied ActiveMdiChild, and
                ' this form then closes itself. If any child stayed open, the method returned
                ' earlier and neither step runs.
                Process.Start(caleUpdateShort)
                Me.Close()
            End If
        End If
    End Sub


#End Region
End Class
