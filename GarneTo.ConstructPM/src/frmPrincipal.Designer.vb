Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.cpm_mnuPrincipal = New System.Windows.Forms.MenuStrip
        Me.cpm_mnuProiect = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tmnuNou = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tmnuDeschide = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tmnuClose = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiRecover = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiMPP = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tmnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiExportInMSPM = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiWizard = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tmnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiSalvPR = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tmnuProprietati = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tmnuIesire = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_mnuActivitatiResurse = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tmnuListaResursa = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tmnuGantt = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiRecalculeaza = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_AfiseazaDrumCriticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_GraficGanttComparativToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiWBS = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiGrafic = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiListaPuncte = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_mnuActivitati = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiAdActBaza = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiAdAct = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiAddActRec = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiJalon = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiInsertABb = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiInsertAB = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_RecurentaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiInsertPI = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiRecalculare = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiRecSimbT = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiCut = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiPasteI = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiComasare = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_MutaInSusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_MutaInJosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiPropr = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiElDec = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiElDecTot = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiStergeAct = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_mnuResurse = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiAdRes = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiModRes = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiStergRes = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsmiComRes = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ComasareaResurselorInCategorieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ComasareaIntroResursaNouaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_mnuOptiuni = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_SetariAplicatieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_CalendarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_ToolStripMenuItemProcente = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiCampuri = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_mnuRapoarte = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiProprListare = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_GraficGantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_GraficIncarcareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_RapoarteActivitatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiActivitatiDeBaza = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiActivitatiNeincepute = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiActivitatiCareUrmeazaSaInceapa = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiActivitatiInDerulare = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiActivitatiTerminate = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_RaportCostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiFluxuri = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiBuget = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiBugetComparativ = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiActivitatiCeAuDepasitBugetul = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiResurseCeAuDepasitBugetul = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiListaMateriale = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiListaManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiListaUtilaje = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiListaTransporturi = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmmiListaEchipamente = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_FerestreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_mnuAjutor = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiGhid = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_DespreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_PrinteazaFisierLogEroriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ComasareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_MarireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_MicsorareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConstructProjectManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_cmsToolbar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cpm_tsmiProiect = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiActivitati = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiReferinte = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiRapoarte = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.cpm_TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.cpm_RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.cpm_LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.cpm_ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.cpm_tlsActivitatiResurse = New System.Windows.Forms.ToolStrip
        Me.cpm_ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.cpm_tscbGrupare = New System.Windows.Forms.ToolStripComboBox
        Me.cpm_ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.cpm_tscbFiltrare = New System.Windows.Forms.ToolStripComboBox
        Me.cpm_tsbSalvRef = New System.Windows.Forms.ToolStripButton
        Me.cpm_tsbListaRef = New System.Windows.Forms.ToolStripButton
        Me.cpm_tlsRapoarte = New System.Windows.Forms.ToolStrip
        Me.cpm_tbbsRapoarteActivitati = New System.Windows.Forms.ToolStripDropDownButton
        Me.cpm_tsmiListaActivitati = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiActivitatiNeincepute = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiActivitatiCareUrmeazaSaInceapa = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiActivitatiInDerulare = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiActivitatiTerminate = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiActivitatiCareArFiTrebuitSaInceapa = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tbbsRapoarteResurse = New System.Windows.Forms.ToolStripDropDownButton
        Me.cpm_tsmiListaMateriale = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiListaManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiListaUtilaje = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiListaTransporturi = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiListaEchipamente = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tbbsRapoarteCosturi = New System.Windows.Forms.ToolStripDropDownButton
        Me.cpm_tsmiFluxuri = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiBuget = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiBugetComparativ = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiActitivatiDepasitBuget = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_tsmiResurseDepasitBuget = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.cpm_tlsProiect = New System.Windows.Forms.ToolStrip
        Me.cpm_tlsbNou = New System.Windows.Forms.ToolStripButton
        Me.cpm_tlsbDeschide = New System.Windows.Forms.ToolStripButton
        Me.cpm_tlsbSalvare = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tlsbListaResurse = New System.Windows.Forms.ToolStripButton
        Me.cpm_tlsbGantt = New System.Windows.Forms.ToolStripButton
        Me.cpm_tlsbGrafic = New System.Windows.Forms.ToolStripButton
        Me.cpm_tlsbImporta = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsbZoomIn = New System.Windows.Forms.ToolStripButton
        Me.cpm_tsbZoomOut = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsbCautare = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsbOutdent = New System.Windows.Forms.ToolStripButton
        Me.cpm_tsbIndent = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsbLink = New System.Windows.Forms.ToolStripButton
        Me.cpm_tsbUnlink = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsbSplit = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.cpm_tsbMail = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripPanel2 = New System.Windows.Forms.ToolStripPanel
        Me.cpm_tlsResurse = New System.Windows.Forms.ToolStrip
        Me.cpm_tlsbAdRes = New System.Windows.Forms.ToolStripButton
        Me.cpm_tlsbModRes = New System.Windows.Forms.ToolStripButton
        Me.cpm_tlsbStRes = New System.Windows.Forms.ToolStripButton
        Me.cpm_ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.cpm_tscbGrup = New System.Windows.Forms.ToolStripComboBox
        Me.cpm_tlcbCaut = New System.Windows.Forms.ToolStripComboBox
        Me.cpm_tltbCaut = New System.Windows.Forms.ToolStripTextBox
        Me.cpm_tlsbComasare = New System.Windows.Forms.ToolStripButton
        Me.cpm_tsbComAuto = New System.Windows.Forms.ToolStripButton
        Me.cpm_tsbComManual = New System.Windows.Forms.ToolStripButton
        Me.ExportPlanificareInSIGRIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cpm_mnuPrincipal.SuspendLayout()
        Me.cpm_cmsToolbar.SuspendLayout()
        Me.cpm_tlsActivitatiResurse.SuspendLayout()
        Me.cpm_tlsRapoarte.SuspendLayout()
        Me.cpm_tlsProiect.SuspendLayout()
        Me.cpm_tlsResurse.SuspendLayout()
        Me.SuspendLayout()
        '
        'cpm_mnuPrincipal
        '
        Me.cpm_mnuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_mnuProiect, Me.cpm_mnuActivitatiResurse, Me.cpm_mnuActivitati, Me.cpm_mnuResurse, Me.cpm_mnuOptiuni, Me.cpm_mnuRapoarte, Me.cpm_FerestreToolStripMenuItem, Me.cpm_mnuAjutor, Me.cpm_ComasareToolStripMenuItem, Me.ConstructProjectManagerToolStripMenuItem})
        Me.cpm_mnuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.cpm_mnuPrincipal.MdiWindowListItem = Me.cpm_FerestreToolStripMenuItem
        Me.cpm_mnuPrincipal.Name = "cpm_mnuPrincipal"
        Me.cpm_mnuPrincipal.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_mnuPrincipal.Size = New System.Drawing.Size(1205, 24)
        Me.cpm_mnuPrincipal.TabIndex = 0
        Me.cpm_mnuPrincipal.Text = "Fisier"
        '
        'cpm_mnuProiect
        '
        Me.cpm_mnuProiect.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tmnuNou, Me.cpm_tmnuDeschide, Me.cpm_tmnuClose, Me.cpm_tsmiRecover, Me.cpm_ToolStripSeparator6, Me.cpm_tsmiMPP, Me.cpm_tmnuImport, Me.tsmiExportInMSPM, Me.ExportPlanificareInSIGRIDToolStripMenuItem, Me.cpm_ToolStripSeparator19, Me.cpm_tsmiWizard, Me.cpm_ToolStripSeparator7, Me.cpm_tmnuSave, Me.cpm_tmnuSaveAs, Me.cpm_tsmiSalvPR, Me.cpm_tmnuProprietati, Me.cpm_ToolStripMenuItem1, Me.cpm_tmnuIesire})
        Me.cpm_mnuProiect.Name = "cpm_mnuProiect"
        Me.cpm_mnuProiect.Size = New System.Drawing.Size(56, 20)
        Me.cpm_mnuProiect.Text = "Proiect"
        '
        'cpm_tmnuNou
        '
        Me.cpm_tmnuNou.Image = My.Resources.Resources.document_new
        Me.cpm_tmnuNou.Name = "cpm_tmnuNou"
        Me.cpm_tmnuNou.ShortcutKeyDisplayString = "Ctrl+N"
        Me.cpm_tmnuNou.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuNou.Text = "Nou..."
        '
        'cpm_tmnuDeschide
        '
        Me.cpm_tmnuDeschide.Image = My.Resources.Resources.document_open
        Me.cpm_tmnuDeschide.Name = "cpm_tmnuDeschide"
        Me.cpm_tmnuDeschide.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.cpm_tmnuDeschide.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuDeschide.Text = "Deschide..."
        '
        'cpm_tmnuClose
        '
        Me.cpm_tmnuClose.Name = "cpm_tmnuClose"
        Me.cpm_tmnuClose.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuClose.Text = "Inchide proiect curent"
        '
        'cpm_tsmiRecover
        '
        Me.cpm_tsmiRecover.Name = "cpm_tsmiRecover"
        Me.cpm_tsmiRecover.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tsmiRecover.Text = "Recuperare proiect"
        '
        'cpm_ToolStripSeparator6
        '
        Me.cpm_ToolStripSeparator6.Name = "cpm_ToolStripSeparator6"
        Me.cpm_ToolStripSeparator6.Size = New System.Drawing.Size(233, 6)
        '
        'cpm_tsmiMPP
        '
        Me.cpm_tsmiMPP.Name = "cpm_tsmiMPP"
        Me.cpm_tsmiMPP.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tsmiMPP.Text = "Import din Microsoft Project"
        '
        'cpm_tmnuImport
        '
        Me.cpm_tmnuImport.Image = My.Resources.Resources.application_x_executable
        Me.cpm_tmnuImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tmnuImport.Name = "cpm_tmnuImport"
        Me.cpm_tmnuImport.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuImport.Text = "Import rapoarte de executie"
        '
        'tsmiExportInMSPM
        '
        Me.tsmiExportInMSPM.Name = "tsmiExportInMSPM"
        Me.tsmiExportInMSPM.Size = New System.Drawing.Size(236, 22)
        Me.tsmiExportInMSPM.Text = "Export in Microsoft Project"
        '
        'cpm_ToolStripSeparator19
        '
        Me.cpm_ToolStripSeparator19.Name = "cpm_ToolStripSeparator19"
        Me.cpm_ToolStripSeparator19.Size = New System.Drawing.Size(233, 6)
        '
        'cpm_tsmiWizard
        '
        Me.cpm_tsmiWizard.Image = My.Resources.Resources.wizard
        Me.cpm_tsmiWizard.Name = "cpm_tsmiWizard"
        Me.cpm_tsmiWizard.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tsmiWizard.Text = "Asistent de creare a proiectelor"
        '
        'cpm_ToolStripSeparator7
        '
        Me.cpm_ToolStripSeparator7.Name = "cpm_ToolStripSeparator7"
        Me.cpm_ToolStripSeparator7.Size = New System.Drawing.Size(233, 6)
        '
        'cpm_tmnuSave
        '
        Me.cpm_tmnuSave.Image = My.Resources.Resources.Save
        Me.cpm_tmnuSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tmnuSave.Name = "cpm_tmnuSave"
        Me.cpm_tmnuSave.ShortcutKeyDisplayString = "Ctrl+S"
        Me.cpm_tmnuSave.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuSave.Text = "Salvare"
        '
        'cpm_tmnuSaveAs
        '
        Me.cpm_tmnuSaveAs.Image = My.Resources.Resources.document_save_as
        Me.cpm_tmnuSaveAs.Name = "cpm_tmnuSaveAs"
        Me.cpm_tmnuSaveAs.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuSaveAs.Text = "Salvare ca..."
        '
        'cpm_tsmiSalvPR
        '
        Me.cpm_tsmiSalvPR.Image = My.Resources.Resources.appointment_new
        Me.cpm_tsmiSalvPR.Name = "cpm_tsmiSalvPR"
        Me.cpm_tsmiSalvPR.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tsmiSalvPR.Text = "Salvare punct de referinta"
        '
        'cpm_tmnuProprietati
        '
        Me.cpm_tmnuProprietati.Image = My.Resources.Resources.Properties
        Me.cpm_tmnuProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tmnuProprietati.Name = "cpm_tmnuProprietati"
        Me.cpm_tmnuProprietati.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuProprietati.Text = "Proprietati"
        '
        'cpm_ToolStripMenuItem1
        '
        Me.cpm_ToolStripMenuItem1.Name = "cpm_ToolStripMenuItem1"
        Me.cpm_ToolStripMenuItem1.Size = New System.Drawing.Size(233, 6)
        '
        'cpm_tmnuIesire
        '
        Me.cpm_tmnuIesire.Name = "cpm_tmnuIesire"
        Me.cpm_tmnuIesire.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.cpm_tmnuIesire.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuIesire.Text = "Iesire"
        '
        'cpm_mnuActivitatiResurse
        '
        Me.cpm_mnuActivitatiResurse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tmnuListaResursa, Me.cpm_tmnuGantt, Me.cpm_ToolStripSeparator5, Me.cpm_tsmiRecalculeaza, Me.cpm_AfiseazaDrumCriticToolStripMenuItem, Me.cpm_GraficGanttComparativToolStripMenuItem, Me.cpm_tsmiWBS, Me.cpm_ToolStripSeparator8, Me.cpm_tsmiGrafic, Me.cpm_ToolStripSeparator9, Me.cpm_tsmiListaPuncte})
        Me.cpm_mnuActivitatiResurse.Name = "cpm_mnuActivitatiResurse"
        Me.cpm_mnuActivitatiResurse.Size = New System.Drawing.Size(74, 20)
        Me.cpm_mnuActivitatiResurse.Text = "Vizualizare"
        '
        'cpm_tmnuListaResursa
        '
        Me.cpm_tmnuListaResursa.CheckOnClick = True
        Me.cpm_tmnuListaResursa.Name = "cpm_tmnuListaResursa"
        Me.cpm_tmnuListaResursa.ShortcutKeyDisplayString = "Ctrl+R"
        Me.cpm_tmnuListaResursa.Size = New System.Drawing.Size(226, 22)
        Me.cpm_tmnuListaResursa.Text = "Lista Resursa"
        '
        'cpm_tmnuGantt
        '
        Me.cpm_tmnuGantt.Checked = True
        Me.cpm_tmnuGantt.CheckOnClick = True
        Me.cpm_tmnuGantt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cpm_tmnuGantt.Name = "cpm_tmnuGantt"
        Me.cpm_tmnuGantt.ShortcutKeyDisplayString = "Ctrl+D"
        Me.cpm_tmnuGantt.Size = New System.Drawing.Size(226, 22)
        Me.cpm_tmnuGantt.Text = "Diagrama Gantt"
        '
        'cpm_ToolStripSeparator5
        '
        Me.cpm_ToolStripSeparator5.Name = "cpm_ToolStripSeparator5"
        Me.cpm_ToolStripSeparator5.Size = New System.Drawing.Size(223, 6)
        '
        'cpm_tsmiRecalculeaza
        '
        Me.cpm_tsmiRecalculeaza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsmiRecalculeaza.Name = "cpm_tsmiRecalculeaza"
        Me.cpm_tsmiRecalculeaza.Size = New System.Drawing.Size(226, 22)
        Me.cpm_tsmiRecalculeaza.Text = "Recalculeaza durate activitati"
        Me.cpm_tsmiRecalculeaza.Visible = False
        '
        'cpm_AfiseazaDrumCriticToolStripMenuItem
        '
        Me.cpm_AfiseazaDrumCriticToolStripMenuItem.Name = "cpm_AfiseazaDrumCriticToolStripMenuItem"
        Me.cpm_AfiseazaDrumCriticToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+C"
        Me.cpm_AfiseazaDrumCriticToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.cpm_AfiseazaDrumCriticToolStripMenuItem.Text = "Drum critic"
        '
        'cpm_GraficGanttComparativToolStripMenuItem
        '
        Me.cpm_GraficGanttComparativToolStripMenuItem.Name = "cpm_GraficGanttComparativToolStripMenuItem"
        Me.cpm_GraficGanttComparativToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.cpm_GraficGanttComparativToolStripMenuItem.Text = "Grafic Gantt comparativ"
        '
        'cpm_tsmiWBS
        '
        Me.cpm_tsmiWBS.Name = "cpm_tsmiWBS"
        Me.cpm_tsmiWBS.Size = New System.Drawing.Size(226, 22)
        Me.cpm_tsmiWBS.Text = "Coduri WBS"
        '
        'cpm_ToolStripSeparator8
        '
        Me.cpm_ToolStripSeparator8.Name = "cpm_ToolStripSeparator8"
        Me.cpm_ToolStripSeparator8.Size = New System.Drawing.Size(223, 6)
        '
        'cpm_tsmiGrafic
        '
        Me.cpm_tsmiGrafic.CheckOnClick = True
        Me.cpm_tsmiGrafic.Image = My.Resources.Resources.utilities_system_monitor
        Me.cpm_tsmiGrafic.Name = "cpm_tsmiGrafic"
        Me.cpm_tsmiGrafic.ShortcutKeyDisplayString = "Ctrl+G"
        Me.cpm_tsmiGrafic.Size = New System.Drawing.Size(226, 22)
        Me.cpm_tsmiGrafic.Text = "Grafic de incarcare"
        '
        'cpm_ToolStripSeparator9
        '
        Me.cpm_ToolStripSeparator9.Name = "cpm_ToolStripSeparator9"
        Me.cpm_ToolStripSeparator9.Size = New System.Drawing.Size(223, 6)
        '
        'cpm_tsmiListaPuncte
        '
        Me.cpm_tsmiListaPuncte.Image = My.Resources.Resources.format_justify_fill
        Me.cpm_tsmiListaPuncte.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.cpm_tsmiListaPuncte.Name = "cpm_tsmiListaPuncte"
        Me.cpm_tsmiListaPuncte.Size = New System.Drawing.Size(226, 22)
        Me.cpm_tsmiListaPuncte.Text = "Lista puncte de referinta"
        '
        'cpm_mnuActivitati
        '
        Me.cpm_mnuActivitati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiAdActBaza, Me.cpm_tsmiInsertABb, Me.cpm_ToolStripSeparator20, Me.cpm_tsmiRecalculare, Me.cpm_tsmiRecSimbT, Me.cpm_ToolStripSeparator26, Me.cpm_ToolStripMenuItem5, Me.cpm_ToolStripSeparator25, Me.cpm_tsmiCopy, Me.cpm_tsmiCut, Me.cpm_tsmiPaste, Me.cpm_tsmiPasteI, Me.cpm_ToolStripSeparator1, Me.cpm_tsmiComasare, Me.cpm_ToolStripSeparator11, Me.cpm_MutaInSusToolStripMenuItem, Me.cpm_MutaInJosToolStripMenuItem, Me.cpm_ToolStripSeparator12, Me.cpm_tsmiPropr, Me.cpm_ToolStripSeparator13, Me.cpm_tsmiElDec, Me.cpm_tsmiElDecTot, Me.cpm_ToolStripSeparator17, Me.cpm_tsmiStergeAct})
        Me.cpm_mnuActivitati.Name = "cpm_mnuActivitati"
        Me.cpm_mnuActivitati.Size = New System.Drawing.Size(66, 20)
        Me.cpm_mnuActivitati.Text = "Activitati"
        '
        'cpm_tsmiAdActBaza
        '
        Me.cpm_tsmiAdActBaza.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiAdAct, Me.cpm_tsmiAddActRec, Me.cpm_tsmiJalon})
        Me.cpm_tsmiAdActBaza.Image = My.Resources.Resources.window_new
        Me.cpm_tsmiAdActBaza.Name = "cpm_tsmiAdActBaza"
        Me.cpm_tsmiAdActBaza.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiAdActBaza.Text = "Adaugare"
        '
        'cpm_tsmiAdAct
        '
        Me.cpm_tsmiAdAct.Name = "cpm_tsmiAdAct"
        Me.cpm_tsmiAdAct.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cpm_tsmiAdAct.Size = New System.Drawing.Size(188, 22)
        Me.cpm_tsmiAdAct.Text = "Activitate"
        '
        'cpm_tsmiAddActRec
        '
        Me.cpm_tsmiAddActRec.Name = "cpm_tsmiAddActRec"
        Me.cpm_tsmiAddActRec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cpm_tsmiAddActRec.Size = New System.Drawing.Size(188, 22)
        Me.cpm_tsmiAddActRec.Text = "Recurenta"
        '
        'cpm_tsmiJalon
        '
        Me.cpm_tsmiJalon.Name = "cpm_tsmiJalon"
        Me.cpm_tsmiJalon.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.cpm_tsmiJalon.Size = New System.Drawing.Size(188, 22)
        Me.cpm_tsmiJalon.Text = "Punct intermediar"
        '
        'cpm_tsmiInsertABb
        '
        Me.cpm_tsmiInsertABb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiInsertAB, Me.cpm_RecurentaToolStripMenuItem, Me.cpm_tsmiInsertPI})
        Me.cpm_tsmiInsertABb.Name = "cpm_tsmiInsertABb"
        Me.cpm_tsmiInsertABb.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiInsertABb.Text = "Inserare"
        '
        'cpm_tsmiInsertAB
        '
        Me.cpm_tsmiInsertAB.Name = "cpm_tsmiInsertAB"
        Me.cpm_tsmiInsertAB.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.cpm_tsmiInsertAB.Size = New System.Drawing.Size(220, 22)
        Me.cpm_tsmiInsertAB.Text = "Activitate"
        '
        'cpm_RecurentaToolStripMenuItem
        '
        Me.cpm_RecurentaToolStripMenuItem.Name = "cpm_RecurentaToolStripMenuItem"
        Me.cpm_RecurentaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.cpm_RecurentaToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.cpm_RecurentaToolStripMenuItem.Text = "Recurenta"
        '
        'cpm_tsmiInsertPI
        '
        Me.cpm_tsmiInsertPI.Name = "cpm_tsmiInsertPI"
        Me.cpm_tsmiInsertPI.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.cpm_tsmiInsertPI.Size = New System.Drawing.Size(220, 22)
        Me.cpm_tsmiInsertPI.Text = "Punct intermediar"
        '
        'cpm_ToolStripSeparator20
        '
        Me.cpm_ToolStripSeparator20.Name = "cpm_ToolStripSeparator20"
        Me.cpm_ToolStripSeparator20.Size = New System.Drawing.Size(391, 6)
        '
        'cpm_tsmiRecalculare
        '
        Me.cpm_tsmiRecalculare.Name = "cpm_tsmiRecalculare"
        Me.cpm_tsmiRecalculare.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiRecalculare.Text = "Recalculare simbol nivel selectat"
        Me.cpm_tsmiRecalculare.Visible = False
        '
        'cpm_tsmiRecSimbT
        '
        Me.cpm_tsmiRecSimbT.Name = "cpm_tsmiRecSimbT"
        Me.cpm_tsmiRecSimbT.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiRecSimbT.Text = "Recalculare WBS toate activitatile"
        '
        'cpm_ToolStripSeparator26
        '
        Me.cpm_ToolStripSeparator26.Name = "cpm_ToolStripSeparator26"
        Me.cpm_ToolStripSeparator26.Size = New System.Drawing.Size(391, 6)
        '
        'cpm_ToolStripMenuItem5
        '
        Me.cpm_ToolStripMenuItem5.Image = My.Resources.Resources.search_over
        Me.cpm_ToolStripMenuItem5.Name = "cpm_ToolStripMenuItem5"
        Me.cpm_ToolStripMenuItem5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.cpm_ToolStripMenuItem5.Size = New System.Drawing.Size(394, 22)
        Me.cpm_ToolStripMenuItem5.Text = "Cautare"
        '
        'cpm_ToolStripSeparator25
        '
        Me.cpm_ToolStripSeparator25.Name = "cpm_ToolStripSeparator25"
        Me.cpm_ToolStripSeparator25.Size = New System.Drawing.Size(391, 6)
        '
        'cpm_tsmiCopy
        '
        Me.cpm_tsmiCopy.Image = My.Resources.Resources.edit_copy
        Me.cpm_tsmiCopy.Name = "cpm_tsmiCopy"
        Me.cpm_tsmiCopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.cpm_tsmiCopy.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiCopy.Text = "Copy"
        '
        'cpm_tsmiCut
        '
        Me.cpm_tsmiCut.Image = My.Resources.Resources.edit_cut
        Me.cpm_tsmiCut.Name = "cpm_tsmiCut"
        Me.cpm_tsmiCut.ShortcutKeyDisplayString = "Ctrl+X"
        Me.cpm_tsmiCut.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiCut.Text = "Cut"
        '
        'cpm_tsmiPaste
        '
        Me.cpm_tsmiPaste.Image = My.Resources.Resources.edit_paste
        Me.cpm_tsmiPaste.Name = "cpm_tsmiPaste"
        Me.cpm_tsmiPaste.ShortcutKeyDisplayString = "Ctrl+V"
        Me.cpm_tsmiPaste.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiPaste.Text = "Paste"
        '
        'cpm_tsmiPasteI
        '
        Me.cpm_tsmiPasteI.Name = "cpm_tsmiPasteI"
        Me.cpm_tsmiPasteI.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiPasteI.Text = "Inserarea activitatii (copiate/taiate)"
        '
        'cpm_ToolStripSeparator1
        '
        Me.cpm_ToolStripSeparator1.Name = "cpm_ToolStripSeparator1"
        Me.cpm_ToolStripSeparator1.Size = New System.Drawing.Size(391, 6)
        '
        'cpm_tsmiComasare
        '
        Me.cpm_tsmiComasare.Image = My.Resources.Resources.system_file_manager
        Me.cpm_tsmiComasare.Name = "cpm_tsmiComasare"
        Me.cpm_tsmiComasare.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiComasare.Text = "Comaseaza activitati"
        '
        'cpm_ToolStripSeparator11
        '
        Me.cpm_ToolStripSeparator11.Name = "cpm_ToolStripSeparator11"
        Me.cpm_ToolStripSeparator11.Size = New System.Drawing.Size(391, 6)
        '
        'cpm_MutaInSusToolStripMenuItem
        '
        Me.cpm_MutaInSusToolStripMenuItem.Image = My.Resources.Resources.go_up
        Me.cpm_MutaInSusToolStripMenuItem.Name = "cpm_MutaInSusToolStripMenuItem"
        Me.cpm_MutaInSusToolStripMenuItem.Size = New System.Drawing.Size(394, 22)
        Me.cpm_MutaInSusToolStripMenuItem.Text = "Muta in sus"
        '
        'cpm_MutaInJosToolStripMenuItem
        '
        Me.cpm_MutaInJosToolStripMenuItem.Image = My.Resources.Resources.go_down
        Me.cpm_MutaInJosToolStripMenuItem.Name = "cpm_MutaInJosToolStripMenuItem"
        Me.cpm_MutaInJosToolStripMenuItem.Size = New System.Drawing.Size(394, 22)
        Me.cpm_MutaInJosToolStripMenuItem.Text = "Muta in jos"
        '
        'cpm_ToolStripSeparator12
        '
        Me.cpm_ToolStripSeparator12.Name = "cpm_ToolStripSeparator12"
        Me.cpm_ToolStripSeparator12.Size = New System.Drawing.Size(391, 6)
        '
        'cpm_tsmiPropr
        '
        Me.cpm_tsmiPropr.Image = My.Resources.Resources.Properties
        Me.cpm_tsmiPropr.Name = "cpm_tsmiPropr"
        Me.cpm_tsmiPropr.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiPropr.Text = "Proprietati"
        '
        'cpm_ToolStripSeparator13
        '
        Me.cpm_ToolStripSeparator13.Name = "cpm_ToolStripSeparator13"
        Me.cpm_ToolStripSeparator13.Size = New System.Drawing.Size(391, 6)
        '
        'cpm_tsmiElDec
        '
        Me.cpm_tsmiElDec.Image = My.Resources.Resources.format_indent_more
        Me.cpm_tsmiElDec.Name = "cpm_tsmiElDec"
        Me.cpm_tsmiElDec.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiElDec.Text = "Eliminare decalaje predecesor"
        '
        'cpm_tsmiElDecTot
        '
        Me.cpm_tsmiElDecTot.Image = My.Resources.Resources.format_justify_fill
        Me.cpm_tsmiElDecTot.Name = "cpm_tsmiElDecTot"
        Me.cpm_tsmiElDecTot.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiElDecTot.Text = "Eliminare decalaje fata de predecesor pentru toate activitatile"
        '
        'cpm_ToolStripSeparator17
        '
        Me.cpm_ToolStripSeparator17.Name = "cpm_ToolStripSeparator17"
        Me.cpm_ToolStripSeparator17.Size = New System.Drawing.Size(391, 6)
        '
        'cpm_tsmiStergeAct
        '
        Me.cpm_tsmiStergeAct.Image = My.Resources.Resources.emblem_unreadable
        Me.cpm_tsmiStergeAct.Name = "cpm_tsmiStergeAct"
        Me.cpm_tsmiStergeAct.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiStergeAct.Text = "Sterge activitatea"
        '
        'cpm_mnuResurse
        '
        Me.cpm_mnuResurse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiAdRes, Me.cpm_tsmiModRes, Me.cpm_tsmiStergRes, Me.cpm_ToolStripSeparator14, Me.cpm_tsmiComRes, Me.cpm_ComasareaResurselorInCategorieToolStripMenuItem, Me.cpm_ComasareaIntroResursaNouaToolStripMenuItem})
        Me.cpm_mnuResurse.Name = "cpm_mnuResurse"
        Me.cpm_mnuResurse.Size = New System.Drawing.Size(59, 20)
        Me.cpm_mnuResurse.Text = "Resurse"
        '
        'cpm_tsmiAdRes
        '
        Me.cpm_tsmiAdRes.Image = My.Resources.Resources.battery
        Me.cpm_tsmiAdRes.Name = "cpm_tsmiAdRes"
        Me.cpm_tsmiAdRes.Size = New System.Drawing.Size(252, 22)
        Me.cpm_tsmiAdRes.Text = "Adauga resursa"
        '
        'cpm_tsmiModRes
        '
        Me.cpm_tsmiModRes.Image = My.Resources.Resources.accessories_text_editor
        Me.cpm_tsmiModRes.Name = "cpm_tsmiModRes"
        Me.cpm_tsmiModRes.Size = New System.Drawing.Size(252, 22)
        Me.cpm_tsmiModRes.Text = "Modifica resursa"
        '
        'cpm_tsmiStergRes
        '
        Me.cpm_tsmiStergRes.Image = My.Resources.Resources.image_missing
        Me.cpm_tsmiStergRes.Name = "cpm_tsmiStergRes"
        Me.cpm_tsmiStergRes.Size = New System.Drawing.Size(252, 22)
        Me.cpm_tsmiStergRes.Text = "Sterge resursa"
        '
        'cpm_ToolStripSeparator14
        '
        Me.cpm_ToolStripSeparator14.Name = "cpm_ToolStripSeparator14"
        Me.cpm_ToolStripSeparator14.Size = New System.Drawing.Size(249, 6)
        '
        'cpm_tsmiComRes
        '
        Me.cpm_tsmiComRes.Image = My.Resources.Resources.preferences_desktop_theme
        Me.cpm_tsmiComRes.Name = "cpm_tsmiComRes"
        Me.cpm_tsmiComRes.Size = New System.Drawing.Size(252, 22)
        Me.cpm_tsmiComRes.Text = "Comasare resurse"
        '
        'cpm_ComasareaResurselorInCategorieToolStripMenuItem
        '
        Me.cpm_ComasareaResurselorInCategorieToolStripMenuItem.Name = "cpm_ComasareaResurselorInCategorieToolStripMenuItem"
        Me.cpm_ComasareaResurselorInCategorieToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.cpm_ComasareaResurselorInCategorieToolStripMenuItem.Text = "Comasarea resurselor in categorie"
        '
        'cpm_ComasareaIntroResursaNouaToolStripMenuItem
        '
        Me.cpm_ComasareaIntroResursaNouaToolStripMenuItem.Name = "cpm_ComasareaIntroResursaNouaToolStripMenuItem"
        Me.cpm_ComasareaIntroResursaNouaToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.cpm_ComasareaIntroResursaNouaToolStripMenuItem.Text = "Comasarea intr-o resursa noua"
        '
        'cpm_mnuOptiuni
        '
        Me.cpm_mnuOptiuni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_SetariAplicatieToolStripMenuItem, Me.cpm_CalendarToolStripMenuItem, Me.cpm_ToolStripSeparator3, Me.cpm_ToolStripMenuItemProcente, Me.cpm_tsmiCampuri})
        Me.cpm_mnuOptiuni.Name = "cpm_mnuOptiuni"
        Me.cpm_mnuOptiuni.Size = New System.Drawing.Size(59, 20)
        Me.cpm_mnuOptiuni.Text = "Optiuni"
        '
        'cpm_SetariAplicatieToolStripMenuItem
        '
        Me.cpm_SetariAplicatieToolStripMenuItem.Image = My.Resources.Resources.preferences_system
        Me.cpm_SetariAplicatieToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_SetariAplicatieToolStripMenuItem.Name = "cpm_SetariAplicatieToolStripMenuItem"
        Me.cpm_SetariAplicatieToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.cpm_SetariAplicatieToolStripMenuItem.Text = "Setari aplicatie"
        '
        'cpm_CalendarToolStripMenuItem
        '
        Me.cpm_CalendarToolStripMenuItem.Image = My.Resources.Resources.Calendar_schedule
        Me.cpm_CalendarToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_CalendarToolStripMenuItem.Name = "cpm_CalendarToolStripMenuItem"
        Me.cpm_CalendarToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.cpm_CalendarToolStripMenuItem.Text = "Calendar"
        Me.cpm_CalendarToolStripMenuItem.Visible = False
        '
        'cpm_ToolStripSeparator3
        '
        Me.cpm_ToolStripSeparator3.Name = "cpm_ToolStripSeparator3"
        Me.cpm_ToolStripSeparator3.Size = New System.Drawing.Size(208, 6)
        '
        'cpm_ToolStripMenuItemProcente
        '
        Me.cpm_ToolStripMenuItemProcente.CheckOnClick = True
        Me.cpm_ToolStripMenuItemProcente.Name = "cpm_ToolStripMenuItemProcente"
        Me.cpm_ToolStripMenuItemProcente.Size = New System.Drawing.Size(211, 22)
        Me.cpm_ToolStripMenuItemProcente.Text = "Afisare procente incarcare"
        Me.cpm_ToolStripMenuItemProcente.Visible = False
        '
        'cpm_tsmiCampuri
        '
        Me.cpm_tsmiCampuri.Name = "cpm_tsmiCampuri"
        Me.cpm_tsmiCampuri.Size = New System.Drawing.Size(211, 22)
        Me.cpm_tsmiCampuri.Text = "Definire campuri utilizator"
        '
        'cpm_mnuRapoarte
        '
        Me.cpm_mnuRapoarte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiProprListare, Me.cpm_tsmiPrint, Me.cpm_ToolStripSeparator24, Me.cpm_GraficGantToolStripMenuItem, Me.cpm_GraficIncarcareToolStripMenuItem, Me.cpm_RapoarteActivitatiToolStripMenuItem, Me.cpm_RaportCostToolStripMenuItem, Me.cpm_ToolStripMenuItem2})
        Me.cpm_mnuRapoarte.Name = "cpm_mnuRapoarte"
        Me.cpm_mnuRapoarte.Size = New System.Drawing.Size(66, 20)
        Me.cpm_mnuRapoarte.Text = "Rapoarte"
        '
        'cpm_tsmiProprListare
        '
        Me.cpm_tsmiProprListare.Name = "cpm_tsmiProprListare"
        Me.cpm_tsmiProprListare.Size = New System.Drawing.Size(196, 22)
        Me.cpm_tsmiProprListare.Text = "Setari listare Gantt"
        '
        'cpm_tsmiPrint
        '
        Me.cpm_tsmiPrint.Name = "cpm_tsmiPrint"
        Me.cpm_tsmiPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.cpm_tsmiPrint.Size = New System.Drawing.Size(196, 22)
        Me.cpm_tsmiPrint.Text = "Listare Gantt"
        '
        'cpm_ToolStripSeparator24
        '
        Me.cpm_ToolStripSeparator24.Name = "cpm_ToolStripSeparator24"
        Me.cpm_ToolStripSeparator24.Size = New System.Drawing.Size(193, 6)
        '
        'cpm_GraficGantToolStripMenuItem
        '
        Me.cpm_GraficGantToolStripMenuItem.Name = "cpm_GraficGantToolStripMenuItem"
        Me.cpm_GraficGantToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.cpm_GraficGantToolStripMenuItem.Text = "Grafic incarcare"
        Me.cpm_GraficGantToolStripMenuItem.Visible = False
        '
        'cpm_GraficIncarcareToolStripMenuItem
        '
        Me.cpm_GraficIncarcareToolStripMenuItem.Enabled = False
        Me.cpm_GraficIncarcareToolStripMenuItem.Name = "cpm_GraficIncarcareToolStripMenuItem"
        Me.cpm_GraficIncarcareToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.cpm_GraficIncarcareToolStripMenuItem.Text = "Grafic incarcare resursa"
        '
        'cpm_RapoarteActivitatiToolStripMenuItem
        '
        Me.cpm_RapoarteActivitatiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmmiActivitatiDeBaza, Me.cpm_tsmmiActivitatiNeincepute, Me.cpm_tsmmiActivitatiCareUrmeazaSaInceapa, Me.cpm_tsmmiActivitatiInDerulare, Me.cpm_tsmmiActivitatiTerminate, Me.cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa})
        Me.cpm_RapoarteActivitatiToolStripMenuItem.Name = "cpm_RapoarteActivitatiToolStripMenuItem"
        Me.cpm_RapoarteActivitatiToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.cpm_RapoarteActivitatiToolStripMenuItem.Text = "Rapoarte Activitati"
        '
        'cpm_tsmmiActivitatiDeBaza
        '
        Me.cpm_tsmmiActivitatiDeBaza.Name = "cpm_tsmmiActivitatiDeBaza"
        Me.cpm_tsmmiActivitatiDeBaza.Size = New System.Drawing.Size(268, 22)
        Me.cpm_tsmmiActivitatiDeBaza.Text = "Lista activitati"
        '
        'cpm_tsmmiActivitatiNeincepute
        '
        Me.cpm_tsmmiActivitatiNeincepute.Name = "cpm_tsmmiActivitatiNeincepute"
        Me.cpm_tsmmiActivitatiNeincepute.Size = New System.Drawing.Size(268, 22)
        Me.cpm_tsmmiActivitatiNeincepute.Text = "Activitati Neincepute"
        Me.cpm_tsmmiActivitatiNeincepute.Visible = False
        '
        'cpm_tsmmiActivitatiCareUrmeazaSaInceapa
        '
        Me.cpm_tsmmiActivitatiCareUrmeazaSaInceapa.Name = "cpm_tsmmiActivitatiCareUrmeazaSaInceapa"
        Me.cpm_tsmmiActivitatiCareUrmeazaSaInceapa.Size = New System.Drawing.Size(268, 22)
        Me.cpm_tsmmiActivitatiCareUrmeazaSaInceapa.Text = "Activitati care urmeaza sa inceapa"
        Me.cpm_tsmmiActivitatiCareUrmeazaSaInceapa.Visible = False
        '
        'cpm_tsmmiActivitatiInDerulare
        '
        Me.cpm_tsmmiActivitatiInDerulare.Name = "cpm_tsmmiActivitatiInDerulare"
        Me.cpm_tsmmiActivitatiInDerulare.Size = New System.Drawing.Size(268, 22)
        Me.cpm_tsmmiActivitatiInDerulare.Text = "Activitati in Derulare"
        Me.cpm_tsmmiActivitatiInDerulare.Visible = False
        '
        'cpm_tsmmiActivitatiTerminate
        '
        Me.cpm_tsmmiActivitatiTerminate.Name = "cpm_tsmmiActivitatiTerminate"
        Me.cpm_tsmmiActivitatiTerminate.Size = New System.Drawing.Size(268, 22)
        Me.cpm_tsmmiActivitatiTerminate.Text = "Activitati Terminate"
        Me.cpm_tsmmiActivitatiTerminate.Visible = False
        '
        'cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa
        '
        Me.cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa.Name = "cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa"
        Me.cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa.Size = New System.Drawing.Size(268, 22)
        Me.cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa.Text = "Activitati care ar fi Trebuit sa Inceapa"
        Me.cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa.Visible = False
        '
        'cpm_RaportCostToolStripMenuItem
        '
        Me.cpm_RaportCostToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmmiFluxuri, Me.cpm_tsmmiBuget, Me.cpm_tsmmiBugetComparativ, Me.cpm_tsmmiActivitatiCeAuDepasitBugetul, Me.cpm_tsmmiResurseCeAuDepasitBugetul})
        Me.cpm_RaportCostToolStripMenuItem.Name = "cpm_RaportCostToolStripMenuItem"
        Me.cpm_RaportCostToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.cpm_RaportCostToolStripMenuItem.Text = "Rapoarte Cost"
        '
        'cpm_tsmmiFluxuri
        '
        Me.cpm_tsmmiFluxuri.Name = "cpm_tsmmiFluxuri"
        Me.cpm_tsmmiFluxuri.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmmiFluxuri.Text = "Fluxuri"
        '
        'cpm_tsmmiBuget
        '
        Me.cpm_tsmmiBuget.Name = "cpm_tsmmiBuget"
        Me.cpm_tsmmiBuget.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmmiBuget.Text = "Buget"
        '
        'cpm_tsmmiBugetComparativ
        '
        Me.cpm_tsmmiBugetComparativ.Name = "cpm_tsmmiBugetComparativ"
        Me.cpm_tsmmiBugetComparativ.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmmiBugetComparativ.Text = "Buget (comparativ)"
        '
        'cpm_tsmmiActivitatiCeAuDepasitBugetul
        '
        Me.cpm_tsmmiActivitatiCeAuDepasitBugetul.Name = "cpm_tsmmiActivitatiCeAuDepasitBugetul"
        Me.cpm_tsmmiActivitatiCeAuDepasitBugetul.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmmiActivitatiCeAuDepasitBugetul.Text = "Activitati ce au Depasit Bugetul (comparativ)"
        '
        'cpm_tsmmiResurseCeAuDepasitBugetul
        '
        Me.cpm_tsmmiResurseCeAuDepasitBugetul.Name = "cpm_tsmmiResurseCeAuDepasitBugetul"
        Me.cpm_tsmmiResurseCeAuDepasitBugetul.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmmiResurseCeAuDepasitBugetul.Text = "Resurse ce au Depasit Bugetul (comparativ)"
        '
        'cpm_ToolStripMenuItem2
        '
        Me.cpm_ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmmiListaMateriale, Me.cpm_tsmmiListaManopera, Me.cpm_tsmmiListaUtilaje, Me.cpm_tsmmiListaTransporturi, Me.cpm_tsmmiListaEchipamente})
        Me.cpm_ToolStripMenuItem2.Name = "cpm_ToolStripMenuItem2"
        Me.cpm_ToolStripMenuItem2.Size = New System.Drawing.Size(196, 22)
        Me.cpm_ToolStripMenuItem2.Text = "Rapoarte Resurse"
        '
        'cpm_tsmmiListaMateriale
        '
        Me.cpm_tsmmiListaMateriale.Name = "cpm_tsmmiListaMateriale"
        Me.cpm_tsmmiListaMateriale.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmmiListaMateriale.Text = "Lista materiale"
        '
        'cpm_tsmmiListaManopera
        '
        Me.cpm_tsmmiListaManopera.Name = "cpm_tsmmiListaManopera"
        Me.cpm_tsmmiListaManopera.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmmiListaManopera.Text = "Lista manopera"
        '
        'cpm_tsmmiListaUtilaje
        '
        Me.cpm_tsmmiListaUtilaje.Name = "cpm_tsmmiListaUtilaje"
        Me.cpm_tsmmiListaUtilaje.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmmiListaUtilaje.Text = "Lista utilaje"
        '
        'cpm_tsmmiListaTransporturi
        '
        Me.cpm_tsmmiListaTransporturi.Name = "cpm_tsmmiListaTransporturi"
        Me.cpm_tsmmiListaTransporturi.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmmiListaTransporturi.Text = "Lista transporturi"
        '
        'cpm_tsmmiListaEchipamente
        '
        Me.cpm_tsmmiListaEchipamente.Name = "cpm_tsmmiListaEchipamente"
        Me.cpm_tsmmiListaEchipamente.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmmiListaEchipamente.Text = "Lista echipamente"
        '
        'cpm_FerestreToolStripMenuItem
        '
        Me.cpm_FerestreToolStripMenuItem.Name = "cpm_FerestreToolStripMenuItem"
        Me.cpm_FerestreToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.cpm_FerestreToolStripMenuItem.Text = "Ferestre"
        '
        'cpm_mnuAjutor
        '
        Me.cpm_mnuAjutor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiGhid, Me.cpm_DespreToolStripMenuItem, Me.cpm_ToolStripMenuItem3, Me.cpm_PrinteazaFisierLogEroriToolStripMenuItem, Me.cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem})
        Me.cpm_mnuAjutor.Name = "cpm_mnuAjutor"
        Me.cpm_mnuAjutor.Size = New System.Drawing.Size(52, 20)
        Me.cpm_mnuAjutor.Text = "Ajutor"
        '
        'cpm_tsmiGhid
        '
        Me.cpm_tsmiGhid.Image = My.Resources.Resources.Help
        Me.cpm_tsmiGhid.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsmiGhid.Name = "cpm_tsmiGhid"
        Me.cpm_tsmiGhid.Size = New System.Drawing.Size(255, 22)
        Me.cpm_tsmiGhid.Text = "Ghid de utilizare"
        '
        'cpm_DespreToolStripMenuItem
        '
        Me.cpm_DespreToolStripMenuItem.Name = "cpm_DespreToolStripMenuItem"
        Me.cpm_DespreToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.cpm_DespreToolStripMenuItem.Text = "Despre Program"
        '
        'cpm_ToolStripMenuItem3
        '
        Me.cpm_ToolStripMenuItem3.Name = "cpm_ToolStripMenuItem3"
        Me.cpm_ToolStripMenuItem3.Size = New System.Drawing.Size(252, 6)
        '
        'cpm_PrinteazaFisierLogEroriToolStripMenuItem
        '
        Me.cpm_PrinteazaFisierLogEroriToolStripMenuItem.Enabled = False
        Me.cpm_PrinteazaFisierLogEroriToolStripMenuItem.Name = "cpm_PrinteazaFisierLogEroriToolStripMenuItem"
        Me.cpm_PrinteazaFisierLogEroriToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.cpm_PrinteazaFisierLogEroriToolStripMenuItem.Text = "Printeaza fisier log erori"
        '
        'cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem
        '
        Me.cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem.Enabled = False
        Me.cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem.Name = "cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem"
        Me.cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem.Text = "Trimite fisier log erori prin Internet"
        '
        'cpm_ComasareToolStripMenuItem
        '
        Me.cpm_ComasareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_MarireToolStripMenuItem, Me.cpm_MicsorareToolStripMenuItem})
        Me.cpm_ComasareToolStripMenuItem.Name = "cpm_ComasareToolStripMenuItem"
        Me.cpm_ComasareToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.cpm_ComasareToolStripMenuItem.Text = "Fake"
        Me.cpm_ComasareToolStripMenuItem.Visible = False
        '
        'cpm_MarireToolStripMenuItem
        '
        Me.cpm_MarireToolStripMenuItem.Name = "cpm_MarireToolStripMenuItem"
        Me.cpm_MarireToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Oemplus), System.Windows.Forms.Keys)
        Me.cpm_MarireToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.cpm_MarireToolStripMenuItem.Text = "Marire"
        Me.cpm_MarireToolStripMenuItem.Visible = False
        '
        'cpm_MicsorareToolStripMenuItem
        '
        Me.cpm_MicsorareToolStripMenuItem.Name = "cpm_MicsorareToolStripMenuItem"
        Me.cpm_MicsorareToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.OemMinus), System.Windows.Forms.Keys)
        Me.cpm_MicsorareToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.cpm_MicsorareToolStripMenuItem.Text = "Micsorare"
        Me.cpm_MicsorareToolStripMenuItem.Visible = False
        '
        'ConstructProjectManagerToolStripMenuItem
        '
        Me.ConstructProjectManagerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AToolStripMenuItem})
        Me.ConstructProjectManagerToolStripMenuItem.Name = "ConstructProjectManagerToolStripMenuItem"
        Me.ConstructProjectManagerToolStripMenuItem.Size = New System.Drawing.Size(161, 20)
        Me.ConstructProjectManagerToolStripMenuItem.Text = "Construct Project Manager"
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AToolStripMenuItem.Text = "a"
        '
        'cpm_cmsToolbar
        '
        Me.cpm_cmsToolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiProiect, Me.cpm_tsmiActivitati, Me.cpm_tsmiReferinte, Me.cpm_tsmiRapoarte})
        Me.cpm_cmsToolbar.Name = "cmsGrid"
        Me.cpm_cmsToolbar.Size = New System.Drawing.Size(176, 92)
        '
        'cpm_tsmiProiect
        '
        Me.cpm_tsmiProiect.Checked = True
        Me.cpm_tsmiProiect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cpm_tsmiProiect.Name = "cpm_tsmiProiect"
        Me.cpm_tsmiProiect.Size = New System.Drawing.Size(175, 22)
        Me.cpm_tsmiProiect.Text = "Proiect"
        '
        'cpm_tsmiActivitati
        '
        Me.cpm_tsmiActivitati.Checked = True
        Me.cpm_tsmiActivitati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cpm_tsmiActivitati.Name = "cpm_tsmiActivitati"
        Me.cpm_tsmiActivitati.Size = New System.Drawing.Size(175, 22)
        Me.cpm_tsmiActivitati.Text = "Activitati si Resurse"
        '
        'cpm_tsmiReferinte
        '
        Me.cpm_tsmiReferinte.Checked = True
        Me.cpm_tsmiReferinte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cpm_tsmiReferinte.Name = "cpm_tsmiReferinte"
        Me.cpm_tsmiReferinte.Size = New System.Drawing.Size(175, 22)
        Me.cpm_tsmiReferinte.Text = "Puncte de referinta"
        '
        'cpm_tsmiRapoarte
        '
        Me.cpm_tsmiRapoarte.Checked = True
        Me.cpm_tsmiRapoarte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cpm_tsmiRapoarte.Name = "cpm_tsmiRapoarte"
        Me.cpm_tsmiRapoarte.Size = New System.Drawing.Size(175, 22)
        Me.cpm_tsmiRapoarte.Text = "Rapoarte"
        '
        'cpm_BottomToolStripPanel
        '
        Me.cpm_BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.cpm_BottomToolStripPanel.Name = "cpm_BottomToolStripPanel"
        Me.cpm_BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.cpm_BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cpm_BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'cpm_TopToolStripPanel
        '
        Me.cpm_TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.cpm_TopToolStripPanel.Name = "cpm_TopToolStripPanel"
        Me.cpm_TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.cpm_TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cpm_TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'cpm_RightToolStripPanel
        '
        Me.cpm_RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.cpm_RightToolStripPanel.Name = "cpm_RightToolStripPanel"
        Me.cpm_RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.cpm_RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cpm_RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'cpm_LeftToolStripPanel
        '
        Me.cpm_LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.cpm_LeftToolStripPanel.Name = "cpm_LeftToolStripPanel"
        Me.cpm_LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.cpm_LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cpm_LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'cpm_ContentPanel
        '
        Me.cpm_ContentPanel.Size = New System.Drawing.Size(916, 695)
        '
        'cpm_tlsActivitatiResurse
        '
        Me.cpm_tlsActivitatiResurse.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsActivitatiResurse.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.cpm_tlsActivitatiResurse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_ToolStripSeparator2, Me.cpm_ToolStripLabel1, Me.cpm_tscbGrupare, Me.cpm_ToolStripLabel2, Me.cpm_tscbFiltrare, Me.cpm_tsbSalvRef, Me.cpm_tsbListaRef})
        Me.cpm_tlsActivitatiResurse.Location = New System.Drawing.Point(470, 50)
        Me.cpm_tlsActivitatiResurse.Name = "cpm_tlsActivitatiResurse"
        Me.cpm_tlsActivitatiResurse.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsActivitatiResurse.Size = New System.Drawing.Size(442, 29)
        Me.cpm_tlsActivitatiResurse.TabIndex = 1
        Me.cpm_tlsActivitatiResurse.Text = "tlseActicitatiResurse"
        '
        'cpm_ToolStripSeparator2
        '
        Me.cpm_ToolStripSeparator2.Name = "cpm_ToolStripSeparator2"
        Me.cpm_ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'cpm_ToolStripLabel1
        '
        Me.cpm_ToolStripLabel1.Name = "cpm_ToolStripLabel1"
        Me.cpm_ToolStripLabel1.Size = New System.Drawing.Size(52, 26)
        Me.cpm_ToolStripLabel1.Text = "Grupare:"
        '
        'cpm_tscbGrupare
        '
        Me.cpm_tscbGrupare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cpm_tscbGrupare.Items.AddRange(New Object() {"Fara grupare", "Durata", "Realizari"})
        Me.cpm_tscbGrupare.Name = "cpm_tscbGrupare"
        Me.cpm_tscbGrupare.Size = New System.Drawing.Size(121, 29)
        '
        'cpm_ToolStripLabel2
        '
        Me.cpm_ToolStripLabel2.Name = "cpm_ToolStripLabel2"
        Me.cpm_ToolStripLabel2.Size = New System.Drawing.Size(43, 26)
        Me.cpm_ToolStripLabel2.Text = "Filtrare"
        '
        'cpm_tscbFiltrare
        '
        Me.cpm_tscbFiltrare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cpm_tscbFiltrare.Items.AddRange(New Object() {"Toate activitatile", "Activitati incheiate", "Activitati neincheiate", "Activitati in derulare", "Activitati de pe drumul critic", "Activitati in intervalul...", "Activitati ce contin resursele...", "Filtrare proprie..."})
        Me.cpm_tscbFiltrare.Name = "cpm_tscbFiltrare"
        Me.cpm_tscbFiltrare.Size = New System.Drawing.Size(161, 29)
        '
        'cpm_tsbSalvRef
        '
        Me.cpm_tsbSalvRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbSalvRef.Image = My.Resources.Resources.appointment_new
        Me.cpm_tsbSalvRef.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbSalvRef.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbSalvRef.Name = "cpm_tsbSalvRef"
        Me.cpm_tsbSalvRef.Size = New System.Drawing.Size(26, 26)
        Me.cpm_tsbSalvRef.Text = "ToolStripButton1"
        Me.cpm_tsbSalvRef.ToolTipText = "Salveaza punct de referinta"
        '
        'cpm_tsbListaRef
        '
        Me.cpm_tsbListaRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbListaRef.Image = My.Resources.Resources.accessories_text_editor
        Me.cpm_tsbListaRef.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbListaRef.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbListaRef.Name = "cpm_tsbListaRef"
        Me.cpm_tsbListaRef.Size = New System.Drawing.Size(26, 26)
        Me.cpm_tsbListaRef.Text = "ToolStripButton2"
        Me.cpm_tsbListaRef.ToolTipText = "Lista puncte de referinta"
        '
        'cpm_tlsRapoarte
        '
        Me.cpm_tlsRapoarte.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsRapoarte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tbbsRapoarteActivitati, Me.cpm_tbbsRapoarteResurse, Me.cpm_tbbsRapoarteCosturi, Me.cpm_ToolStripLabel4})
        Me.cpm_tlsRapoarte.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.cpm_tlsRapoarte.Location = New System.Drawing.Point(833, 24)
        Me.cpm_tlsRapoarte.Name = "cpm_tlsRapoarte"
        Me.cpm_tlsRapoarte.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsRapoarte.Size = New System.Drawing.Size(348, 24)
        Me.cpm_tlsRapoarte.TabIndex = 3
        Me.cpm_tlsRapoarte.Visible = False
        '
        'cpm_tbbsRapoarteActivitati
        '
        Me.cpm_tbbsRapoarteActivitati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cpm_tbbsRapoarteActivitati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiListaActivitati, Me.cpm_tsmiActivitatiNeincepute, Me.cpm_tsmiActivitatiCareUrmeazaSaInceapa, Me.cpm_tsmiActivitatiInDerulare, Me.cpm_tsmiActivitatiTerminate, Me.cpm_tsmiActivitatiCareArFiTrebuitSaInceapa})
        Me.cpm_tbbsRapoarteActivitati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tbbsRapoarteActivitati.Name = "cpm_tbbsRapoarteActivitati"
        Me.cpm_tbbsRapoarteActivitati.Size = New System.Drawing.Size(117, 19)
        Me.cpm_tbbsRapoarteActivitati.Text = "Rapoarte Activitati"
        '
        'cpm_tsmiListaActivitati
        '
        Me.cpm_tsmiListaActivitati.Name = "cpm_tsmiListaActivitati"
        Me.cpm_tsmiListaActivitati.Size = New System.Drawing.Size(265, 22)
        Me.cpm_tsmiListaActivitati.Text = "Lista activitati"
        '
        'cpm_tsmiActivitatiNeincepute
        '
        Me.cpm_tsmiActivitatiNeincepute.Name = "cpm_tsmiActivitatiNeincepute"
        Me.cpm_tsmiActivitatiNeincepute.Size = New System.Drawing.Size(265, 22)
        Me.cpm_tsmiActivitatiNeincepute.Text = "Activitati Neincepute"
        Me.cpm_tsmiActivitatiNeincepute.Visible = False
        '
        'cpm_tsmiActivitatiCareUrmeazaSaInceapa
        '
        Me.cpm_tsmiActivitatiCareUrmeazaSaInceapa.Name = "cpm_tsmiActivitatiCareUrmeazaSaInceapa"
        Me.cpm_tsmiActivitatiCareUrmeazaSaInceapa.Size = New System.Drawing.Size(265, 22)
        Me.cpm_tsmiActivitatiCareUrmeazaSaInceapa.Text = "Activitati care urmeaza sa Inceapa"
        Me.cpm_tsmiActivitatiCareUrmeazaSaInceapa.Visible = False
        '
        'cpm_tsmiActivitatiInDerulare
        '
        Me.cpm_tsmiActivitatiInDerulare.Name = "cpm_tsmiActivitatiInDerulare"
        Me.cpm_tsmiActivitatiInDerulare.Size = New System.Drawing.Size(265, 22)
        Me.cpm_tsmiActivitatiInDerulare.Text = "Activitati in Derulare"
        Me.cpm_tsmiActivitatiInDerulare.Visible = False
        '
        'cpm_tsmiActivitatiTerminate
        '
        Me.cpm_tsmiActivitatiTerminate.Name = "cpm_tsmiActivitatiTerminate"
        Me.cpm_tsmiActivitatiTerminate.Size = New System.Drawing.Size(265, 22)
        Me.cpm_tsmiActivitatiTerminate.Text = "Ativitati Terminate"
        Me.cpm_tsmiActivitatiTerminate.Visible = False
        '
        'cpm_tsmiActivitatiCareArFiTrebuitSaInceapa
        '
        Me.cpm_tsmiActivitatiCareArFiTrebuitSaInceapa.Name = "cpm_tsmiActivitatiCareArFiTrebuitSaInceapa"
        Me.cpm_tsmiActivitatiCareArFiTrebuitSaInceapa.Size = New System.Drawing.Size(265, 22)
        Me.cpm_tsmiActivitatiCareArFiTrebuitSaInceapa.Text = "Activitati care ar fi trebuit sa Inceapa"
        Me.cpm_tsmiActivitatiCareArFiTrebuitSaInceapa.Visible = False
        '
        'cpm_tbbsRapoarteResurse
        '
        Me.cpm_tbbsRapoarteResurse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cpm_tbbsRapoarteResurse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiListaMateriale, Me.cpm_tsmiListaManopera, Me.cpm_tsmiListaUtilaje, Me.cpm_tsmiListaTransporturi, Me.cpm_tsmiListaEchipamente})
        Me.cpm_tbbsRapoarteResurse.Image = CType(resources.GetObject("cpm_tbbsRapoarteResurse.Image"), System.Drawing.Image)
        Me.cpm_tbbsRapoarteResurse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tbbsRapoarteResurse.Name = "cpm_tbbsRapoarteResurse"
        Me.cpm_tbbsRapoarteResurse.Size = New System.Drawing.Size(107, 19)
        Me.cpm_tbbsRapoarteResurse.Text = "Rapoarte resurse"
        Me.cpm_tbbsRapoarteResurse.ToolTipText = "Rapoarte resurse"
        '
        'cpm_tsmiListaMateriale
        '
        Me.cpm_tsmiListaMateriale.Name = "cpm_tsmiListaMateriale"
        Me.cpm_tsmiListaMateriale.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmiListaMateriale.Text = "Lista materiale"
        '
        'cpm_tsmiListaManopera
        '
        Me.cpm_tsmiListaManopera.Name = "cpm_tsmiListaManopera"
        Me.cpm_tsmiListaManopera.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmiListaManopera.Text = "Lista manopera"
        '
        'cpm_tsmiListaUtilaje
        '
        Me.cpm_tsmiListaUtilaje.Name = "cpm_tsmiListaUtilaje"
        Me.cpm_tsmiListaUtilaje.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmiListaUtilaje.Text = "Lista utilaje"
        '
        'cpm_tsmiListaTransporturi
        '
        Me.cpm_tsmiListaTransporturi.Name = "cpm_tsmiListaTransporturi"
        Me.cpm_tsmiListaTransporturi.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmiListaTransporturi.Text = "Lista transporturi"
        '
        'cpm_tsmiListaEchipamente
        '
        Me.cpm_tsmiListaEchipamente.Name = "cpm_tsmiListaEchipamente"
        Me.cpm_tsmiListaEchipamente.Size = New System.Drawing.Size(170, 22)
        Me.cpm_tsmiListaEchipamente.Text = "Lista echipamente"
        '
        'cpm_tbbsRapoarteCosturi
        '
        Me.cpm_tbbsRapoarteCosturi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cpm_tbbsRapoarteCosturi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiFluxuri, Me.cpm_tsmiBuget, Me.cpm_tsmiBugetComparativ, Me.cpm_tsmiActitivatiDepasitBuget, Me.cpm_tsmiResurseDepasitBuget})
        Me.cpm_tbbsRapoarteCosturi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tbbsRapoarteCosturi.Name = "cpm_tbbsRapoarteCosturi"
        Me.cpm_tbbsRapoarteCosturi.Size = New System.Drawing.Size(108, 19)
        Me.cpm_tbbsRapoarteCosturi.Text = "Rapoarte Costuri"
        '
        'cpm_tsmiFluxuri
        '
        Me.cpm_tsmiFluxuri.Name = "cpm_tsmiFluxuri"
        Me.cpm_tsmiFluxuri.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmiFluxuri.Text = "Fluxuri"
        '
        'cpm_tsmiBuget
        '
        Me.cpm_tsmiBuget.Name = "cpm_tsmiBuget"
        Me.cpm_tsmiBuget.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmiBuget.Text = "Buget"
        '
        'cpm_tsmiBugetComparativ
        '
        Me.cpm_tsmiBugetComparativ.Name = "cpm_tsmiBugetComparativ"
        Me.cpm_tsmiBugetComparativ.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmiBugetComparativ.Text = "Buget (comparativ)"
        '
        'cpm_tsmiActitivatiDepasitBuget
        '
        Me.cpm_tsmiActitivatiDepasitBuget.Name = "cpm_tsmiActitivatiDepasitBuget"
        Me.cpm_tsmiActitivatiDepasitBuget.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmiActitivatiDepasitBuget.Text = "Activitati ce au Depasit Bugetul (comparativ)"
        '
        'cpm_tsmiResurseDepasitBuget
        '
        Me.cpm_tsmiResurseDepasitBuget.Name = "cpm_tsmiResurseDepasitBuget"
        Me.cpm_tsmiResurseDepasitBuget.Size = New System.Drawing.Size(309, 22)
        Me.cpm_tsmiResurseDepasitBuget.Text = "Resurse ce au Depasit Bugetul (comparativ)"
        '
        'cpm_ToolStripLabel4
        '
        Me.cpm_ToolStripLabel4.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpm_ToolStripLabel4.Name = "cpm_ToolStripLabel4"
        Me.cpm_ToolStripLabel4.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.cpm_ToolStripLabel4.Size = New System.Drawing.Size(15, 21)
        Me.cpm_ToolStripLabel4.Text = " "
        '
        'cpm_tlsProiect
        '
        Me.cpm_tlsProiect.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsProiect.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.cpm_tlsProiect.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tlsbNou, Me.cpm_tlsbDeschide, Me.cpm_tlsbSalvare, Me.cpm_ToolStripSeparator4, Me.cpm_tlsbListaResurse, Me.cpm_tlsbGantt, Me.cpm_tlsbGrafic, Me.cpm_tlsbImporta, Me.cpm_ToolStripSeparator10, Me.cpm_tsbZoomIn, Me.cpm_tsbZoomOut, Me.cpm_ToolStripSeparator15, Me.cpm_tsbCautare, Me.cpm_ToolStripSeparator16, Me.cpm_tsbOutdent, Me.cpm_tsbIndent, Me.cpm_ToolStripSeparator21, Me.cpm_tsbLink, Me.cpm_tsbUnlink, Me.cpm_ToolStripSeparator22, Me.cpm_tsbSplit, Me.cpm_ToolStripSeparator23, Me.cpm_tsbMail})
        Me.cpm_tlsProiect.Location = New System.Drawing.Point(0, 24)
        Me.cpm_tlsProiect.Name = "cpm_tlsProiect"
        Me.cpm_tlsProiect.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsProiect.Size = New System.Drawing.Size(433, 31)
        Me.cpm_tlsProiect.TabIndex = 0
        Me.cpm_tlsProiect.Text = "tlsProiect"
        '
        'cpm_tlsbNou
        '
        Me.cpm_tlsbNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbNou.Image = My.Resources.Resources.document_new
        Me.cpm_tlsbNou.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbNou.Name = "cpm_tlsbNou"
        Me.cpm_tlsbNou.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tlsbNou.Text = "Proiect Nou (Ctrl+N)"
        '
        'cpm_tlsbDeschide
        '
        Me.cpm_tlsbDeschide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbDeschide.Image = My.Resources.Resources.document_open
        Me.cpm_tlsbDeschide.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbDeschide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbDeschide.Name = "cpm_tlsbDeschide"
        Me.cpm_tlsbDeschide.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tlsbDeschide.Text = "Deschide Proiect (Ctrl+O)"
        '
        'cpm_tlsbSalvare
        '
        Me.cpm_tlsbSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbSalvare.Image = My.Resources.Resources.Save
        Me.cpm_tlsbSalvare.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbSalvare.Name = "cpm_tlsbSalvare"
        Me.cpm_tlsbSalvare.Size = New System.Drawing.Size(23, 28)
        Me.cpm_tlsbSalvare.Text = "Salvare (Ctrl+S)"
        '
        'cpm_ToolStripSeparator4
        '
        Me.cpm_ToolStripSeparator4.Name = "cpm_ToolStripSeparator4"
        Me.cpm_ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'cpm_tlsbListaResurse
        '
        Me.cpm_tlsbListaResurse.CheckOnClick = True
        Me.cpm_tlsbListaResurse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbListaResurse.Image = My.Resources.Resources.x_office_spreadsheet
        Me.cpm_tlsbListaResurse.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbListaResurse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbListaResurse.Name = "cpm_tlsbListaResurse"
        Me.cpm_tlsbListaResurse.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tlsbListaResurse.Text = "Lista de Resurse (Ctrl+R)"
        Me.cpm_tlsbListaResurse.ToolTipText = "Lista de Resurse (Ctrl+R)"
        '
        'cpm_tlsbGantt
        '
        Me.cpm_tlsbGantt.Checked = True
        Me.cpm_tlsbGantt.CheckOnClick = True
        Me.cpm_tlsbGantt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cpm_tlsbGantt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbGantt.Image = My.Resources.Resources.preferences_desktop_locale
        Me.cpm_tlsbGantt.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbGantt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbGantt.Name = "cpm_tlsbGantt"
        Me.cpm_tlsbGantt.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tlsbGantt.Text = "ToolStripButton1"
        Me.cpm_tlsbGantt.ToolTipText = "Diagrama Gantt (Ctrl+D)"
        '
        'cpm_tlsbGrafic
        '
        Me.cpm_tlsbGrafic.CheckOnClick = True
        Me.cpm_tlsbGrafic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbGrafic.Image = My.Resources.Resources.utilities_system_monitor
        Me.cpm_tlsbGrafic.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbGrafic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbGrafic.Name = "cpm_tlsbGrafic"
        Me.cpm_tlsbGrafic.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tlsbGrafic.Text = "ToolStripButton1"
        Me.cpm_tlsbGrafic.ToolTipText = "Grafic de incarcare (Ctrl+G)"
        '
        'cpm_tlsbImporta
        '
        Me.cpm_tlsbImporta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbImporta.Image = My.Resources.Resources.application_x_executable
        Me.cpm_tlsbImporta.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbImporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbImporta.Name = "cpm_tlsbImporta"
        Me.cpm_tlsbImporta.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tlsbImporta.Text = "Import WinDoc"
        Me.cpm_tlsbImporta.Visible = False
        '
        'cpm_ToolStripSeparator10
        '
        Me.cpm_ToolStripSeparator10.Name = "cpm_ToolStripSeparator10"
        Me.cpm_ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        '
        'cpm_tsbZoomIn
        '
        Me.cpm_tsbZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbZoomIn.Image = My.Resources.Resources.list_add
        Me.cpm_tsbZoomIn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbZoomIn.Name = "cpm_tsbZoomIn"
        Me.cpm_tsbZoomIn.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tsbZoomIn.Text = "ToolStripButton1"
        Me.cpm_tsbZoomIn.ToolTipText = "Mareste"
        '
        'cpm_tsbZoomOut
        '
        Me.cpm_tsbZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbZoomOut.Image = My.Resources.Resources.list_remove
        Me.cpm_tsbZoomOut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbZoomOut.Name = "cpm_tsbZoomOut"
        Me.cpm_tsbZoomOut.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tsbZoomOut.Text = "ToolStripButton2"
        Me.cpm_tsbZoomOut.ToolTipText = "Micsoreaza"
        '
        'cpm_ToolStripSeparator15
        '
        Me.cpm_ToolStripSeparator15.Name = "cpm_ToolStripSeparator15"
        Me.cpm_ToolStripSeparator15.Size = New System.Drawing.Size(6, 31)
        '
        'cpm_tsbCautare
        '
        Me.cpm_tsbCautare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbCautare.Image = My.Resources.Resources.search_over
        Me.cpm_tsbCautare.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbCautare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbCautare.Name = "cpm_tsbCautare"
        Me.cpm_tsbCautare.Size = New System.Drawing.Size(27, 28)
        Me.cpm_tsbCautare.Text = "ToolStripButton1"
        Me.cpm_tsbCautare.ToolTipText = "Cautare"
        '
        'cpm_ToolStripSeparator16
        '
        Me.cpm_ToolStripSeparator16.Name = "cpm_ToolStripSeparator16"
        Me.cpm_ToolStripSeparator16.Size = New System.Drawing.Size(6, 31)
        '
        'cpm_tsbOutdent
        '
        Me.cpm_tsbOutdent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbOutdent.Image = My.Resources.Resources.go_previous
        Me.cpm_tsbOutdent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbOutdent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbOutdent.Name = "cpm_tsbOutdent"
        Me.cpm_tsbOutdent.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tsbOutdent.Text = "ToolStripButton1"
        Me.cpm_tsbOutdent.ToolTipText = "Outdent"
        '
        'cpm_tsbIndent
        '
        Me.cpm_tsbIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbIndent.Image = My.Resources.Resources.go_next
        Me.cpm_tsbIndent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbIndent.Name = "cpm_tsbIndent"
        Me.cpm_tsbIndent.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tsbIndent.Text = "ToolStripButton2"
        Me.cpm_tsbIndent.ToolTipText = "Indent"
        '
        'cpm_ToolStripSeparator21
        '
        Me.cpm_ToolStripSeparator21.Name = "cpm_ToolStripSeparator21"
        Me.cpm_ToolStripSeparator21.Size = New System.Drawing.Size(6, 31)
        '
        'cpm_tsbLink
        '
        Me.cpm_tsbLink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbLink.Image = My.Resources.Resources.link1
        Me.cpm_tsbLink.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbLink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbLink.Name = "cpm_tsbLink"
        Me.cpm_tsbLink.Size = New System.Drawing.Size(26, 28)
        Me.cpm_tsbLink.Text = "Link"
        '
        'cpm_tsbUnlink
        '
        Me.cpm_tsbUnlink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbUnlink.Image = My.Resources.Resources.unlink
        Me.cpm_tsbUnlink.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbUnlink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbUnlink.Name = "cpm_tsbUnlink"
        Me.cpm_tsbUnlink.Size = New System.Drawing.Size(28, 28)
        Me.cpm_tsbUnlink.Text = "Unlink"
        '
        'cpm_ToolStripSeparator22
        '
        Me.cpm_ToolStripSeparator22.Name = "cpm_ToolStripSeparator22"
        Me.cpm_ToolStripSeparator22.Size = New System.Drawing.Size(6, 31)
        '
        'cpm_tsbSplit
        '
        Me.cpm_tsbSplit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbSplit.Image = My.Resources.Resources.Split
        Me.cpm_tsbSplit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbSplit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbSplit.Name = "cpm_tsbSplit"
        Me.cpm_tsbSplit.Size = New System.Drawing.Size(27, 28)
        Me.cpm_tsbSplit.Text = "Imparte activitate"
        '
        'cpm_ToolStripSeparator23
        '
        Me.cpm_ToolStripSeparator23.Name = "cpm_ToolStripSeparator23"
        Me.cpm_ToolStripSeparator23.Size = New System.Drawing.Size(6, 31)
        '
        'cpm_tsbMail
        '
        Me.cpm_tsbMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbMail.Image = My.Resources.Resources.ico_mail
        Me.cpm_tsbMail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbMail.Name = "cpm_tsbMail"
        Me.cpm_tsbMail.Size = New System.Drawing.Size(23, 28)
        Me.cpm_tsbMail.Text = "Trimite mail"
        '
        'cpm_ToolStripPanel2
        '
        Me.cpm_ToolStripPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpm_ToolStripPanel2.Location = New System.Drawing.Point(0, 24)
        Me.cpm_ToolStripPanel2.Name = "cpm_ToolStripPanel2"
        Me.cpm_ToolStripPanel2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.cpm_ToolStripPanel2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_ToolStripPanel2.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cpm_ToolStripPanel2.Size = New System.Drawing.Size(1205, 0)
        '
        'cpm_tlsResurse
        '
        Me.cpm_tlsResurse.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsResurse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tlsbAdRes, Me.cpm_tlsbModRes, Me.cpm_tlsbStRes, Me.cpm_ToolStripLabel3, Me.cpm_tscbGrup, Me.cpm_tlcbCaut, Me.cpm_tltbCaut, Me.cpm_tlsbComasare, Me.cpm_tsbComAuto, Me.cpm_tsbComManual})
        Me.cpm_tlsResurse.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.cpm_tlsResurse.Location = New System.Drawing.Point(20, 86)
        Me.cpm_tlsResurse.Name = "cpm_tlsResurse"
        Me.cpm_tlsResurse.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsResurse.Size = New System.Drawing.Size(608, 29)
        Me.cpm_tlsResurse.TabIndex = 3
        Me.cpm_tlsResurse.Visible = False
        '
        'cpm_tlsbAdRes
        '
        Me.cpm_tlsbAdRes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbAdRes.Image = My.Resources.Resources.battery
        Me.cpm_tlsbAdRes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbAdRes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbAdRes.Name = "cpm_tlsbAdRes"
        Me.cpm_tlsbAdRes.Size = New System.Drawing.Size(26, 26)
        Me.cpm_tlsbAdRes.ToolTipText = "Adauga Resursa"
        '
        'cpm_tlsbModRes
        '
        Me.cpm_tlsbModRes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbModRes.Image = My.Resources.Resources.accessories_text_editor
        Me.cpm_tlsbModRes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbModRes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbModRes.Name = "cpm_tlsbModRes"
        Me.cpm_tlsbModRes.Size = New System.Drawing.Size(26, 26)
        Me.cpm_tlsbModRes.ToolTipText = "Modifica Resursa"
        '
        'cpm_tlsbStRes
        '
        Me.cpm_tlsbStRes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbStRes.Image = My.Resources.Resources.image_missing
        Me.cpm_tlsbStRes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbStRes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbStRes.Name = "cpm_tlsbStRes"
        Me.cpm_tlsbStRes.Size = New System.Drawing.Size(26, 26)
        Me.cpm_tlsbStRes.ToolTipText = "Sterge Resursa"
        '
        'cpm_ToolStripLabel3
        '
        Me.cpm_ToolStripLabel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cpm_ToolStripLabel3.Name = "cpm_ToolStripLabel3"
        Me.cpm_ToolStripLabel3.Size = New System.Drawing.Size(89, 15)
        Me.cpm_ToolStripLabel3.Text = "Grupeaza dupa:"
        Me.cpm_ToolStripLabel3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cpm_ToolStripLabel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'cpm_tscbGrup
        '
        Me.cpm_tscbGrup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cpm_tscbGrup.Items.AddRange(New Object() {"material", "manopera", "utilaj", "transport", "echipamente", "toate"})
        Me.cpm_tscbGrup.Name = "cpm_tscbGrup"
        Me.cpm_tscbGrup.Size = New System.Drawing.Size(121, 23)
        '
        'cpm_tlcbCaut
        '
        Me.cpm_tlcbCaut.BackColor = System.Drawing.SystemColors.Control
        Me.cpm_tlcbCaut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cpm_tlcbCaut.Items.AddRange(New Object() {"Cauta dupa denumire:", "Cauta dupa cod:"})
        Me.cpm_tlcbCaut.Name = "cpm_tlcbCaut"
        Me.cpm_tlcbCaut.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.cpm_tlcbCaut.Size = New System.Drawing.Size(135, 23)
        '
        'cpm_tltbCaut
        '
        Me.cpm_tltbCaut.Name = "cpm_tltbCaut"
        Me.cpm_tltbCaut.Size = New System.Drawing.Size(100, 23)
        '
        'cpm_tlsbComasare
        '
        Me.cpm_tlsbComasare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tlsbComasare.Image = My.Resources.Resources.preferences_desktop_theme
        Me.cpm_tlsbComasare.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tlsbComasare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tlsbComasare.Name = "cpm_tlsbComasare"
        Me.cpm_tlsbComasare.Size = New System.Drawing.Size(26, 26)
        Me.cpm_tlsbComasare.Text = "ToolStripButton1"
        Me.cpm_tlsbComasare.ToolTipText = "Comasarea totala a resurselor in categorie"
        '
        'cpm_tsbComAuto
        '
        Me.cpm_tsbComAuto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbComAuto.Image = My.Resources.Resources.applications_development
        Me.cpm_tsbComAuto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbComAuto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbComAuto.Name = "cpm_tsbComAuto"
        Me.cpm_tsbComAuto.Size = New System.Drawing.Size(26, 26)
        Me.cpm_tsbComAuto.Text = "Comasarea resurselor in categorie"
        '
        'cpm_tsbComManual
        '
        Me.cpm_tsbComManual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cpm_tsbComManual.Image = My.Resources.Resources.mail_mark_junk
        Me.cpm_tsbComManual.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpm_tsbComManual.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tsbComManual.Name = "cpm_tsbComManual"
        Me.cpm_tsbComManual.Size = New System.Drawing.Size(26, 26)
        Me.cpm_tsbComManual.Text = "Comasarea intr-o resursa noua"
        '
        'ExportPlanificareInSIGRIDToolStripMenuItem
        '
        Me.ExportPlanificareInSIGRIDToolStripMenuItem.Name = "ExportPlanificareInSIGRIDToolStripMenuItem"
        Me.ExportPlanificareInSIGRIDToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.ExportPlanificareInSIGRIDToolStripMenuItem.Text = "Export planificare in SIGRID"
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1205, 590)
        Me.Controls.Add(Me.cpm_tlsProiect)
        Me.Controls.Add(Me.cpm_tlsResurse)
        Me.Controls.Add(Me.cpm_tlsRapoarte)
        Me.Controls.Add(Me.cpm_ToolStripPanel2)
        Me.Controls.Add(Me.cpm_mnuPrincipal)
        Me.Controls.Add(Me.cpm_tlsActivitatiResurse)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.cpm_mnuPrincipal
        Me.Name = "frmPrincipal"
        Me.Text = "frmPrincipal"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.cpm_mnuPrincipal.ResumeLayout(False)
        Me.cpm_mnuPrincipal.PerformLayout()
        Me.cpm_cmsToolbar.ResumeLayout(False)
        Me.cpm_tlsActivitatiResurse.ResumeLayout(False)
        Me.cpm_tlsActivitatiResurse.PerformLayout()
        Me.cpm_tlsRapoarte.ResumeLayout(False)
        Me.cpm_tlsRapoarte.PerformLayout()
        Me.cpm_tlsProiect.ResumeLayout(False)
        Me.cpm_tlsProiect.PerformLayout()
        Me.cpm_tlsResurse.ResumeLayout(False)
        Me.cpm_tlsResurse.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
