Partial Class frmWinDocBase
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWinDocBase))
        Me.cmsFunctii = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSuma = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMedia = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMax = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNimic = New System.Windows.Forms.ToolStripMenuItem()
        Me.stpFunctie = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.timStartWD = New System.Windows.Forms.Timer(Me.components)
        Me.tsDevizAnalitic = New System.Windows.Forms.ToolStrip()
        Me.tsbtnInvestitii = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnContracte = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnIndicatoare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnResurse = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnOferte = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnParteneri = New System.Windows.Forms.ToolStripButton()
        Me.tsGeneral = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsbtnAntemasuratoare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnDevizAnalitic = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnRaportExecutie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnDevizGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnConstructPM = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnOnline = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnAsistenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnActualizare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsBtnMinimize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnLoader = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripPanel1 = New System.Windows.Forms.ToolStripPanel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FisierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaterialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManoperaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilajToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NouToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResursaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaResurseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MijlocDeTransportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportExportDataDevizDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataConstructToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescarcaActualizariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportActualizariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiverseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAntemasuratori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOfertari = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDecontari = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDevizGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiProjectManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStreseazaBD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiIndicatoare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiComponenteAnexe = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiUM = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiIndiciRecapitulatii = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiParteneri = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFiseTehnice = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDocumenteExterne = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteSubsol = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiIstoricCheiCautare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCriteriiFiltare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiParametrii = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRapoarte = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiComponenteValoriVariabile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCursEuro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiIndiciCAEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiIndiceTotalPreturiDeConsum = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretCarburant = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretEnergieElectrica = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSalariuMediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCategoriiDeLucrari = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCpv = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSetCoeficienti = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecapitulatii = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDictionare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptiuniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministrareBazeDeDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAdminConturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLogOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.FereastraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IesireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AscundeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditorDevizVizualizare = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAntetDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCorp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecapitulatiiDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiComparCuSimilar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiInchideFerestre = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMinimizareFerestre = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMaximizareFerestre = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRestaurareFerestre = New System.Windows.Forms.ToolStripMenuItem()
        Me.SdToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGhidUtilizare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPlanExemplu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsistentaOnLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiVerificaActualizari = New System.Windows.Forms.ToolStripMenuItem()
        Me.DespreProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomepageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InregistrareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DezactivareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtaseazaFisiereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDatasetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfiseazaAscundeMeniuAscunsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConstructProjectManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_mnuProiect = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tmnuNou = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tmnuDeschide = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tmnuClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiRecover = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiMPP = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tmnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExportMSPM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportPlanificareInSIGRIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiWizard = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tmnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiSalvPR = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tmnuProprietati = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_mnuActivitatiResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tmnuListaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tmnuGantt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiRecalculeaza = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_AfiseazaDrumCriticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_GraficGanttComparativToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiWBS = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiGrafic = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiListaPuncte = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_mnuActivitati = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiAdActBaza = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiAdAct = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiAddActRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiJalon = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiInsertABb = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiInsertAB = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_RecurentaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiInsertPI = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiRecalculare = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiRecSimbT = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiPasteI = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiComasare = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_MutaInSusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_MutaInJosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiPropr = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiElDec = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiElDecTot = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiStergeAct = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_mnuResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiAdRes = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiModRes = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiStergRes = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsmiComRes = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ComasareaResurselorInCategorieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ComasareaIntroResursaNouaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_mnuOptiuni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_SetariAplicatieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_CalendarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_ToolStripMenuItemProcente = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiCampuri = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_mnuRapoarte = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiProprListare = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_GraficGantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_GraficIncarcareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_RapoarteActivitatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiActivitatiDeBaza = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiActivitatiNeincepute = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiActivitatiCareUrmeazaSaInceapa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiActivitatiInDerulare = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiActivitatiTerminate = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_RaportCostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiFluxuri = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiBuget = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiBugetComparativ = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiActivitatiCeAuDepasitBugetul = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiResurseCeAuDepasitBugetul = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiListaMateriale = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiListaManopera = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiListaUtilaje = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiListaTransporturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmmiListaEchipamente = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_mnuAjutor = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_tsmiGhid = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_DespreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_PrinteazaFisierLogEroriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DCInternToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportDinExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ImportInternOferteExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ExportIntern = New System.Windows.Forms.ToolStripMenuItem()
        Me.FunctiiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OferteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_StergePreturiIntern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ModificarePreturiProcentualIntern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_DublicarePreturiCuDataActualizataIntern = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPregatirePreturiActuale = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeniuAscunsPentruVariiFunctiiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeschidereCronometruToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsFerestreActive = New System.Windows.Forms.ToolStrip()
        Me.timMDIChildActivate = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsNotify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiNotify_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotify_Afisare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotify_AdministrareBazeDeDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotify_GarneToDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotify_Actualizare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotify_AsistentaOnLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotify_GarneToOnLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotify_ManualDeUtilizare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotify_Videolectii = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpm_ToolStripPanel2 = New System.Windows.Forms.ToolStripPanel()
        Me.cpm_tlsProiect = New System.Windows.Forms.ToolStrip()
        Me.cpm_tlsbNou = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsbDeschide = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsbSalvare = New System.Windows.Forms.ToolStripButton()
        Me.cpm_ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tlsbListaResurse = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsbGantt = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsbGrafic = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsbImporta = New System.Windows.Forms.ToolStripButton()
        Me.cpm_ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsbZoomIn = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tsbZoomOut = New System.Windows.Forms.ToolStripButton()
        Me.cpm_ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsbCautare = New System.Windows.Forms.ToolStripButton()
        Me.cpm_ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsbOutdent = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tsbIndent = New System.Windows.Forms.ToolStripButton()
        Me.cpm_ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsbLink = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tsbUnlink = New System.Windows.Forms.ToolStripButton()
        Me.cpm_ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsbSplit = New System.Windows.Forms.ToolStripButton()
        Me.cpm_ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_tsbMail = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsActivitatiResurse = New System.Windows.Forms.ToolStrip()
        Me.cpm_ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cpm_ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cpm_tscbGrupare = New System.Windows.Forms.ToolStripComboBox()
        Me.cpm_ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cpm_tscbFiltrare = New System.Windows.Forms.ToolStripComboBox()
        Me.cpm_tsbSalvRef = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tsbListaRef = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsResurse = New System.Windows.Forms.ToolStrip()
        Me.cpm_tlsbAdRes = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsbModRes = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsbStRes = New System.Windows.Forms.ToolStripButton()
        Me.cpm_ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cpm_tscbGrup = New System.Windows.Forms.ToolStripComboBox()
        Me.cpm_tlcbCaut = New System.Windows.Forms.ToolStripComboBox()
        Me.cpm_tltbCaut = New System.Windows.Forms.ToolStripTextBox()
        Me.cpm_tlsbComasare = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tsbComAuto = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tsbComManual = New System.Windows.Forms.ToolStripButton()
        Me.cpm_tlsRapoarte = New System.Windows.Forms.ToolStrip()
        Me.tbbsRapoarteActivitati = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiListaActivitati = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiActivitatiNeincepute = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiActivitatiCareUrmeazaSaInceapa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiActivitatiInDerulare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiActivitatiTerminate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiActivitatiCareArFiTrebuitSaInceapa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbsRapoarteResurse = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiListaMateriale = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiListaManopera = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiListaUtilaje = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiListaTransporturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiListaEchipamente = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbsRapoarteCosturi = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiFluxuri = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBuget = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBugetComparativ = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiActitivatiDepasitBuget = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiResurseDepasitBuget = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.timCheckHASP = New System.Windows.Forms.Timer(Me.components)
        Me.timValidareLicenta = New System.Windows.Forms.Timer(Me.components)
        Me.timSalvareAutomataDeviz = New System.Windows.Forms.Timer(Me.components)
        Me.panSus = New System.Windows.Forms.Panel()
        Me.MultiProgressBar1 = New GarneTo.DataSourceComponents.MultiProgressBar()
        Me.cpm_tlsFrmActivitati = New System.Windows.Forms.ToolStrip()
        Me.tsbAdaugareActivitate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbRestrange = New System.Windows.Forms.ToolStripButton()
        Me.tsbExtinde = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToateActivitatileDePeNivelul1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToateActivitatileDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSus = New System.Windows.Forms.ToolStripButton()
        Me.tsbJos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbComaseaza = New System.Windows.Forms.ToolStripButton()
        Me.tsbProprietati = New System.Windows.Forms.ToolStripButton()
        Me.tsbPropAll = New System.Windows.Forms.ToolStripButton()
        Me.tsbRegrupare = New System.Windows.Forms.ToolStripButton()
        Me.tsbComRes = New System.Windows.Forms.ToolStripButton()
        Me.tsbRegrupare2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbStergAct = New System.Windows.Forms.ToolStripButton()
        Me.tsStare = New System.Windows.Forms.ToolStrip()
        Me.stpVersiuneApp = New System.Windows.Forms.ToolStripButton()
        Me.stpCale = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AdministrareBazeDeDateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.stpPreturi = New System.Windows.Forms.ToolStripDropDownButton()
        Me.cmsPreturi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDataRef1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDataRef2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDataRef3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDataRef4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDataRef5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDataRef6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDataRef7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDataRef8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.stpVersiuneDB = New System.Windows.Forms.ToolStripButton()
        Me.stpLei = New System.Windows.Forms.ToolStripButton()
        Me.stpUser = New System.Windows.Forms.ToolStripDropDownButton()
        Me.IesireContToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministrareUtilizatoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.stpModConectare = New System.Windows.Forms.ToolStripButton()
        Me.stpPauza = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bgwHASP = New System.ComponentModel.BackgroundWorker()
        Me.cmsFunctii.SuspendLayout()
        Me.tsDevizAnalitic.SuspendLayout()
        Me.tsGeneral.SuspendLayout()
        Me.ToolStripPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.cmsNotify.SuspendLayout()
        Me.cpm_tlsProiect.SuspendLayout()
        Me.cpm_tlsActivitatiResurse.SuspendLayout()
        Me.cpm_tlsResurse.SuspendLayout()
        Me.cpm_tlsRapoarte.SuspendLayout()
        Me.panSus.SuspendLayout()
        Me.cpm_tlsFrmActivitati.SuspendLayout()
        Me.tsStare.SuspendLayout()
        Me.cmsPreturi.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsFunctii
        '
        Me.cmsFunctii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSuma, Me.tsmiMedia, Me.tsmiMax, Me.tsmiMin, Me.tsmiCount, Me.tsmiNimic})
        Me.cmsFunctii.Name = "cmsFunctii"
        Me.cmsFunctii.OwnerItem = Me.stpFunctie
        Me.cmsFunctii.Size = New System.Drawing.Size(108, 136)
        '
        'tsmiSuma
        '
        Me.tsmiSuma.Checked = True
        Me.tsmiSuma.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiSuma.Name = "tsmiSuma"
        Me.tsmiSuma.Size = New System.Drawing.Size(107, 22)
        Me.tsmiSuma.Text = "Suma"
        '
        'tsmiMedia
        '
        Me.tsmiMedia.Name = "tsmiMedia"
        Me.tsmiMedia.Size = New System.Drawing.Size(107, 22)
        Me.tsmiMedia.Text = "Media"
        '
        'tsmiMax
        '
        Me.tsmiMax.Name = "tsmiMax"
        Me.tsmiMax.Size = New System.Drawing.Size(107, 22)
        Me.tsmiMax.Text = "Max"
        '
        'tsmiMin
        '
        Me.tsmiMin.Name = "tsmiMin"
        Me.tsmiMin.Size = New System.Drawing.Size(107, 22)
        Me.tsmiMin.Text = "Min"
        '
        'tsmiCount
        '
        Me.tsmiCount.Name = "tsmiCount"
        Me.tsmiCount.Size = New System.Drawing.Size(107, 22)
        Me.tsmiCount.Text = "Count"
        '
        'tsmiNimic
        '
        Me.tsmiNimic.Name = "tsmiNimic"
        Me.tsmiNimic.Size = New System.Drawing.Size(107, 22)
        Me.tsmiNimic.Text = "Nimic"
        '
        'stpFunctie
        '
        Me.stpFunctie.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.stpFunctie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpFunctie.DropDown = Me.cmsFunctii
        Me.stpFunctie.Image = CType(resources.GetObject("stpFunctie.Image"), System.Drawing.Image)
        Me.stpFunctie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpFunctie.Name = "stpFunctie"
        Me.stpFunctie.Size = New System.Drawing.Size(59, 38)
        Me.stpFunctie.Text = "Functie"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        Me.ImageList1.Images.SetKeyName(10, "")
        Me.ImageList1.Images.SetKeyName(11, "redo.jpg")
        Me.ImageList1.Images.SetKeyName(12, "undo.jpg")
        Me.ImageList1.Images.SetKeyName(13, "save.bmp")
        Me.ImageList1.Images.SetKeyName(14, "CLSDFOLD.ICO")
        '
        'timStartWD
        '
        Me.timStartWD.Interval = 200
        '
        'tsDevizAnalitic
        '
        Me.tsDevizAnalitic.Dock = System.Windows.Forms.DockStyle.None
        Me.tsDevizAnalitic.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnInvestitii, Me.tsbtnContracte, Me.tsbtnIndicatoare, Me.tsbtnResurse, Me.tsbtnOferte, Me.tsbtnParteneri})
        Me.tsDevizAnalitic.Location = New System.Drawing.Point(9, 0)
        Me.tsDevizAnalitic.Name = "tsDevizAnalitic"
        Me.tsDevizAnalitic.Size = New System.Drawing.Size(150, 25)
        Me.tsDevizAnalitic.TabIndex = 32
        Me.tsDevizAnalitic.Text = "ToolStrip2"
        Me.tsDevizAnalitic.Visible = False
        '
        'tsbtnInvestitii
        '
        Me.tsbtnInvestitii.AutoSize = False
        Me.tsbtnInvestitii.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnInvestitii.Image = CType(resources.GetObject("tsbtnInvestitii.Image"), System.Drawing.Image)
        Me.tsbtnInvestitii.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnInvestitii.Name = "tsbtnInvestitii"
        Me.tsbtnInvestitii.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnInvestitii.Text = "Oferte"
        Me.tsbtnInvestitii.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnContracte
        '
        Me.tsbtnContracte.AutoSize = False
        Me.tsbtnContracte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnContracte.Image = CType(resources.GetObject("tsbtnContracte.Image"), System.Drawing.Image)
        Me.tsbtnContracte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnContracte.Name = "tsbtnContracte"
        Me.tsbtnContracte.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnContracte.Text = "Contracte"
        Me.tsbtnContracte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnIndicatoare
        '
        Me.tsbtnIndicatoare.AutoSize = False
        Me.tsbtnIndicatoare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnIndicatoare.Image = CType(resources.GetObject("tsbtnIndicatoare.Image"), System.Drawing.Image)
        Me.tsbtnIndicatoare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIndicatoare.Name = "tsbtnIndicatoare"
        Me.tsbtnIndicatoare.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnIndicatoare.Text = "Indicatoare"
        Me.tsbtnIndicatoare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnResurse
        '
        Me.tsbtnResurse.AutoSize = False
        Me.tsbtnResurse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnResurse.Image = CType(resources.GetObject("tsbtnResurse.Image"), System.Drawing.Image)
        Me.tsbtnResurse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnResurse.Name = "tsbtnResurse"
        Me.tsbtnResurse.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnResurse.Text = "Resurse"
        Me.tsbtnResurse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnOferte
        '
        Me.tsbtnOferte.AutoSize = False
        Me.tsbtnOferte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnOferte.Image = CType(resources.GetObject("tsbtnOferte.Image"), System.Drawing.Image)
        Me.tsbtnOferte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOferte.Name = "tsbtnOferte"
        Me.tsbtnOferte.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnOferte.Text = "Oferte"
        Me.tsbtnOferte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnParteneri
        '
        Me.tsbtnParteneri.AutoSize = False
        Me.tsbtnParteneri.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnParteneri.Image = CType(resources.GetObject("tsbtnParteneri.Image"), System.Drawing.Image)
        Me.tsbtnParteneri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnParteneri.Name = "tsbtnParteneri"
        Me.tsbtnParteneri.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnParteneri.Text = "Parteneri"
        Me.tsbtnParteneri.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsGeneral
        '
        Me.tsGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsGeneral.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tsGeneral.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnAntemasuratoare, Me.tsbtnDevizAnalitic, Me.tsbtnRaportExecutie, Me.tsbtnDevizGeneral, Me.tsbtnConstructPM, Me.tsbtnManual, Me.tsbtnOnline, Me.tsbtnAsistenta, Me.tsbtnActualizare, Me.tsBtnMinimize, Me.tsbtnIesire})
        Me.tsGeneral.Name = "tsGeneral"
        Me.tsGeneral.OwnerItem = Me.btnLoader
        Me.tsGeneral.Size = New System.Drawing.Size(192, 422)
        Me.tsGeneral.Text = "ToolStrip3"
        '
        'tsbtnAntemasuratoare
        '
        Me.tsbtnAntemasuratoare.Image = CType(resources.GetObject("tsbtnAntemasuratoare.Image"), System.Drawing.Image)
        Me.tsbtnAntemasuratoare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAntemasuratoare.Name = "tsbtnAntemasuratoare"
        Me.tsbtnAntemasuratoare.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnAntemasuratoare.Text = "Antemasuratoare"
        Me.tsbtnAntemasuratoare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnAntemasuratoare.ToolTipText = "Antemasuratoare"
        '
        'tsbtnDevizAnalitic
        '
        Me.tsbtnDevizAnalitic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnDevizAnalitic.Image = CType(resources.GetObject("tsbtnDevizAnalitic.Image"), System.Drawing.Image)
        Me.tsbtnDevizAnalitic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDevizAnalitic.Name = "tsbtnDevizAnalitic"
        Me.tsbtnDevizAnalitic.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnDevizAnalitic.Text = "Ofertare"
        Me.tsbtnDevizAnalitic.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnDevizAnalitic.ToolTipText = "Ofertare"
        '
        'tsbtnRaportExecutie
        '
        Me.tsbtnRaportExecutie.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnRaportExecutie.Image = CType(resources.GetObject("tsbtnRaportExecutie.Image"), System.Drawing.Image)
        Me.tsbtnRaportExecutie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRaportExecutie.Name = "tsbtnRaportExecutie"
        Me.tsbtnRaportExecutie.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnRaportExecutie.Text = "Decontare"
        Me.tsbtnRaportExecutie.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnRaportExecutie.ToolTipText = "Decontare"
        '
        'tsbtnDevizGeneral
        '
        Me.tsbtnDevizGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnDevizGeneral.Image = CType(resources.GetObject("tsbtnDevizGeneral.Image"), System.Drawing.Image)
        Me.tsbtnDevizGeneral.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDevizGeneral.Name = "tsbtnDevizGeneral"
        Me.tsbtnDevizGeneral.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnDevizGeneral.Text = "DG"
        Me.tsbtnDevizGeneral.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnDevizGeneral.ToolTipText = "Deviz General"
        '
        'tsbtnConstructPM
        '
        Me.tsbtnConstructPM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnConstructPM.Image = CType(resources.GetObject("tsbtnConstructPM.Image"), System.Drawing.Image)
        Me.tsbtnConstructPM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnConstructPM.Name = "tsbtnConstructPM"
        Me.tsbtnConstructPM.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnConstructPM.Text = "Project Manager"
        Me.tsbtnConstructPM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnConstructPM.ToolTipText = "Project Manager"
        '
        'tsbtnManual
        '
        Me.tsbtnManual.Image = My.Resources.Resources.beos_help_book
        Me.tsbtnManual.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnManual.Name = "tsbtnManual"
        Me.tsbtnManual.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnManual.Text = "Manual"
        Me.tsbtnManual.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnOnline
        '
        Me.tsbtnOnline.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnOnline.Image = CType(resources.GetObject("tsbtnOnline.Image"), System.Drawing.Image)
        Me.tsbtnOnline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOnline.Name = "tsbtnOnline"
        Me.tsbtnOnline.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnOnline.Text = "Noutati"
        Me.tsbtnOnline.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnAsistenta
        '
        Me.tsbtnAsistenta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnAsistenta.Image = CType(resources.GetObject("tsbtnAsistenta.Image"), System.Drawing.Image)
        Me.tsbtnAsistenta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAsistenta.Name = "tsbtnAsistenta"
        Me.tsbtnAsistenta.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnAsistenta.Text = "Asistenta on-line"
        Me.tsbtnAsistenta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnActualizare
        '
        Me.tsbtnActualizare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnActualizare.Image = CType(resources.GetObject("tsbtnActualizare.Image"), System.Drawing.Image)
        Me.tsbtnActualizare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnActualizare.Name = "tsbtnActualizare"
        Me.tsbtnActualizare.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnActualizare.Text = "Actualizare"
        Me.tsbtnActualizare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsBtnMinimize
        '
        Me.tsBtnMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsBtnMinimize.Image = CType(resources.GetObject("tsBtnMinimize.Image"), System.Drawing.Image)
        Me.tsBtnMinimize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsBtnMinimize.Name = "tsBtnMinimize"
        Me.tsBtnMinimize.Size = New System.Drawing.Size(191, 38)
        Me.tsBtnMinimize.Text = "Ascunde"
        Me.tsBtnMinimize.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsBtnMinimize.ToolTipText = "Ascunde"
        '
        'tsbtnIesire
        '
        Me.tsbtnIesire.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnIesire.Image = CType(resources.GetObject("tsbtnIesire.Image"), System.Drawing.Image)
        Me.tsbtnIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Size = New System.Drawing.Size(191, 38)
        Me.tsbtnIesire.Text = "Iesire"
        Me.tsbtnIesire.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnIesire.ToolTipText = "Iesire"
        '
        'btnLoader
        '
        Me.btnLoader.DropDown = Me.tsGeneral
        Me.btnLoader.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoader.ForeColor = System.Drawing.Color.White
        Me.btnLoader.Image = CType(resources.GetObject("btnLoader.Image"), System.Drawing.Image)
        Me.btnLoader.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLoader.Name = "btnLoader"
        Me.btnLoader.Size = New System.Drawing.Size(103, 38)
        Me.btnLoader.Text = "       Start"
        Me.btnLoader.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.btnLoader.ToolTipText = "Start"
        '
        'ToolStripPanel1
        '
        Me.ToolStripPanel1.Controls.Add(Me.tsDevizAnalitic)
        Me.ToolStripPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripPanel1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripPanel1.Name = "ToolStripPanel1"
        Me.ToolStripPanel1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ToolStripPanel1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripPanel1.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripPanel1.Size = New System.Drawing.Size(944, 0)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FisierToolStripMenuItem, Me.ImportToolStripMenuItem, Me.DiverseToolStripMenuItem, Me.ConfigurareToolStripMenuItem, Me.FereastraToolStripMenuItem, Me.HelpToolStripMenuItem, Me.tsmiConstructProjectManager, Me.DCInternToolStripMenuItem, Me.MeniuAscunsPentruVariiFunctiiToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.FereastraToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(944, 24)
        Me.MenuStrip1.TabIndex = 34
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FisierToolStripMenuItem
        '
        Me.FisierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaterialToolStripMenuItem, Me.ManoperaToolStripMenuItem, Me.UtilajToolStripMenuItem, Me.TransportToolStripMenuItem, Me.NouToolStripMenuItem})
        Me.FisierToolStripMenuItem.MergeIndex = 100
        Me.FisierToolStripMenuItem.Name = "FisierToolStripMenuItem"
        Me.FisierToolStripMenuItem.Size = New System.Drawing.Size(106, 20)
        Me.FisierToolStripMenuItem.Text = "Adaugare nou ..."
        '
        'MaterialToolStripMenuItem
        '
        Me.MaterialToolStripMenuItem.Name = "MaterialToolStripMenuItem"
        Me.MaterialToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.MaterialToolStripMenuItem.Text = "Material"
        '
        'ManoperaToolStripMenuItem
        '
        Me.ManoperaToolStripMenuItem.Name = "ManoperaToolStripMenuItem"
        Me.ManoperaToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ManoperaToolStripMenuItem.Text = "Manopera"
        '
        'UtilajToolStripMenuItem
        '
        Me.UtilajToolStripMenuItem.Name = "UtilajToolStripMenuItem"
        Me.UtilajToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.UtilajToolStripMenuItem.Text = "Utilaj"
        '
        'TransportToolStripMenuItem
        '
        Me.TransportToolStripMenuItem.Name = "TransportToolStripMenuItem"
        Me.TransportToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.TransportToolStripMenuItem.Text = "Transport"
        '
        'NouToolStripMenuItem
        '
        Me.NouToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResursaToolStripMenuItem})
        Me.NouToolStripMenuItem.Name = "NouToolStripMenuItem"
        Me.NouToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.NouToolStripMenuItem.Text = "Nou"
        Me.NouToolStripMenuItem.Visible = False
        '
        'ResursaToolStripMenuItem
        '
        Me.ResursaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListaResurseToolStripMenuItem, Me.MijlocDeTransportToolStripMenuItem})
        Me.ResursaToolStripMenuItem.Name = "ResursaToolStripMenuItem"
        Me.ResursaToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.ResursaToolStripMenuItem.Text = "Resursa"
        '
        'ListaResurseToolStripMenuItem
        '
        Me.ListaResurseToolStripMenuItem.Name = "ListaResurseToolStripMenuItem"
        Me.ListaResurseToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ListaResurseToolStripMenuItem.Text = "Lista resurse"
        '
        'MijlocDeTransportToolStripMenuItem
        '
        Me.MijlocDeTransportToolStripMenuItem.Name = "MijlocDeTransportToolStripMenuItem"
        Me.MijlocDeTransportToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.MijlocDeTransportToolStripMenuItem.Text = "Mijloc de transport"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportExportDataDevizDToolStripMenuItem, Me.DataConstructToolStripMenuItem1})
        Me.ImportToolStripMenuItem.MergeIndex = 101
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.ImportToolStripMenuItem.Text = "Instrumente"
        Me.ImportToolStripMenuItem.Visible = False
        '
        'ImportExportDataDevizDToolStripMenuItem
        '
        Me.ImportExportDataDevizDToolStripMenuItem.Name = "ImportExportDataDevizDToolStripMenuItem"
        Me.ImportExportDataDevizDToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ImportExportDataDevizDToolStripMenuItem.Text = "Import/Export Date"
        '
        'DataConstructToolStripMenuItem1
        '
        Me.DataConstructToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DescarcaActualizariToolStripMenuItem, Me.ImportActualizariToolStripMenuItem})
        Me.DataConstructToolStripMenuItem1.Name = "DataConstructToolStripMenuItem1"
        Me.DataConstructToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.DataConstructToolStripMenuItem1.Text = "Data Construct"
        '
        'DescarcaActualizariToolStripMenuItem
        '
        Me.DescarcaActualizariToolStripMenuItem.Name = "DescarcaActualizariToolStripMenuItem"
        Me.DescarcaActualizariToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.DescarcaActualizariToolStripMenuItem.Text = "Descarca Actualizari"
        '
        'ImportActualizariToolStripMenuItem
        '
        Me.ImportActualizariToolStripMenuItem.Name = "ImportActualizariToolStripMenuItem"
        Me.ImportActualizariToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ImportActualizariToolStripMenuItem.Text = "Import Actualizari"
        '
        'DiverseToolStripMenuItem
        '
        Me.DiverseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAntemasuratori, Me.tsmiOfertari, Me.tsmiDecontari, Me.tsmiDevizGeneral, Me.tsmiProjectManager, Me.tsmiStreseazaBD, Me.ToolStripSeparator8, Me.tsmiIndicatoare, Me.tsmiResurse, Me.tsmiComponenteAnexe, Me.tsmiComponenteValoriVariabile, Me.tsmiRecapitulatii, Me.tsmiDictionare})
        Me.DiverseToolStripMenuItem.MergeIndex = 104
        Me.DiverseToolStripMenuItem.Name = "DiverseToolStripMenuItem"
        Me.DiverseToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.DiverseToolStripMenuItem.Text = "Componente"
        '
        'tsmiAntemasuratori
        '
        Me.tsmiAntemasuratori.Name = "tsmiAntemasuratori"
        Me.tsmiAntemasuratori.Size = New System.Drawing.Size(239, 22)
        Me.tsmiAntemasuratori.Text = "Antemasuratori"
        '
        'tsmiOfertari
        '
        Me.tsmiOfertari.Name = "tsmiOfertari"
        Me.tsmiOfertari.Size = New System.Drawing.Size(239, 22)
        Me.tsmiOfertari.Text = "Ofertari"
        '
        'tsmiDecontari
        '
        Me.tsmiDecontari.Name = "tsmiDecontari"
        Me.tsmiDecontari.Size = New System.Drawing.Size(239, 22)
        Me.tsmiDecontari.Text = "Decontari"
        '
        'tsmiDevizGeneral
        '
        Me.tsmiDevizGeneral.Name = "tsmiDevizGeneral"
        Me.tsmiDevizGeneral.Size = New System.Drawing.Size(239, 22)
        Me.tsmiDevizGeneral.Text = "Sabloane centralizatoare"
        '
        'tsmiProjectManager
        '
        Me.tsmiProjectManager.Name = "tsmiProjectManager"
        Me.tsmiProjectManager.Size = New System.Drawing.Size(239, 22)
        Me.tsmiProjectManager.Text = "Project manager"
        '
        'tsmiStreseazaBD
        '
        Me.tsmiStreseazaBD.Name = "tsmiStreseazaBD"
        Me.tsmiStreseazaBD.Size = New System.Drawing.Size(239, 22)
        Me.tsmiStreseazaBD.Text = "Stresseaza baza de date"
        Me.tsmiStreseazaBD.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(236, 6)
        '
        'tsmiIndicatoare
        '
        Me.tsmiIndicatoare.AutoSize = False
        Me.tsmiIndicatoare.Image = CType(resources.GetObject("tsmiIndicatoare.Image"), System.Drawing.Image)
        Me.tsmiIndicatoare.Name = "tsmiIndicatoare"
        Me.tsmiIndicatoare.Size = New System.Drawing.Size(355, 22)
        Me.tsmiIndicatoare.Text = "Indicatoare"
        '
        'tsmiResurse
        '
        Me.tsmiResurse.AutoSize = False
        Me.tsmiResurse.Name = "tsmiResurse"
        Me.tsmiResurse.Size = New System.Drawing.Size(355, 22)
        Me.tsmiResurse.Text = "Resurse"
        '
        'tsmiComponenteAnexe
        '
        Me.tsmiComponenteAnexe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiUM, Me.tsmiIndiciRecapitulatii, Me.tsmiParteneri, Me.tsmiFiseTehnice, Me.tsmiDocumenteExterne, Me.tsmiNoteSubsol, Me.tsmiIstoricCheiCautare, Me.tsmiCriteriiFiltare, Me.tsmiParametrii, Me.tsmiRapoarte})
        Me.tsmiComponenteAnexe.Name = "tsmiComponenteAnexe"
        Me.tsmiComponenteAnexe.Size = New System.Drawing.Size(239, 22)
        Me.tsmiComponenteAnexe.Text = "Componente anexe"
        '
        'tsmiUM
        '
        Me.tsmiUM.Name = "tsmiUM"
        Me.tsmiUM.Size = New System.Drawing.Size(184, 22)
        Me.tsmiUM.Text = "UM"
        '
        'tsmiIndiciRecapitulatii
        '
        Me.tsmiIndiciRecapitulatii.Name = "tsmiIndiciRecapitulatii"
        Me.tsmiIndiciRecapitulatii.Size = New System.Drawing.Size(184, 22)
        Me.tsmiIndiciRecapitulatii.Text = "Indici de recapitulatii"
        '
        'tsmiParteneri
        '
        Me.tsmiParteneri.Name = "tsmiParteneri"
        Me.tsmiParteneri.Size = New System.Drawing.Size(184, 22)
        Me.tsmiParteneri.Text = "Parteneri"
        '
        'tsmiFiseTehnice
        '
        Me.tsmiFiseTehnice.AutoSize = False
        Me.tsmiFiseTehnice.Image = CType(resources.GetObject("tsmiFiseTehnice.Image"), System.Drawing.Image)
        Me.tsmiFiseTehnice.Name = "tsmiFiseTehnice"
        Me.tsmiFiseTehnice.Size = New System.Drawing.Size(355, 22)
        Me.tsmiFiseTehnice.Text = "Fise tehnice"
        '
        'tsmiDocumenteExterne
        '
        Me.tsmiDocumenteExterne.Name = "tsmiDocumenteExterne"
        Me.tsmiDocumenteExterne.Size = New System.Drawing.Size(184, 22)
        Me.tsmiDocumenteExterne.Text = "Documente externe"
        '
        'tsmiNoteSubsol
        '
        Me.tsmiNoteSubsol.Image = CType(resources.GetObject("tsmiNoteSubsol.Image"), System.Drawing.Image)
        Me.tsmiNoteSubsol.Name = "tsmiNoteSubsol"
        Me.tsmiNoteSubsol.Size = New System.Drawing.Size(184, 22)
        Me.tsmiNoteSubsol.Text = "Note de subsol"
        '
        'tsmiIstoricCheiCautare
        '
        Me.tsmiIstoricCheiCautare.Name = "tsmiIstoricCheiCautare"
        Me.tsmiIstoricCheiCautare.Size = New System.Drawing.Size(184, 22)
        Me.tsmiIstoricCheiCautare.Text = "Chei de cautare"
        '
        'tsmiCriteriiFiltare
        '
        Me.tsmiCriteriiFiltare.Name = "tsmiCriteriiFiltare"
        Me.tsmiCriteriiFiltare.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCriteriiFiltare.Text = "Chei de filtrare"
        '
        'tsmiParametrii
        '
        Me.tsmiParametrii.Name = "tsmiParametrii"
        Me.tsmiParametrii.Size = New System.Drawing.Size(184, 22)
        Me.tsmiParametrii.Text = "Parametri"
        '
        'tsmiRapoarte
        '
        Me.tsmiRapoarte.Name = "tsmiRapoarte"
        Me.tsmiRapoarte.Size = New System.Drawing.Size(184, 22)
        Me.tsmiRapoarte.Text = "Rapoarte"
        '
        'tsmiComponenteValoriVariabile
        '
        Me.tsmiComponenteValoriVariabile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCursEuro, Me.tsmiIndiciCAEN, Me.tsmiIndiceTotalPreturiDeConsum, Me.tsmiPretCarburant, Me.tsmiPretEnergieElectrica, Me.tsmiSalariuMediu, Me.tsmiCategoriiDeLucrari, Me.tsmiCpv, Me.tsmiSetCoeficienti})
        Me.tsmiComponenteValoriVariabile.Name = "tsmiComponenteValoriVariabile"
        Me.tsmiComponenteValoriVariabile.Size = New System.Drawing.Size(239, 22)
        Me.tsmiComponenteValoriVariabile.Text = "Componente cu valori variabile"
        '
        'tsmiCursEuro
        '
        Me.tsmiCursEuro.Name = "tsmiCursEuro"
        Me.tsmiCursEuro.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCursEuro.Text = "Curs euro"
        '
        'tsmiIndiciCAEN
        '
        Me.tsmiIndiciCAEN.AutoSize = False
        Me.tsmiIndiciCAEN.Image = CType(resources.GetObject("tsmiIndiciCAEN.Image"), System.Drawing.Image)
        Me.tsmiIndiciCAEN.Name = "tsmiIndiciCAEN"
        Me.tsmiIndiciCAEN.Size = New System.Drawing.Size(355, 22)
        Me.tsmiIndiciCAEN.Text = "ICP/CAEN"
        '
        'tsmiIndiceTotalPreturiDeConsum
        '
        Me.tsmiIndiceTotalPreturiDeConsum.AutoSize = False
        Me.tsmiIndiceTotalPreturiDeConsum.Image = CType(resources.GetObject("tsmiIndiceTotalPreturiDeConsum.Image"), System.Drawing.Image)
        Me.tsmiIndiceTotalPreturiDeConsum.Name = "tsmiIndiceTotalPreturiDeConsum"
        Me.tsmiIndiceTotalPreturiDeConsum.Size = New System.Drawing.Size(355, 22)
        Me.tsmiIndiceTotalPreturiDeConsum.Text = "IPC"
        '
        'tsmiPretCarburant
        '
        Me.tsmiPretCarburant.AutoSize = False
        Me.tsmiPretCarburant.Name = "tsmiPretCarburant"
        Me.tsmiPretCarburant.Size = New System.Drawing.Size(355, 22)
        Me.tsmiPretCarburant.Text = "Pret Carburant"
        '
        'tsmiPretEnergieElectrica
        '
        Me.tsmiPretEnergieElectrica.AutoSize = False
        Me.tsmiPretEnergieElectrica.Name = "tsmiPretEnergieElectrica"
        Me.tsmiPretEnergieElectrica.Size = New System.Drawing.Size(355, 22)
        Me.tsmiPretEnergieElectrica.Text = "Pret Energie electrica"
        '
        'tsmiSalariuMediu
        '
        Me.tsmiSalariuMediu.AutoSize = False
        Me.tsmiSalariuMediu.Name = "tsmiSalariuMediu"
        Me.tsmiSalariuMediu.Size = New System.Drawing.Size(355, 22)
        Me.tsmiSalariuMediu.Text = "Salariu mediu"
        '
        'tsmiCategoriiDeLucrari
        '
        Me.tsmiCategoriiDeLucrari.Name = "tsmiCategoriiDeLucrari"
        Me.tsmiCategoriiDeLucrari.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCategoriiDeLucrari.Text = "Categorii de Lucrari"
        '
        'tsmiCpv
        '
        Me.tsmiCpv.Name = "tsmiCpv"
        Me.tsmiCpv.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCpv.Text = "CPV"
        '
        'tsmiSetCoeficienti
        '
        Me.tsmiSetCoeficienti.Name = "tsmiSetCoeficienti"
        Me.tsmiSetCoeficienti.Size = New System.Drawing.Size(184, 22)
        Me.tsmiSetCoeficienti.Text = "Set coeficienti"
        '
        'tsmiRecapitulatii
        '
        Me.tsmiRecapitulatii.AutoSize = False
        Me.tsmiRecapitulatii.Image = CType(resources.GetObject("tsmiRecapitulatii.Image"), System.Drawing.Image)
        Me.tsmiRecapitulatii.Name = "tsmiRecapitulatii"
        Me.tsmiRecapitulatii.Size = New System.Drawing.Size(355, 22)
        Me.tsmiRecapitulatii.Text = "Recapitulatii"
        '
        'tsmiDictionare
        '
        Me.tsmiDictionare.AutoSize = False
        Me.tsmiDictionare.Name = "tsmiDictionare"
        Me.tsmiDictionare.Size = New System.Drawing.Size(355, 22)
        Me.tsmiDictionare.Text = "Dictionare"
        Me.tsmiDictionare.Visible = False
        '
        'ConfigurareToolStripMenuItem
        '
        Me.ConfigurareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptiuniToolStripMenuItem, Me.AdministrareBazeDeDateToolStripMenuItem, Me.ToolStripSeparator7, Me.tsmiAdminConturi, Me.tsmiLogOut})
        Me.ConfigurareToolStripMenuItem.MergeIndex = 103
        Me.ConfigurareToolStripMenuItem.Name = "ConfigurareToolStripMenuItem"
        Me.ConfigurareToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
        Me.ConfigurareToolStripMenuItem.Text = "Administrare"
        '
        'OptiuniToolStripMenuItem
        '
        Me.OptiuniToolStripMenuItem.AutoSize = False
        Me.OptiuniToolStripMenuItem.Image = CType(resources.GetObject("OptiuniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptiuniToolStripMenuItem.Name = "OptiuniToolStripMenuItem"
        Me.OptiuniToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.OptiuniToolStripMenuItem.Text = "Aplicatie"
        '
        'AdministrareBazeDeDateToolStripMenuItem
        '
        Me.AdministrareBazeDeDateToolStripMenuItem.AutoSize = False
        Me.AdministrareBazeDeDateToolStripMenuItem.Image = CType(resources.GetObject("AdministrareBazeDeDateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdministrareBazeDeDateToolStripMenuItem.Name = "AdministrareBazeDeDateToolStripMenuItem"
        Me.AdministrareBazeDeDateToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AdministrareBazeDeDateToolStripMenuItem.Text = "Baze de date"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(137, 6)
        '
        'tsmiAdminConturi
        '
        Me.tsmiAdminConturi.Name = "tsmiAdminConturi"
        Me.tsmiAdminConturi.Size = New System.Drawing.Size(140, 22)
        Me.tsmiAdminConturi.Text = "Utilizatori"
        '
        'tsmiLogOut
        '
        Me.tsmiLogOut.Name = "tsmiLogOut"
        Me.tsmiLogOut.Size = New System.Drawing.Size(140, 22)
        Me.tsmiLogOut.Text = "Iesire cont"
        '
        'FereastraToolStripMenuItem
        '
        Me.FereastraToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IesireToolStripMenuItem, Me.AscundeToolStripMenuItem, Me.ToolStripSeparator2, Me.mnuEditorDevizVizualizare, Me.tsmiComparCuSimilar, Me.tsmiInchideFerestre, Me.tsmiMinimizareFerestre, Me.tsmiMaximizareFerestre, Me.ToolStripMenuItem4, Me.ToolStripMenuItem3, Me.ToolStripMenuItem1, Me.tsmiRestaurareFerestre, Me.SdToolStripMenuItem})
        Me.FereastraToolStripMenuItem.MergeIndex = 105
        Me.FereastraToolStripMenuItem.Name = "FereastraToolStripMenuItem"
        Me.FereastraToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.FereastraToolStripMenuItem.Text = "Fereastra"
        '
        'IesireToolStripMenuItem
        '
        Me.IesireToolStripMenuItem.Name = "IesireToolStripMenuItem"
        Me.IesireToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.IesireToolStripMenuItem.Text = "Iesire"
        Me.IesireToolStripMenuItem.Visible = False
        '
        'AscundeToolStripMenuItem
        '
        Me.AscundeToolStripMenuItem.Name = "AscundeToolStripMenuItem"
        Me.AscundeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AscundeToolStripMenuItem.Text = "Ascunde"
        Me.AscundeToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(173, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'mnuEditorDevizVizualizare
        '
        Me.mnuEditorDevizVizualizare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAntetDeviz, Me.mnuCorp, Me.mnuRecapitulatiiDeviz})
        Me.mnuEditorDevizVizualizare.Name = "mnuEditorDevizVizualizare"
        Me.mnuEditorDevizVizualizare.Size = New System.Drawing.Size(176, 22)
        Me.mnuEditorDevizVizualizare.Text = "Vizualizare"
        Me.mnuEditorDevizVizualizare.Visible = False
        '
        'mnuAntetDeviz
        '
        Me.mnuAntetDeviz.Name = "mnuAntetDeviz"
        Me.mnuAntetDeviz.Size = New System.Drawing.Size(139, 22)
        Me.mnuAntetDeviz.Text = "Antet"
        '
        'mnuCorp
        '
        Me.mnuCorp.Checked = True
        Me.mnuCorp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCorp.Name = "mnuCorp"
        Me.mnuCorp.Size = New System.Drawing.Size(139, 22)
        Me.mnuCorp.Text = "Corp"
        '
        'mnuRecapitulatiiDeviz
        '
        Me.mnuRecapitulatiiDeviz.Checked = True
        Me.mnuRecapitulatiiDeviz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRecapitulatiiDeviz.Name = "mnuRecapitulatiiDeviz"
        Me.mnuRecapitulatiiDeviz.Size = New System.Drawing.Size(139, 22)
        Me.mnuRecapitulatiiDeviz.Text = "Recapitulatii"
        '
        'tsmiComparCuSimilar
        '
        Me.tsmiComparCuSimilar.Name = "tsmiComparCuSimilar"
        Me.tsmiComparCuSimilar.Size = New System.Drawing.Size(176, 22)
        Me.tsmiComparCuSimilar.Text = "Ferestre similare"
        Me.tsmiComparCuSimilar.Visible = False
        '
        'tsmiInchideFerestre
        '
        Me.tsmiInchideFerestre.Name = "tsmiInchideFerestre"
        Me.tsmiInchideFerestre.Size = New System.Drawing.Size(176, 22)
        Me.tsmiInchideFerestre.Text = "Inchidere toate"
        '
        'tsmiMinimizareFerestre
        '
        Me.tsmiMinimizareFerestre.Name = "tsmiMinimizareFerestre"
        Me.tsmiMinimizareFerestre.Size = New System.Drawing.Size(176, 22)
        Me.tsmiMinimizareFerestre.Text = "Minimizare toate"
        '
        'tsmiMaximizareFerestre
        '
        Me.tsmiMaximizareFerestre.Name = "tsmiMaximizareFerestre"
        Me.tsmiMaximizareFerestre.Size = New System.Drawing.Size(176, 22)
        Me.tsmiMaximizareFerestre.Text = "Maximizare toate"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem4.Text = "Aranjare orizontala"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem3.Text = "Aranjare verticala"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem1.Text = "Aranjare in cascada"
        '
        'tsmiRestaurareFerestre
        '
        Me.tsmiRestaurareFerestre.Name = "tsmiRestaurareFerestre"
        Me.tsmiRestaurareFerestre.Size = New System.Drawing.Size(176, 22)
        Me.tsmiRestaurareFerestre.Text = "Restaurare"
        '
        'SdToolStripMenuItem
        '
        Me.SdToolStripMenuItem.Name = "SdToolStripMenuItem"
        Me.SdToolStripMenuItem.Size = New System.Drawing.Size(173, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiGhidUtilizare, Me.tsmiPlanExemplu, Me.AsistentaOnLineToolStripMenuItem, Me.ToolStripSeparator1, Me.tsmiVerificaActualizari, Me.DespreProgramToolStripMenuItem, Me.HomepageToolStripMenuItem, Me.InregistrareToolStripMenuItem, Me.DezactivareToolStripMenuItem, Me.AtaseazaFisiereToolStripMenuItem, Me.ShowDatasetToolStripMenuItem, Me.AfiseazaAscundeMeniuAscunsToolStripMenuItem})
        Me.HelpToolStripMenuItem.MergeIndex = 206
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'tsmiGhidUtilizare
        '
        Me.tsmiGhidUtilizare.Name = "tsmiGhidUtilizare"
        Me.tsmiGhidUtilizare.Size = New System.Drawing.Size(353, 22)
        Me.tsmiGhidUtilizare.Text = "Manual de utilizare"
        '
        'tsmiPlanExemplu
        '
        Me.tsmiPlanExemplu.Name = "tsmiPlanExemplu"
        Me.tsmiPlanExemplu.Size = New System.Drawing.Size(353, 22)
        Me.tsmiPlanExemplu.Text = "Plan exemplu"
        '
        'AsistentaOnLineToolStripMenuItem
        '
        Me.AsistentaOnLineToolStripMenuItem.Name = "AsistentaOnLineToolStripMenuItem"
        Me.AsistentaOnLineToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.AsistentaOnLineToolStripMenuItem.Text = "Asistenta OnLine"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(350, 6)
        '
        'tsmiVerificaActualizari
        '
        Me.tsmiVerificaActualizari.Name = "tsmiVerificaActualizari"
        Me.tsmiVerificaActualizari.Size = New System.Drawing.Size(353, 22)
        Me.tsmiVerificaActualizari.Text = "Verifica actualizari"
        Me.tsmiVerificaActualizari.Visible = False
        '
        'DespreProgramToolStripMenuItem
        '
        Me.DespreProgramToolStripMenuItem.Name = "DespreProgramToolStripMenuItem"
        Me.DespreProgramToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.DespreProgramToolStripMenuItem.Text = "Despre program"
        '
        'HomepageToolStripMenuItem
        '
        Me.HomepageToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.HomepageToolStripMenuItem.Name = "HomepageToolStripMenuItem"
        Me.HomepageToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.HomepageToolStripMenuItem.Text = "www.homepage.example"
        '
        'InregistrareToolStripMenuItem
        '
        Me.InregistrareToolStripMenuItem.Name = "InregistrareToolStripMenuItem"
        Me.InregistrareToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.InregistrareToolStripMenuItem.Text = "Activare"
        '
        'DezactivareToolStripMenuItem
        '
        Me.DezactivareToolStripMenuItem.Enabled = False
        Me.DezactivareToolStripMenuItem.Name = "DezactivareToolStripMenuItem"
        Me.DezactivareToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.DezactivareToolStripMenuItem.Text = "Dezactivare"
        Me.DezactivareToolStripMenuItem.Visible = False
        '
        'AtaseazaFisiereToolStripMenuItem
        '
        Me.AtaseazaFisiereToolStripMenuItem.Name = "AtaseazaFisiereToolStripMenuItem"
        Me.AtaseazaFisiereToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.AtaseazaFisiereToolStripMenuItem.Text = "Ataseaza fisiere"
        Me.AtaseazaFisiereToolStripMenuItem.Visible = False
        '
        'ShowDatasetToolStripMenuItem
        '
        Me.ShowDatasetToolStripMenuItem.Name = "ShowDatasetToolStripMenuItem"
        Me.ShowDatasetToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.ShowDatasetToolStripMenuItem.Text = "show dataset"
        Me.ShowDatasetToolStripMenuItem.Visible = False
        '
        'AfiseazaAscundeMeniuAscunsToolStripMenuItem
        '
        Me.AfiseazaAscundeMeniuAscunsToolStripMenuItem.Name = "AfiseazaAscundeMeniuAscunsToolStripMenuItem"
        Me.AfiseazaAscundeMeniuAscunsToolStripMenuItem.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.AfiseazaAscundeMeniuAscunsToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.AfiseazaAscundeMeniuAscunsToolStripMenuItem.Text = "afiseaza / ascunde meniu ascuns"
        Me.AfiseazaAscundeMeniuAscunsToolStripMenuItem.Visible = False
        '
        'tsmiConstructProjectManager
        '
        Me.tsmiConstructProjectManager.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_mnuProiect, Me.cpm_mnuActivitatiResurse, Me.cpm_mnuActivitati, Me.cpm_mnuResurse, Me.cpm_mnuOptiuni, Me.cpm_mnuRapoarte, Me.cpm_mnuAjutor})
        Me.tsmiConstructProjectManager.Name = "tsmiConstructProjectManager"
        Me.tsmiConstructProjectManager.Size = New System.Drawing.Size(161, 20)
        Me.tsmiConstructProjectManager.Text = "Construct Project Manager"
        '
        'cpm_mnuProiect
        '
        Me.cpm_mnuProiect.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tmnuNou, Me.cpm_tmnuDeschide, Me.cpm_tmnuClose, Me.cpm_tsmiRecover, Me.cpm_ToolStripSeparator6, Me.cpm_tsmiMPP, Me.cpm_tmnuImport, Me.tsmiExportMSPM, Me.ExportPlanificareInSIGRIDToolStripMenuItem, Me.cpm_ToolStripSeparator19, Me.cpm_tsmiWizard, Me.cpm_ToolStripSeparator7, Me.cpm_tmnuSave, Me.cpm_tmnuSaveAs, Me.cpm_tsmiSalvPR, Me.cpm_tmnuProprietati})
        Me.cpm_mnuProiect.Name = "cpm_mnuProiect"
        Me.cpm_mnuProiect.Size = New System.Drawing.Size(129, 22)
        Me.cpm_mnuProiect.Text = "Proiect"
        '
        'cpm_tmnuNou
        '
        Me.cpm_tmnuNou.Name = "cpm_tmnuNou"
        Me.cpm_tmnuNou.ShortcutKeyDisplayString = "Ctrl+N"
        Me.cpm_tmnuNou.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuNou.Text = "Nou..."
        '
        'cpm_tmnuDeschide
        '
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
        Me.cpm_tmnuImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tmnuImport.Name = "cpm_tmnuImport"
        Me.cpm_tmnuImport.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuImport.Text = "Import rapoarte de executie"
        '
        'tsmiExportMSPM
        '
        Me.tsmiExportMSPM.Name = "tsmiExportMSPM"
        Me.tsmiExportMSPM.Size = New System.Drawing.Size(236, 22)
        Me.tsmiExportMSPM.Text = "Export in Microsoft Project"
        '
        'ExportPlanificareInSIGRIDToolStripMenuItem
        '
        Me.ExportPlanificareInSIGRIDToolStripMenuItem.Name = "ExportPlanificareInSIGRIDToolStripMenuItem"
        Me.ExportPlanificareInSIGRIDToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.ExportPlanificareInSIGRIDToolStripMenuItem.Text = "Export planificare in SIGRID"
        '
        'cpm_ToolStripSeparator19
        '
        Me.cpm_ToolStripSeparator19.Name = "cpm_ToolStripSeparator19"
        Me.cpm_ToolStripSeparator19.Size = New System.Drawing.Size(233, 6)
        '
        'cpm_tsmiWizard
        '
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
        Me.cpm_tmnuSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tmnuSave.Name = "cpm_tmnuSave"
        Me.cpm_tmnuSave.ShortcutKeyDisplayString = "Ctrl+S"
        Me.cpm_tmnuSave.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuSave.Text = "Salvare"
        '
        'cpm_tmnuSaveAs
        '
        Me.cpm_tmnuSaveAs.Name = "cpm_tmnuSaveAs"
        Me.cpm_tmnuSaveAs.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuSaveAs.Text = "Salvare ca..."
        '
        'cpm_tsmiSalvPR
        '
        Me.cpm_tsmiSalvPR.Name = "cpm_tsmiSalvPR"
        Me.cpm_tsmiSalvPR.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tsmiSalvPR.Text = "Salvare punct de referinta"
        '
        'cpm_tmnuProprietati
        '
        Me.cpm_tmnuProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_tmnuProprietati.Name = "cpm_tmnuProprietati"
        Me.cpm_tmnuProprietati.Size = New System.Drawing.Size(236, 22)
        Me.cpm_tmnuProprietati.Text = "Proprietati"
        '
        'cpm_mnuActivitatiResurse
        '
        Me.cpm_mnuActivitatiResurse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tmnuListaResursa, Me.cpm_tmnuGantt, Me.cpm_ToolStripSeparator5, Me.cpm_tsmiRecalculeaza, Me.cpm_AfiseazaDrumCriticToolStripMenuItem, Me.cpm_GraficGanttComparativToolStripMenuItem, Me.cpm_tsmiWBS, Me.cpm_ToolStripSeparator8, Me.cpm_tsmiGrafic, Me.cpm_ToolStripSeparator9, Me.cpm_tsmiListaPuncte})
        Me.cpm_mnuActivitatiResurse.Name = "cpm_mnuActivitatiResurse"
        Me.cpm_mnuActivitatiResurse.Size = New System.Drawing.Size(129, 22)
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
        Me.cpm_tsmiListaPuncte.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.cpm_tsmiListaPuncte.Name = "cpm_tsmiListaPuncte"
        Me.cpm_tsmiListaPuncte.Size = New System.Drawing.Size(226, 22)
        Me.cpm_tsmiListaPuncte.Text = "Lista puncte de referinta"
        '
        'cpm_mnuActivitati
        '
        Me.cpm_mnuActivitati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiAdActBaza, Me.cpm_tsmiInsertABb, Me.cpm_ToolStripSeparator20, Me.cpm_tsmiRecalculare, Me.cpm_tsmiRecSimbT, Me.cpm_ToolStripSeparator26, Me.cpm_ToolStripMenuItem5, Me.cpm_ToolStripSeparator25, Me.cpm_tsmiCopy, Me.cpm_tsmiCut, Me.cpm_tsmiPaste, Me.cpm_tsmiPasteI, Me.cpm_ToolStripSeparator1, Me.cpm_tsmiComasare, Me.cpm_ToolStripSeparator11, Me.cpm_MutaInSusToolStripMenuItem, Me.cpm_MutaInJosToolStripMenuItem, Me.cpm_ToolStripSeparator12, Me.cpm_tsmiPropr, Me.cpm_ToolStripSeparator13, Me.cpm_tsmiElDec, Me.cpm_tsmiElDecTot, Me.cpm_ToolStripSeparator17, Me.cpm_tsmiStergeAct})
        Me.cpm_mnuActivitati.Name = "cpm_mnuActivitati"
        Me.cpm_mnuActivitati.Size = New System.Drawing.Size(129, 22)
        Me.cpm_mnuActivitati.Text = "Activitati"
        '
        'cpm_tsmiAdActBaza
        '
        Me.cpm_tsmiAdActBaza.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiAdAct, Me.cpm_tsmiAddActRec, Me.cpm_tsmiJalon})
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
        Me.cpm_tsmiCopy.Name = "cpm_tsmiCopy"
        Me.cpm_tsmiCopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.cpm_tsmiCopy.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiCopy.Text = "Copy"
        '
        'cpm_tsmiCut
        '
        Me.cpm_tsmiCut.Name = "cpm_tsmiCut"
        Me.cpm_tsmiCut.ShortcutKeyDisplayString = "Ctrl+X"
        Me.cpm_tsmiCut.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiCut.Text = "Cut"
        '
        'cpm_tsmiPaste
        '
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
        Me.cpm_MutaInSusToolStripMenuItem.Name = "cpm_MutaInSusToolStripMenuItem"
        Me.cpm_MutaInSusToolStripMenuItem.Size = New System.Drawing.Size(394, 22)
        Me.cpm_MutaInSusToolStripMenuItem.Text = "Muta in sus"
        '
        'cpm_MutaInJosToolStripMenuItem
        '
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
        Me.cpm_tsmiElDec.Name = "cpm_tsmiElDec"
        Me.cpm_tsmiElDec.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiElDec.Text = "Eliminare decalaje predecesor"
        '
        'cpm_tsmiElDecTot
        '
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
        Me.cpm_tsmiStergeAct.Name = "cpm_tsmiStergeAct"
        Me.cpm_tsmiStergeAct.Size = New System.Drawing.Size(394, 22)
        Me.cpm_tsmiStergeAct.Text = "Sterge activitatea"
        '
        'cpm_mnuResurse
        '
        Me.cpm_mnuResurse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiAdRes, Me.cpm_tsmiModRes, Me.cpm_tsmiStergRes, Me.cpm_ToolStripSeparator14, Me.cpm_tsmiComRes, Me.cpm_ComasareaResurselorInCategorieToolStripMenuItem, Me.cpm_ComasareaIntroResursaNouaToolStripMenuItem})
        Me.cpm_mnuResurse.Name = "cpm_mnuResurse"
        Me.cpm_mnuResurse.Size = New System.Drawing.Size(129, 22)
        Me.cpm_mnuResurse.Text = "Resurse"
        '
        'cpm_tsmiAdRes
        '
        Me.cpm_tsmiAdRes.Name = "cpm_tsmiAdRes"
        Me.cpm_tsmiAdRes.Size = New System.Drawing.Size(252, 22)
        Me.cpm_tsmiAdRes.Text = "Adauga resursa"
        '
        'cpm_tsmiModRes
        '
        Me.cpm_tsmiModRes.Name = "cpm_tsmiModRes"
        Me.cpm_tsmiModRes.Size = New System.Drawing.Size(252, 22)
        Me.cpm_tsmiModRes.Text = "Modifica resursa"
        '
        'cpm_tsmiStergRes
        '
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
        Me.cpm_mnuOptiuni.Size = New System.Drawing.Size(129, 22)
        Me.cpm_mnuOptiuni.Text = "Optiuni"
        '
        'cpm_SetariAplicatieToolStripMenuItem
        '
        Me.cpm_SetariAplicatieToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpm_SetariAplicatieToolStripMenuItem.Name = "cpm_SetariAplicatieToolStripMenuItem"
        Me.cpm_SetariAplicatieToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.cpm_SetariAplicatieToolStripMenuItem.Text = "Setari aplicatie"
        '
        'cpm_CalendarToolStripMenuItem
        '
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
        Me.cpm_mnuRapoarte.Size = New System.Drawing.Size(129, 22)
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
        'cpm_mnuAjutor
        '
        Me.cpm_mnuAjutor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tsmiGhid, Me.cpm_DespreToolStripMenuItem, Me.cpm_ToolStripMenuItem3, Me.cpm_PrinteazaFisierLogEroriToolStripMenuItem, Me.cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem})
        Me.cpm_mnuAjutor.Name = "cpm_mnuAjutor"
        Me.cpm_mnuAjutor.Size = New System.Drawing.Size(129, 22)
        Me.cpm_mnuAjutor.Text = "Ajutor"
        '
        'cpm_tsmiGhid
        '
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
        Me.cpm_DespreToolStripMenuItem.Visible = False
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
        'DCInternToolStripMenuItem
        '
        Me.DCInternToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportDinExcelToolStripMenuItem, Me.mnu_ExportIntern, Me.FunctiiToolStripMenuItem})
        Me.DCInternToolStripMenuItem.Enabled = False
        Me.DCInternToolStripMenuItem.Name = "DCInternToolStripMenuItem"
        Me.DCInternToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.DCInternToolStripMenuItem.Text = "&DC Intern"
        Me.DCInternToolStripMenuItem.Visible = False
        '
        'ImportDinExcelToolStripMenuItem
        '
        Me.ImportDinExcelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_ImportInternOferteExcel, Me.NormeToolStripMenuItem})
        Me.ImportDinExcelToolStripMenuItem.Name = "ImportDinExcelToolStripMenuItem"
        Me.ImportDinExcelToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ImportDinExcelToolStripMenuItem.Text = "&Import Din Excel"
        '
        'mnu_ImportInternOferteExcel
        '
        Me.mnu_ImportInternOferteExcel.Name = "mnu_ImportInternOferteExcel"
        Me.mnu_ImportInternOferteExcel.Size = New System.Drawing.Size(111, 22)
        Me.mnu_ImportInternOferteExcel.Text = "&Oferte"
        '
        'NormeToolStripMenuItem
        '
        Me.NormeToolStripMenuItem.Name = "NormeToolStripMenuItem"
        Me.NormeToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.NormeToolStripMenuItem.Text = "&Norme"
        '
        'mnu_ExportIntern
        '
        Me.mnu_ExportIntern.Name = "mnu_ExportIntern"
        Me.mnu_ExportIntern.Size = New System.Drawing.Size(160, 22)
        Me.mnu_ExportIntern.Text = "Export"
        '
        'FunctiiToolStripMenuItem
        '
        Me.FunctiiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OferteToolStripMenuItem, Me.tsmiPregatirePreturiActuale})
        Me.FunctiiToolStripMenuItem.Name = "FunctiiToolStripMenuItem"
        Me.FunctiiToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.FunctiiToolStripMenuItem.Text = "&Functii"
        '
        'OferteToolStripMenuItem
        '
        Me.OferteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_StergePreturiIntern, Me.mnu_ModificarePreturiProcentualIntern, Me.mnu_DublicarePreturiCuDataActualizataIntern})
        Me.OferteToolStripMenuItem.Name = "OferteToolStripMenuItem"
        Me.OferteToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.OferteToolStripMenuItem.Text = "&Oferte"
        '
        'mnu_StergePreturiIntern
        '
        Me.mnu_StergePreturiIntern.Name = "mnu_StergePreturiIntern"
        Me.mnu_StergePreturiIntern.Size = New System.Drawing.Size(266, 22)
        Me.mnu_StergePreturiIntern.Text = "Sterge Preturi special"
        '
        'mnu_ModificarePreturiProcentualIntern
        '
        Me.mnu_ModificarePreturiProcentualIntern.Name = "mnu_ModificarePreturiProcentualIntern"
        Me.mnu_ModificarePreturiProcentualIntern.Size = New System.Drawing.Size(266, 22)
        Me.mnu_ModificarePreturiProcentualIntern.Text = "Modificare Preturi Procentual"
        '
        'mnu_DublicarePreturiCuDataActualizataIntern
        '
        Me.mnu_DublicarePreturiCuDataActualizataIntern.Name = "mnu_DublicarePreturiCuDataActualizataIntern"
        Me.mnu_DublicarePreturiCuDataActualizataIntern.Size = New System.Drawing.Size(266, 22)
        Me.mnu_DublicarePreturiCuDataActualizataIntern.Text = "Dublicare preturi cu Data Actualizata"
        '
        'tsmiPregatirePreturiActuale
        '
        Me.tsmiPregatirePreturiActuale.Name = "tsmiPregatirePreturiActuale"
        Me.tsmiPregatirePreturiActuale.Size = New System.Drawing.Size(199, 22)
        Me.tsmiPregatirePreturiActuale.Text = "Pregatire PreturiActuale"
        '
        'MeniuAscunsPentruVariiFunctiiToolStripMenuItem
        '
        Me.MeniuAscunsPentruVariiFunctiiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeschidereCronometruToolStripMenuItem})
        Me.MeniuAscunsPentruVariiFunctiiToolStripMenuItem.Name = "MeniuAscunsPentruVariiFunctiiToolStripMenuItem"
        Me.MeniuAscunsPentruVariiFunctiiToolStripMenuItem.Size = New System.Drawing.Size(192, 20)
        Me.MeniuAscunsPentruVariiFunctiiToolStripMenuItem.Text = "Meniu ascuns pentru varii functii"
        Me.MeniuAscunsPentruVariiFunctiiToolStripMenuItem.Visible = False
        '
        'DeschidereCronometruToolStripMenuItem
        '
        Me.DeschidereCronometruToolStripMenuItem.Name = "DeschidereCronometruToolStripMenuItem"
        Me.DeschidereCronometruToolStripMenuItem.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.DeschidereCronometruToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.DeschidereCronometruToolStripMenuItem.Text = "deschidere cronometru"
        '
        'tsFerestreActive
        '
        Me.tsFerestreActive.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tsFerestreActive.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsFerestreActive.Location = New System.Drawing.Point(0, 24)
        Me.tsFerestreActive.Name = "tsFerestreActive"
        Me.tsFerestreActive.Size = New System.Drawing.Size(944, 25)
        Me.tsFerestreActive.TabIndex = 4
        Me.tsFerestreActive.Text = "ToolStrip1"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "indicator.png")
        Me.ImageList2.Images.SetKeyName(1, "54.ico")
        Me.ImageList2.Images.SetKeyName(2, "indicator-16x16x32.png")
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.cmsNotify
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "GarneTo Deviz Profesional 2011 - Acum poti face diferenta !"
        Me.NotifyIcon1.Visible = True
        '
        'cmsNotify
        '
        Me.cmsNotify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNotify_Exit, Me.tsmiNotify_Afisare, Me.tsmiNotify_AdministrareBazeDeDate, Me.tsmiNotify_GarneToDate, Me.tsmiNotify_Actualizare, Me.tsmiNotify_AsistentaOnLine, Me.tsmiNotify_GarneToOnLine, Me.tsmiNotify_ManualDeUtilizare, Me.tsmiNotify_Videolectii})
        Me.cmsNotify.Name = "cmsNotify"
        Me.cmsNotify.Size = New System.Drawing.Size(212, 202)
        '
        'tsmiNotify_Exit
        '
        Me.tsmiNotify_Exit.Name = "tsmiNotify_Exit"
        Me.tsmiNotify_Exit.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_Exit.Text = "Exit"
        '
        'tsmiNotify_Afisare
        '
        Me.tsmiNotify_Afisare.Name = "tsmiNotify_Afisare"
        Me.tsmiNotify_Afisare.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_Afisare.Text = "Afisare"
        '
        'tsmiNotify_AdministrareBazeDeDate
        '
        Me.tsmiNotify_AdministrareBazeDeDate.Name = "tsmiNotify_AdministrareBazeDeDate"
        Me.tsmiNotify_AdministrareBazeDeDate.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_AdministrareBazeDeDate.Text = "Administrare baze de date"
        '
        'tsmiNotify_GarneToDate
        '
        Me.tsmiNotify_GarneToDate.Name = "tsmiNotify_GarneToDate"
        Me.tsmiNotify_GarneToDate.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_GarneToDate.Text = "GarneTo-Date"
        '
        'tsmiNotify_Actualizare
        '
        Me.tsmiNotify_Actualizare.Name = "tsmiNotify_Actualizare"
        Me.tsmiNotify_Actualizare.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_Actualizare.Text = "Actualizare"
        '
        'tsmiNotify_AsistentaOnLine
        '
        Me.tsmiNotify_AsistentaOnLine.Name = "tsmiNotify_AsistentaOnLine"
        Me.tsmiNotify_AsistentaOnLine.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_AsistentaOnLine.Text = "Asistenta On-Line"
        '
        'tsmiNotify_GarneToOnLine
        '
        Me.tsmiNotify_GarneToOnLine.Name = "tsmiNotify_GarneToOnLine"
        Me.tsmiNotify_GarneToOnLine.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_GarneToOnLine.Text = "GarneTo On-Line"
        '
        'tsmiNotify_ManualDeUtilizare
        '
        Me.tsmiNotify_ManualDeUtilizare.Name = "tsmiNotify_ManualDeUtilizare"
        Me.tsmiNotify_ManualDeUtilizare.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_ManualDeUtilizare.Text = "Manual de utilizare"
        '
        'tsmiNotify_Videolectii
        '
        Me.tsmiNotify_Videolectii.Name = "tsmiNotify_Videolectii"
        Me.tsmiNotify_Videolectii.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotify_Videolectii.Text = "Videolectii"
        '
        'cpm_ToolStripPanel2
        '
        Me.cpm_ToolStripPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cpm_ToolStripPanel2.Location = New System.Drawing.Point(0, 24)
        Me.cpm_ToolStripPanel2.Name = "cpm_ToolStripPanel2"
        Me.cpm_ToolStripPanel2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.cpm_ToolStripPanel2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_ToolStripPanel2.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cpm_ToolStripPanel2.Size = New System.Drawing.Size(944, 0)
        '
        'cpm_tlsProiect
        '
        Me.cpm_tlsProiect.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsProiect.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.cpm_tlsProiect.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tlsbNou, Me.cpm_tlsbDeschide, Me.cpm_tlsbSalvare, Me.cpm_ToolStripSeparator4, Me.cpm_tlsbListaResurse, Me.cpm_tlsbGantt, Me.cpm_tlsbGrafic, Me.cpm_tlsbImporta, Me.cpm_ToolStripSeparator10, Me.cpm_tsbZoomIn, Me.cpm_tsbZoomOut, Me.cpm_ToolStripSeparator15, Me.cpm_tsbCautare, Me.cpm_ToolStripSeparator16, Me.cpm_tsbOutdent, Me.cpm_tsbIndent, Me.cpm_ToolStripSeparator21, Me.cpm_tsbLink, Me.cpm_tsbUnlink, Me.cpm_ToolStripSeparator22, Me.cpm_tsbSplit, Me.cpm_ToolStripSeparator23, Me.cpm_tsbMail})
        Me.cpm_tlsProiect.Location = New System.Drawing.Point(135, 88)
        Me.cpm_tlsProiect.Name = "cpm_tlsProiect"
        Me.cpm_tlsProiect.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsProiect.Size = New System.Drawing.Size(433, 31)
        Me.cpm_tlsProiect.TabIndex = 105
        Me.cpm_tlsProiect.Text = "tlsProiect"
        Me.cpm_tlsProiect.Visible = False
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
        Me.cpm_tlsbGantt.Text = "Diagrama Gantt"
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
        Me.cpm_tlsbGrafic.Text = "Grafic de incarcare"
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
        Me.cpm_tsbZoomIn.Text = "Mareste"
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
        Me.cpm_tsbZoomOut.Text = "Micsoreaza"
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
        Me.cpm_tsbCautare.Text = "Cautare"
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
        Me.cpm_tsbOutdent.Text = "Outdent"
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
        Me.cpm_tsbIndent.Text = "Indent"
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
        'cpm_tlsActivitatiResurse
        '
        Me.cpm_tlsActivitatiResurse.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsActivitatiResurse.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.cpm_tlsActivitatiResurse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_ToolStripSeparator2, Me.cpm_ToolStripLabel1, Me.cpm_tscbGrupare, Me.cpm_ToolStripLabel2, Me.cpm_tscbFiltrare, Me.cpm_tsbSalvRef, Me.cpm_tsbListaRef})
        Me.cpm_tlsActivitatiResurse.Location = New System.Drawing.Point(135, 138)
        Me.cpm_tlsActivitatiResurse.Name = "cpm_tlsActivitatiResurse"
        Me.cpm_tlsActivitatiResurse.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsActivitatiResurse.Size = New System.Drawing.Size(442, 29)
        Me.cpm_tlsActivitatiResurse.TabIndex = 106
        Me.cpm_tlsActivitatiResurse.Text = "tlseActicitatiResurse"
        Me.cpm_tlsActivitatiResurse.Visible = False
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
        Me.cpm_tsbSalvRef.Text = "Salveaza ca referinta"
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
        Me.cpm_tsbListaRef.Text = "Puncte de referinta"
        Me.cpm_tsbListaRef.ToolTipText = "Lista puncte de referinta"
        '
        'cpm_tlsResurse
        '
        Me.cpm_tlsResurse.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsResurse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpm_tlsbAdRes, Me.cpm_tlsbModRes, Me.cpm_tlsbStRes, Me.cpm_ToolStripLabel3, Me.cpm_tscbGrup, Me.cpm_tlcbCaut, Me.cpm_tltbCaut, Me.cpm_tlsbComasare, Me.cpm_tsbComAuto, Me.cpm_tsbComManual})
        Me.cpm_tlsResurse.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.cpm_tlsResurse.Location = New System.Drawing.Point(135, 182)
        Me.cpm_tlsResurse.Name = "cpm_tlsResurse"
        Me.cpm_tlsResurse.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsResurse.Size = New System.Drawing.Size(608, 29)
        Me.cpm_tlsResurse.TabIndex = 107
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
        'cpm_tlsRapoarte
        '
        Me.cpm_tlsRapoarte.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsRapoarte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbbsRapoarteActivitati, Me.tbbsRapoarteResurse, Me.tbbsRapoarteCosturi, Me.ToolStripLabel4})
        Me.cpm_tlsRapoarte.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.cpm_tlsRapoarte.Location = New System.Drawing.Point(336, 238)
        Me.cpm_tlsRapoarte.Name = "cpm_tlsRapoarte"
        Me.cpm_tlsRapoarte.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsRapoarte.Size = New System.Drawing.Size(348, 24)
        Me.cpm_tlsRapoarte.TabIndex = 115
        Me.cpm_tlsRapoarte.Visible = False
        '
        'tbbsRapoarteActivitati
        '
        Me.tbbsRapoarteActivitati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbbsRapoarteActivitati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiListaActivitati, Me.tsmiActivitatiNeincepute, Me.tsmiActivitatiCareUrmeazaSaInceapa, Me.tsmiActivitatiInDerulare, Me.tsmiActivitatiTerminate, Me.tsmiActivitatiCareArFiTrebuitSaInceapa})
        Me.tbbsRapoarteActivitati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbsRapoarteActivitati.Name = "tbbsRapoarteActivitati"
        Me.tbbsRapoarteActivitati.Size = New System.Drawing.Size(117, 19)
        Me.tbbsRapoarteActivitati.Text = "Rapoarte Activitati"
        '
        'tsmiListaActivitati
        '
        Me.tsmiListaActivitati.Name = "tsmiListaActivitati"
        Me.tsmiListaActivitati.Size = New System.Drawing.Size(265, 22)
        Me.tsmiListaActivitati.Text = "Lista activitati"
        '
        'tsmiActivitatiNeincepute
        '
        Me.tsmiActivitatiNeincepute.Name = "tsmiActivitatiNeincepute"
        Me.tsmiActivitatiNeincepute.Size = New System.Drawing.Size(265, 22)
        Me.tsmiActivitatiNeincepute.Text = "Activitati Neincepute"
        Me.tsmiActivitatiNeincepute.Visible = False
        '
        'tsmiActivitatiCareUrmeazaSaInceapa
        '
        Me.tsmiActivitatiCareUrmeazaSaInceapa.Name = "tsmiActivitatiCareUrmeazaSaInceapa"
        Me.tsmiActivitatiCareUrmeazaSaInceapa.Size = New System.Drawing.Size(265, 22)
        Me.tsmiActivitatiCareUrmeazaSaInceapa.Text = "Activitati care urmeaza sa Inceapa"
        Me.tsmiActivitatiCareUrmeazaSaInceapa.Visible = False
        '
        'tsmiActivitatiInDerulare
        '
        Me.tsmiActivitatiInDerulare.Name = "tsmiActivitatiInDerulare"
        Me.tsmiActivitatiInDerulare.Size = New System.Drawing.Size(265, 22)
        Me.tsmiActivitatiInDerulare.Text = "Activitati in Derulare"
        Me.tsmiActivitatiInDerulare.Visible = False
        '
        'tsmiActivitatiTerminate
        '
        Me.tsmiActivitatiTerminate.Name = "tsmiActivitatiTerminate"
        Me.tsmiActivitatiTerminate.Size = New System.Drawing.Size(265, 22)
        Me.tsmiActivitatiTerminate.Text = "Ativitati Terminate"
        Me.tsmiActivitatiTerminate.Visible = False
        '
        'tsmiActivitatiCareArFiTrebuitSaInceapa
        '
        Me.tsmiActivitatiCareArFiTrebuitSaInceapa.Name = "tsmiActivitatiCareArFiTrebuitSaInceapa"
        Me.tsmiActivitatiCareArFiTrebuitSaInceapa.Size = New System.Drawing.Size(265, 22)
        Me.tsmiActivitatiCareArFiTrebuitSaInceapa.Text = "Activitati care ar fi trebuit sa Inceapa"
        Me.tsmiActivitatiCareArFiTrebuitSaInceapa.Visible = False
        '
        'tbbsRapoarteResurse
        '
        Me.tbbsRapoarteResurse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbbsRapoarteResurse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiListaMateriale, Me.tsmiListaManopera, Me.tsmiListaUtilaje, Me.tsmiListaTransporturi, Me.tsmiListaEchipamente})
        Me.tbbsRapoarteResurse.Image = CType(resources.GetObject("tbbsRapoarteResurse.Image"), System.Drawing.Image)
        Me.tbbsRapoarteResurse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbsRapoarteResurse.Name = "tbbsRapoarteResurse"
        Me.tbbsRapoarteResurse.Size = New System.Drawing.Size(107, 19)
        Me.tbbsRapoarteResurse.Text = "Rapoarte resurse"
        Me.tbbsRapoarteResurse.ToolTipText = "Rapoarte resurse"
        '
        'tsmiListaMateriale
        '
        Me.tsmiListaMateriale.Name = "tsmiListaMateriale"
        Me.tsmiListaMateriale.Size = New System.Drawing.Size(170, 22)
        Me.tsmiListaMateriale.Text = "Lista materiale"
        '
        'tsmiListaManopera
        '
        Me.tsmiListaManopera.Name = "tsmiListaManopera"
        Me.tsmiListaManopera.Size = New System.Drawing.Size(170, 22)
        Me.tsmiListaManopera.Text = "Lista manopera"
        '
        'tsmiListaUtilaje
        '
        Me.tsmiListaUtilaje.Name = "tsmiListaUtilaje"
        Me.tsmiListaUtilaje.Size = New System.Drawing.Size(170, 22)
        Me.tsmiListaUtilaje.Text = "Lista utilaje"
        '
        'tsmiListaTransporturi
        '
        Me.tsmiListaTransporturi.Name = "tsmiListaTransporturi"
        Me.tsmiListaTransporturi.Size = New System.Drawing.Size(170, 22)
        Me.tsmiListaTransporturi.Text = "Lista transporturi"
        '
        'tsmiListaEchipamente
        '
        Me.tsmiListaEchipamente.Name = "tsmiListaEchipamente"
        Me.tsmiListaEchipamente.Size = New System.Drawing.Size(170, 22)
        Me.tsmiListaEchipamente.Text = "Lista echipamente"
        '
        'tbbsRapoarteCosturi
        '
        Me.tbbsRapoarteCosturi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbbsRapoarteCosturi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFluxuri, Me.tsmiBuget, Me.tsmiBugetComparativ, Me.tsmiActitivatiDepasitBuget, Me.tsmiResurseDepasitBuget})
        Me.tbbsRapoarteCosturi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbsRapoarteCosturi.Name = "tbbsRapoarteCosturi"
        Me.tbbsRapoarteCosturi.Size = New System.Drawing.Size(108, 19)
        Me.tbbsRapoarteCosturi.Text = "Rapoarte Costuri"
        '
        'tsmiFluxuri
        '
        Me.tsmiFluxuri.Name = "tsmiFluxuri"
        Me.tsmiFluxuri.Size = New System.Drawing.Size(309, 22)
        Me.tsmiFluxuri.Text = "Fluxuri"
        '
        'tsmiBuget
        '
        Me.tsmiBuget.Name = "tsmiBuget"
        Me.tsmiBuget.Size = New System.Drawing.Size(309, 22)
        Me.tsmiBuget.Text = "Buget"
        '
        'tsmiBugetComparativ
        '
        Me.tsmiBugetComparativ.Name = "tsmiBugetComparativ"
        Me.tsmiBugetComparativ.Size = New System.Drawing.Size(309, 22)
        Me.tsmiBugetComparativ.Text = "Buget (comparativ)"
        '
        'tsmiActitivatiDepasitBuget
        '
        Me.tsmiActitivatiDepasitBuget.Name = "tsmiActitivatiDepasitBuget"
        Me.tsmiActitivatiDepasitBuget.Size = New System.Drawing.Size(309, 22)
        Me.tsmiActitivatiDepasitBuget.Text = "Activitati ce au Depasit Bugetul (comparativ)"
        '
        'tsmiResurseDepasitBuget
        '
        Me.tsmiResurseDepasitBuget.Name = "tsmiResurseDepasitBuget"
        Me.tsmiResurseDepasitBuget.Size = New System.Drawing.Size(309, 22)
        Me.tsmiResurseDepasitBuget.Text = "Resurse ce au Depasit Bugetul (comparativ)"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripLabel4.Size = New System.Drawing.Size(15, 21)
        Me.ToolStripLabel4.Text = " "
        '
        'timCheckHASP
        '
        Me.timCheckHASP.Interval = 150000
        '
        'timValidareLicenta
        '
        Me.timValidareLicenta.Interval = 50
        '
        'timSalvareAutomataDeviz
        '
        Me.timSalvareAutomataDeviz.Interval = 60000
        '
        'panSus
        '
        Me.panSus.AutoScroll = True
        Me.panSus.AutoSize = True
        Me.panSus.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panSus.Controls.Add(Me.cpm_ToolStripPanel2)
        Me.panSus.Controls.Add(Me.tsFerestreActive)
        Me.panSus.Controls.Add(Me.MenuStrip1)
        Me.panSus.Dock = System.Windows.Forms.DockStyle.Top
        Me.panSus.Location = New System.Drawing.Point(0, 0)
        Me.panSus.Name = "panSus"
        Me.panSus.Size = New System.Drawing.Size(944, 49)
        Me.panSus.TabIndex = 123
        '
        'MultiProgressBar1
        '
        Me.MultiProgressBar1.dataSource = Nothing
        Me.MultiProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiProgressBar1.Location = New System.Drawing.Point(0, 631)
        Me.MultiProgressBar1.Name = "MultiProgressBar1"
        Me.MultiProgressBar1.Size = New System.Drawing.Size(944, 0)
        Me.MultiProgressBar1.TabIndex = 119
        '
        'cpm_tlsFrmActivitati
        '
        Me.cpm_tlsFrmActivitati.Dock = System.Windows.Forms.DockStyle.None
        Me.cpm_tlsFrmActivitati.GripMargin = New System.Windows.Forms.Padding(0)
        Me.cpm_tlsFrmActivitati.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.cpm_tlsFrmActivitati.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAdaugareActivitate, Me.ToolStripSeparator3, Me.tsbRestrange, Me.tsbExtinde, Me.ToolStripDropDownButton1, Me.ToolStripSeparator11, Me.tsbCopy, Me.tsbCut, Me.tsbPaste, Me.ToolStripSeparator9, Me.tsbSus, Me.tsbJos, Me.ToolStripSeparator4, Me.tsbComaseaza, Me.tsbProprietati, Me.tsbPropAll, Me.tsbRegrupare, Me.tsbComRes, Me.tsbRegrupare2, Me.ToolStripSeparator5, Me.tsbStergAct})
        Me.cpm_tlsFrmActivitati.Location = New System.Drawing.Point(226, 334)
        Me.cpm_tlsFrmActivitati.Name = "cpm_tlsFrmActivitati"
        Me.cpm_tlsFrmActivitati.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cpm_tlsFrmActivitati.Size = New System.Drawing.Size(477, 25)
        Me.cpm_tlsFrmActivitati.TabIndex = 131
        Me.cpm_tlsFrmActivitati.Text = "ToolStrip1"
        Me.cpm_tlsFrmActivitati.Visible = False
        '
        'tsbAdaugareActivitate
        '
        Me.tsbAdaugareActivitate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAdaugareActivitate.Image = My.Resources.Resources.window_new
        Me.tsbAdaugareActivitate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAdaugareActivitate.Name = "tsbAdaugareActivitate"
        Me.tsbAdaugareActivitate.Size = New System.Drawing.Size(23, 22)
        Me.tsbAdaugareActivitate.Text = "Adauga activitate"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbRestrange
        '
        Me.tsbRestrange.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbRestrange.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbRestrange.Image = My.Resources.Resources.nav_collapse_all
        Me.tsbRestrange.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRestrange.Name = "tsbRestrange"
        Me.tsbRestrange.Size = New System.Drawing.Size(63, 22)
        Me.tsbRestrange.Text = "Restrange"
        '
        'tsbExtinde
        '
        Me.tsbExtinde.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbExtinde.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbExtinde.Image = My.Resources.Resources.nav_expand_all
        Me.tsbExtinde.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExtinde.Name = "tsbExtinde"
        Me.tsbExtinde.Size = New System.Drawing.Size(49, 22)
        Me.tsbExtinde.Text = "Extinde"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToateActivitatileDePeNivelul1ToolStripMenuItem, Me.ToateActivitatileDeToolStripMenuItem, Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem, Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.format_indent_more
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripDropDownButton1.Text = "Afisare"
        '
        'ToateActivitatileDePeNivelul1ToolStripMenuItem
        '
        Me.ToateActivitatileDePeNivelul1ToolStripMenuItem.Name = "ToateActivitatileDePeNivelul1ToolStripMenuItem"
        Me.ToateActivitatileDePeNivelul1ToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ToateActivitatileDePeNivelul1ToolStripMenuItem.Text = "Toate activitatile pana la nivelul 1"
        '
        'ToateActivitatileDeToolStripMenuItem
        '
        Me.ToateActivitatileDeToolStripMenuItem.Name = "ToateActivitatileDeToolStripMenuItem"
        Me.ToateActivitatileDeToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ToateActivitatileDeToolStripMenuItem.Text = "Toate activitatile pana la nivelul 2"
        '
        'ToateActivitatilePanaLaNivelul3ToolStripMenuItem
        '
        Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem.Name = "ToateActivitatilePanaLaNivelul3ToolStripMenuItem"
        Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem.Text = "Toate activitatile pana la nivelul 3"
        '
        'ToateActivitatilePanaLaNivelul4ToolStripMenuItem
        '
        Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem.Name = "ToateActivitatilePanaLaNivelul4ToolStripMenuItem"
        Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem.Text = "Toate activitatile pana la nivelul 4"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCopy.Image = My.Resources.Resources.edit_copy
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(23, 22)
        Me.tsbCopy.Text = "Copy"
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCut.Image = My.Resources.Resources.edit_cut
        Me.tsbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Size = New System.Drawing.Size(23, 22)
        Me.tsbCut.Text = "Cut"
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPaste.Image = My.Resources.Resources.edit_paste
        Me.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Size = New System.Drawing.Size(23, 22)
        Me.tsbPaste.Text = "Paste"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tsbSus
        '
        Me.tsbSus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSus.Image = My.Resources.Resources.go_up
        Me.tsbSus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSus.Name = "tsbSus"
        Me.tsbSus.Size = New System.Drawing.Size(23, 22)
        Me.tsbSus.Text = "Muta in sus"
        '
        'tsbJos
        '
        Me.tsbJos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbJos.Image = My.Resources.Resources.go_down
        Me.tsbJos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbJos.Name = "tsbJos"
        Me.tsbJos.Size = New System.Drawing.Size(23, 22)
        Me.tsbJos.Text = "Muta in jos"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbComaseaza
        '
        Me.tsbComaseaza.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbComaseaza.Image = My.Resources.Resources.system_file_manager
        Me.tsbComaseaza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbComaseaza.Name = "tsbComaseaza"
        Me.tsbComaseaza.Size = New System.Drawing.Size(23, 22)
        Me.tsbComaseaza.Text = "Comaseaza activitati"
        '
        'tsbProprietati
        '
        Me.tsbProprietati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbProprietati.Image = My.Resources.Resources.Properties
        Me.tsbProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbProprietati.Name = "tsbProprietati"
        Me.tsbProprietati.Size = New System.Drawing.Size(23, 22)
        Me.tsbProprietati.Text = "Proprietati"
        Me.tsbProprietati.ToolTipText = "Proprietati"
        '
        'tsbPropAll
        '
        Me.tsbPropAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPropAll.Image = My.Resources.Resources.edit_select_all
        Me.tsbPropAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPropAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPropAll.Name = "tsbPropAll"
        Me.tsbPropAll.Size = New System.Drawing.Size(23, 22)
        Me.tsbPropAll.Text = "Proprietati globale"
        Me.tsbPropAll.ToolTipText = "Proprietati globale"
        '
        'tsbRegrupare
        '
        Me.tsbRegrupare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsbRegrupare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRegrupare.Image = My.Resources.Resources.eliminare_decalaje
        Me.tsbRegrupare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRegrupare.Name = "tsbRegrupare"
        Me.tsbRegrupare.Size = New System.Drawing.Size(23, 22)
        Me.tsbRegrupare.Text = "Eliminare decalaje fata de predecesor"
        Me.tsbRegrupare.ToolTipText = "Eliminare decalaje fata de predecesor"
        '
        'tsbComRes
        '
        Me.tsbComRes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbComRes.Image = My.Resources.Resources.preferences_desktop_theme
        Me.tsbComRes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbComRes.Name = "tsbComRes"
        Me.tsbComRes.Size = New System.Drawing.Size(23, 22)
        Me.tsbComRes.Text = "Comasarea resurselor"
        Me.tsbComRes.Visible = False
        '
        'tsbRegrupare2
        '
        Me.tsbRegrupare2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRegrupare2.Image = My.Resources.Resources.format_justify_fill
        Me.tsbRegrupare2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRegrupare2.Name = "tsbRegrupare2"
        Me.tsbRegrupare2.Size = New System.Drawing.Size(23, 22)
        Me.tsbRegrupare2.Text = "Eliminare toate decalaje"
        Me.tsbRegrupare2.ToolTipText = "Eliminare decalaje fata de predecesor pentru toate activitatile"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbStergAct
        '
        Me.tsbStergAct.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStergAct.Image = My.Resources.Resources.emblem_unreadable
        Me.tsbStergAct.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStergAct.Name = "tsbStergAct"
        Me.tsbStergAct.Size = New System.Drawing.Size(23, 22)
        Me.tsbStergAct.Text = "Sterge activitate"
        '
        'tsStare
        '
        Me.tsStare.AutoSize = False
        Me.tsStare.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tsStare.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsStare.ImageScalingSize = New System.Drawing.Size(90, 32)
        Me.tsStare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnLoader, Me.stpVersiuneApp, Me.stpCale, Me.stpPreturi, Me.stpVersiuneDB, Me.stpLei, Me.stpUser, Me.stpFunctie, Me.stpModConectare, Me.stpPauza})
        Me.tsStare.Location = New System.Drawing.Point(0, 631)
        Me.tsStare.Name = "tsStare"
        Me.tsStare.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsStare.Size = New System.Drawing.Size(944, 41)
        Me.tsStare.TabIndex = 134
        '
        'stpVersiuneApp
        '
        Me.stpVersiuneApp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.stpVersiuneApp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpVersiuneApp.Image = CType(resources.GetObject("stpVersiuneApp.Image"), System.Drawing.Image)
        Me.stpVersiuneApp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpVersiuneApp.Name = "stpVersiuneApp"
        Me.stpVersiuneApp.Size = New System.Drawing.Size(103, 38)
        Me.stpVersiuneApp.Text = "Versiune aplicatie"
        '
        'stpCale
        '
        Me.stpCale.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpCale.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdministrareBazeDeDateToolStripMenuItem1})
        Me.stpCale.Image = CType(resources.GetObject("stpCale.Image"), System.Drawing.Image)
        Me.stpCale.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpCale.Name = "stpCale"
        Me.stpCale.Size = New System.Drawing.Size(43, 38)
        Me.stpCale.Text = "Cale"
        '
        'AdministrareBazeDeDateToolStripMenuItem1
        '
        Me.AdministrareBazeDeDateToolStripMenuItem1.Name = "AdministrareBazeDeDateToolStripMenuItem1"
        Me.AdministrareBazeDeDateToolStripMenuItem1.Size = New System.Drawing.Size(211, 22)
        Me.AdministrareBazeDeDateToolStripMenuItem1.Text = "Administrare baze de date"
        '
        'stpPreturi
        '
        Me.stpPreturi.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.stpPreturi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpPreturi.DropDown = Me.cmsPreturi
        Me.stpPreturi.Image = CType(resources.GetObject("stpPreturi.Image"), System.Drawing.Image)
        Me.stpPreturi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpPreturi.Name = "stpPreturi"
        Me.stpPreturi.Size = New System.Drawing.Size(55, 38)
        Me.stpPreturi.Text = "Preturi"
        '
        'cmsPreturi
        '
        Me.cmsPreturi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDataRef1, Me.tsmiDataRef2, Me.tsmiDataRef3, Me.tsmiDataRef4, Me.tsmiDataRef5, Me.tsmiDataRef6, Me.tsmiDataRef7, Me.tsmiDataRef8})
        Me.cmsPreturi.Name = "cmsPreturi"
        Me.cmsPreturi.OwnerItem = Me.stpPreturi
        Me.cmsPreturi.Size = New System.Drawing.Size(125, 180)
        '
        'tsmiDataRef1
        '
        Me.tsmiDataRef1.Name = "tsmiDataRef1"
        Me.tsmiDataRef1.Size = New System.Drawing.Size(124, 22)
        Me.tsmiDataRef1.Text = "DataRef 1"
        '
        'tsmiDataRef2
        '
        Me.tsmiDataRef2.Name = "tsmiDataRef2"
        Me.tsmiDataRef2.Size = New System.Drawing.Size(124, 22)
        Me.tsmiDataRef2.Text = "DataRef 2"
        '
        'tsmiDataRef3
        '
        Me.tsmiDataRef3.Name = "tsmiDataRef3"
        Me.tsmiDataRef3.Size = New System.Drawing.Size(124, 22)
        Me.tsmiDataRef3.Text = "DataRef 3"
        '
        'tsmiDataRef4
        '
        Me.tsmiDataRef4.Name = "tsmiDataRef4"
        Me.tsmiDataRef4.Size = New System.Drawing.Size(124, 22)
        Me.tsmiDataRef4.Text = "DataRef 4"
        '
        'tsmiDataRef5
        '
        Me.tsmiDataRef5.Name = "tsmiDataRef5"
        Me.tsmiDataRef5.Size = New System.Drawing.Size(124, 22)
        Me.tsmiDataRef5.Text = "DataRef 5"
        '
        'tsmiDataRef6
        '
        Me.tsmiDataRef6.Name = "tsmiDataRef6"
        Me.tsmiDataRef6.Size = New System.Drawing.Size(124, 22)
        Me.tsmiDataRef6.Text = "DataRef 6"
        '
        'tsmiDataRef7
        '
        Me.tsmiDataRef7.Name = "tsmiDataRef7"
        Me.tsmiDataRef7.Size = New System.Drawing.Size(124, 22)
        Me.tsmiDataRef7.Text = "DataRef 7"
        '
        'tsmiDataRef8
        '
        Me.tsmiDataRef8.Name = "tsmiDataRef8"
        Me.tsmiDataRef8.Size = New System.Drawing.Size(124, 22)
        Me.tsmiDataRef8.Text = "DataRef 8"
        '
        'stpVersiuneDB
        '
        Me.stpVersiuneDB.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.stpVersiuneDB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpVersiuneDB.Image = CType(resources.GetObject("stpVersiuneDB.Image"), System.Drawing.Image)
        Me.stpVersiuneDB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpVersiuneDB.Name = "stpVersiuneDB"
        Me.stpVersiuneDB.Size = New System.Drawing.Size(83, 38)
        Me.stpVersiuneDB.Text = "Versiune baza"
        '
        'stpLei
        '
        Me.stpLei.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.stpLei.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpLei.Image = CType(resources.GetObject("stpLei.Image"), System.Drawing.Image)
        Me.stpLei.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpLei.Name = "stpLei"
        Me.stpLei.Size = New System.Drawing.Size(23, 38)
        Me.stpLei.Text = "lei"
        '
        'stpUser
        '
        Me.stpUser.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.stpUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpUser.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IesireContToolStripMenuItem, Me.AdministrareUtilizatoriToolStripMenuItem})
        Me.stpUser.Image = CType(resources.GetObject("stpUser.Image"), System.Drawing.Image)
        Me.stpUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpUser.Name = "stpUser"
        Me.stpUser.Size = New System.Drawing.Size(43, 38)
        Me.stpUser.Text = "User"
        '
        'IesireContToolStripMenuItem
        '
        Me.IesireContToolStripMenuItem.Name = "IesireContToolStripMenuItem"
        Me.IesireContToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.IesireContToolStripMenuItem.Text = "Iesire cont"
        '
        'AdministrareUtilizatoriToolStripMenuItem
        '
        Me.AdministrareUtilizatoriToolStripMenuItem.Name = "AdministrareUtilizatoriToolStripMenuItem"
        Me.AdministrareUtilizatoriToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AdministrareUtilizatoriToolStripMenuItem.Text = "Administrare utilizatori"
        '
        'stpModConectare
        '
        Me.stpModConectare.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.stpModConectare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpModConectare.Image = CType(resources.GetObject("stpModConectare.Image"), System.Drawing.Image)
        Me.stpModConectare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpModConectare.Name = "stpModConectare"
        Me.stpModConectare.Size = New System.Drawing.Size(91, 38)
        Me.stpModConectare.Text = "Mod conectare"
        '
        'stpPauza
        '
        Me.stpPauza.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stpPauza.Image = CType(resources.GetObject("stpPauza.Image"), System.Drawing.Image)
        Me.stpPauza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stpPauza.Name = "stpPauza"
        Me.stpPauza.Size = New System.Drawing.Size(42, 38)
        Me.stpPauza.Text = "Pauza"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Checked = True
        Me.ToolStripMenuItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem2.Text = "Suma"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem5.Text = "Media"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem6.Text = "Max"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem7.Text = "Min"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem8.Text = "Count"
        '
        'bgwHASP
        '
        Me.bgwHASP.WorkerSupportsCancellation = True
        '
        'frmWinDocBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(944, 672)
        Me.Controls.Add(Me.panSus)
        Me.Controls.Add(Me.MultiProgressBar1)
        Me.Controls.Add(Me.cpm_tlsActivitatiResurse)
        Me.Controls.Add(Me.cpm_tlsResurse)
        Me.Controls.Add(Me.cpm_tlsRapoarte)
        Me.Controls.Add(Me.cpm_tlsFrmActivitati)
        Me.Controls.Add(Me.cpm_tlsProiect)
        Me.Controls.Add(Me.ToolStripPanel1)
        Me.Controls.Add(Me.tsStare)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmWinDocBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "25;25"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.cmsFunctii.ResumeLayout(False)
        Me.tsDevizAnalitic.ResumeLayout(False)
        Me.tsDevizAnalitic.PerformLayout()
        Me.tsGeneral.ResumeLayout(False)
        Me.ToolStripPanel1.ResumeLayout(False)
        Me.ToolStripPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.cmsNotify.ResumeLayout(False)
        Me.cpm_tlsProiect.ResumeLayout(False)
        Me.cpm_tlsProiect.PerformLayout()
        Me.cpm_tlsActivitatiResurse.ResumeLayout(False)
        Me.cpm_tlsActivitatiResurse.PerformLayout()
        Me.cpm_tlsResurse.ResumeLayout(False)
        Me.cpm_tlsResurse.PerformLayout()
        Me.cpm_tlsRapoarte.ResumeLayout(False)
        Me.cpm_tlsRapoarte.PerformLayout()
        Me.panSus.ResumeLayout(False)
        Me.panSus.PerformLayout()
        Me.cpm_tlsFrmActivitati.ResumeLayout(False)
        Me.cpm_tlsFrmActivitati.PerformLayout()
        Me.tsStare.ResumeLayout(False)
        Me.tsStare.PerformLayout()
        Me.cmsPreturi.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
