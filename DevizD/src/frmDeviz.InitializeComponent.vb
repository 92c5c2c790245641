Imports System.Threading
Imports GarneTo.ConstructPM
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports Microsoft.SqlServer.Management.Smo
Imports CarlosAg.ExcelXmlWriter
Imports DevizGeneral

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Me.mnuDeviz = New System.Windows.Forms.MenuStrip
        Me.tsmiDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFisier = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNou = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouResursa = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouResursaArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouResursaMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouResursaManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouResursaUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouResursaTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouResursaListaResurse = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouResursaMijlocDeTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouPartener = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouPartenerBeneficiar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouPartenerExecutant = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouPartenerProiectant = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouPartenerFurnizor = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouPartenerAsociat = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouPartenerSubcontractant = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiImportLCLInDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNouDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsOptiuniPaste = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiPasteDeasupraPozitiei = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPasteSubPozitie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPasteUltimaPozitie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPasteInlocuire = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfisareReteta = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRestrangeReteta = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCautare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSelecteazaAG = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiAdaugare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareArticolGeneric = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareSF_meniu = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGrupare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDegrupare = New System.Windows.Forms.ToolStripMenuItem
        Me.EditareRetetaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiListeResurse = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.SirCalculCantitateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsCalculSporuri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCalculeazaSporuriCantitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCalculeazaSporuriPret = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCalculeazaIndexConsum = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCalculeazaIndexCantitateArticole = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiEliminaSporuriCantitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEliminaSporuriPret = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsOptiuniCalculare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCalculeazaInLei = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCalculeazaInEuro = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmCalcul = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReindexarePozitii = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRaportAM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsRapoarteAM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsC5AM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsC6AM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsC7AM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsC8AM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsC9AM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsOptiuniRaportareAM = New System.Windows.Forms.ToolStripMenuItem
        Me.tsddbRapoarteAM = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiRaportDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsRapoarteDeviz = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuC4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuC5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuC6 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuC7 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuC8 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuC9 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLA4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLA5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuP5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRaportDecont = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsRapoarteDecont = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiIstoricEditariDeviz = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalvare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalvareCa = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem
        Me.VizualizareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsColoaneCorpDeviz = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAfiseazaDetaliiArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsAfiseazaDetaliiArticolContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAfiAscCalculCantitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReteta = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiListeExplicitate = New System.Windows.Forms.ToolStripMenuItem
        Me.AfiseazaPozitieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsAfiseazaPozitiiContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DetaliiCalculCantitateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResurseDinReteteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResurseDinListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCapTabelAbreviat = New System.Windows.Forms.ToolStripMenuItem
        Me.tscmbTipAfisareCapTabel = New System.Windows.Forms.ToolStripComboBox
        Me.tsmiModificareDenumireParticularizata = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsGrosimeLiniiContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiGrosimeLinieAutomatContinut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGrosimeLinieArticolePredefinit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGrosimeLinieDetaliiCalculPredefinit = New System.Windows.Forms.ToolStripMenuItem
        Me.tssep1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmi_Vizibilitate_Pozitie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PozitieRaport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Pe_aceeasi_pozitie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Simbol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Denumire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_UM = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PuncteContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsPuncteContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Vizibilitate_NumarPuncte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_TotalNumarPuncte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_ValoarePunct = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_TotalValoarePuncte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_GreutateContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsGreutateContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Vizibilitate_GreutateUnitar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_GreutateTotala = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_OreManoperaTotal = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_CantitateContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsCantitateContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Vizibilitate_Consumuri = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_CantitateFaraSpor = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_CantitateCuSpor = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Ofertat = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_RenuntatAnterior = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Renuntat = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_RealizatAnterior = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Realizat = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Nerealizat = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Suplimentat = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_SporConsumContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsSporConsumContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Vizibilitate_SporConsumMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_SporConsumManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_SporConsumUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_SporConsumTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tssep2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsPretUnitarFaraSporDetaliatContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Vizibilitate_PretUnitarTransportSantier = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarFaraSpor = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarFaraSporMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarFaraSporManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarFaraSporUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_IndexContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsIndexContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Vizibilitate_IndexMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_IndexManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_IndexUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_IndexTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_IndexSantier = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsPretUnitarCuSporDetaliatContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Vizibilitate_PretUnitarCuSpor = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarCuSporMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarCuSporManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarCuSporUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretTotalContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsPretTotalContainer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Vizibilitate_PretTotal = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretTotalMateriale = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretTotalManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretTotalUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretTotalTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretTotalTransport_Fraht = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_PretTotalTransport_Santier = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Pondere = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmi_Vizibilitate_NoteDeSubsol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_ObservatiiInterne = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Vizibilitate_Explicitat = New System.Windows.Forms.ToolStripMenuItem
        Me.tssep3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiPanouRecapitulatie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPanouTotaluri = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsTotaluri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAfiseazaLinii = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsTotaluriAfiseazaLinii = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TestLiniiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfiseazaColoane = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsTotaluriAfiseazaColoane = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TestColoaneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPanouActualizariDecontare = New System.Windows.Forms.ToolStripMenuItem
        Me.tssep4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSalvareSetariColoane = New System.Windows.Forms.ToolStripMenuItem
        Me.AscunsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCalculInves = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsbtnOptiuniCalculare = New System.Windows.Forms.ToolStripSplitButton
        Me.tsddbRapoarteDeviz = New System.Windows.Forms.ToolStripDropDownButton
        Me.cmsDeviz = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnAdaugareArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareSF = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiaddArtGen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugare1ArticolGeneric = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugare10ArticoleGenerice = New System.Windows.Forms.ToolStripMenuItem
        Me.tstbAdaugareNumarArticoleGenerice = New System.Windows.Forms.ToolStripTextBox
        Me.ctmAdaugDinLista = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnInserareArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnInserareStadiuFizic = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnInserareArticolGeneric = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInserare1ArticolGeneric = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInserare10ArticoleGenerice = New System.Windows.Forms.ToolStripMenuItem
        Me.tstbInserareNumarArticoleGenerice = New System.Windows.Forms.ToolStripTextBox
        Me.cmnInlocuire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiIncadrare = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnScadRes = New System.Windows.Forms.ToolStripMenuItem
        Me.ResursaDinListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IncludeInRetetaArticoluluiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpliciteazaResursaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmCut = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmStergArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmModPoz = New System.Windows.Forms.ToolStripMenuItem
        Me.tstbModificPozitie = New System.Windows.Forms.ToolStripTextBox
        Me.MenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiGrupareNC = New System.Windows.Forms.ToolStripMenuItem
        Me.DegrupareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCalculCantitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreiaGreutate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEditareReteta = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareSimbol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareDenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareUM = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareSpor = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareSporToate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareSporMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareSporManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareSporUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareSporTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiResetareSporuri = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareIndexToate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareIndexMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareIndexManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareIndexUtilaj = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareIndexTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareIndexSantier = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiResetareIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareNumarPuncte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareCantitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareCantitateDecont = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRealizat = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRealizatDeloc = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRealizatComplet = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRealizatRest = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRealizatProcentual = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRealizatPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRenuntat = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRenuntatDeloc = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRenuntatComplet = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRenuntatPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRenuntatProcentual = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontRenuntatRest = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontSuplimentat = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontSuplimentatPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsDecontSuplimentatProcentual = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareCantitateTotala = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetarePretTransportSantier = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareNotaDeSubsol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareObservatiiInterne = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmReindexarePozitii = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetareParametriiNormaCompusa = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmExpliciteaza = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiExpandareReteta = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRestrangereReteta = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiComenziAlias = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreluareAlias = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreluareAutomataAlias = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiResetareAlias = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUtile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTransformareAGInResurse = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCntRealizat = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatDeloc = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatRest = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatComplet = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatProcentual = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRealizatPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntDeloc = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntRest = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntComplet = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRenuntProcentual = New System.Windows.Forms.ToolStripMenuItem
        Me.CantitateSuplimentataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSuplimentatPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSuplimentatProcentual = New System.Windows.Forms.ToolStripMenuItem
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.panDecontActualizarePretFerm = New System.Windows.Forms.Panel
        Me.txtActualizarePretFermDiferentaManopera = New GarneTo.Utilitare.NumericTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtActualizarePretFermManoperaDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermManoperaOferta = New GarneTo.Utilitare.NumericTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtActualizarePretFermMaterialDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermTotalDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermTransportDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermUtilajDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermMaterialOferta = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermTotalOferta = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermTransportOferta = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermUtilajOferta = New GarneTo.Utilitare.NumericTextBox
        Me.btnCalculActualizarePretFerm = New System.Windows.Forms.Button
        Me.btnActualizareOferta = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtActualizarePretFermDiferentaMaterial = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePretFermDiferentaTotal = New GarneTo.Utilitare.NumericTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtActualizarePretFermDiferentaTransport = New GarneTo.Utilitare.NumericTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtActualizarePretFermDiferentaUtilaj = New GarneTo.Utilitare.NumericTextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerEditorDeviz = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSaveAutomat = New System.Windows.Forms.Timer(Me.components)
        Me.dvwCorpDeviz = New System.Data.DataView
        Me.TimerEditorDecont = New System.Windows.Forms.Timer(Me.components)
        Me.dvwRecap = New System.Data.DataView
        Me.panRecap = New System.Windows.Forms.Panel
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.DataGridViewExempluRecapitulatie1 = New GarneTo.Utilitare.DataGridViewRecapitulatie
        Me.cmsRecap = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSelecteazaRecap = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalveazaRecapitulatieCa = New System.Windows.Forms.ToolStripMenuItem
        Me.btnRecapitulatiiEdit = New System.Windows.Forms.Button
        Me.cmbRecap = New System.Windows.Forms.ComboBox
        Me.panelDreapta = New System.Windows.Forms.Panel
        Me.dgvCorpDeviz = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvCD_col_AutoNr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_poz_0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_LinieSelectata = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvCD_col_XPNDB = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvCD_col_Expandat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvCD_col_Pozitie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PozitieRaport = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PastreazaPozitie = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvCD_col_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_DenumireAlternativa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_UM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_AfisDictionar = New System.Windows.Forms.DataGridViewButtonColumn
        Me.dgvCD_col_GreutateFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_OreManopera = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_ConsumNivel1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_ConsumNivel2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_ConsumNivel3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_OfeDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_OfertatFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Ofertat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RtAntDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RenuntatAnteriorFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RenuntatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RtDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RenuntatFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Renuntat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RzAntDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RealizatAnteriorFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RealizatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RzDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RealizatFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Realizat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RestDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_RestFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Rest = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_cntDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_CantitateFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_AdDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_AdaugatFaraSpor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_SporDB1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_SporDB2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_SporDB3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_SporDB4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Cantitate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Adaugat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Greutate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_MonedaUnitar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda1FaraIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_IndexDB1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_IndexDB2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_IndexDB3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_IndexDB4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_IndexDB7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret1Indexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda1CuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda2FaraIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret2Indexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda2CuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda3FaraIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret3Indexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda3CuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda4FaraIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret4Indexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda4CuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda5FaraIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret5Indexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda5CuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda6FaraIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret6Indexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda6CuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda7FaraIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pret7Indexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Moneda7CuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretUnitarIndexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_MonedaUnitarIndexat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretTotal1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretTotal2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretTotal3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretTotal4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretTotal5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretTotal6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_PretTotal7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_NumarPuncte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_TotalNumarPuncte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_ValoarePunct = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_TotalValoarePuncte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_MonedaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_Pondere = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_NotaSubsol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_ObservatiiInterne = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvCD_col_AfisNoteSubsol = New System.Windows.Forms.DataGridViewButtonColumn
        Me.dgvCD_col_Explicitat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.splitterRecap = New System.Windows.Forms.Splitter
        Me.splitterTotaluri = New System.Windows.Forms.Splitter
        Me.panTotaluri = New System.Windows.Forms.Panel
        Me.dgvTotaluri = New GarneTo.Utilitare.DataGridViewExport
        Me.splitterActualizare = New System.Windows.Forms.Splitter
        Me.pnlDecontareActualizari = New System.Windows.Forms.Panel
        Me.chkDecontTotalCuTVA = New System.Windows.Forms.CheckBox
        Me.chkDecontTotalCuSporDeviz = New System.Windows.Forms.CheckBox
        Me.chkDecontTotalCuRecap = New System.Windows.Forms.CheckBox
        Me.txtActualizareRealizat = New GarneTo.Utilitare.NumericTextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtActualizareValoareDecont = New GarneTo.Utilitare.NumericTextBox
        Me.btnActualizareParametriDecont = New System.Windows.Forms.Button
        Me.panDecontActualizareEuro = New System.Windows.Forms.Panel
        Me.btnActualizareCursSelCursDecont = New System.Windows.Forms.Button
        Me.dtpActualizareEuroDataCursDecont = New System.Windows.Forms.DateTimePicker
        Me.dtpActualizareEuroDataCursOferta = New System.Windows.Forms.DateTimePicker
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtActualizareEuroCursDecont = New GarneTo.Utilitare.NumericTextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtActualizareEuroDiferentaCurs = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareEuroCursOferta = New GarneTo.Utilitare.NumericTextBox
        Me.panDecontActualizazrePolinomial = New System.Windows.Forms.Panel
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.btnModifPretMatLista = New System.Windows.Forms.Button
        Me.btnCalculPolin = New System.Windows.Forms.Button
        Me.txtActualizarePolinK4 = New GarneTo.Utilitare.NumericTextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.txtActualizarePolinDiferenta = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePolinK3 = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePolinA1 = New GarneTo.Utilitare.NumericTextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.txtActualizarePolinA2 = New GarneTo.Utilitare.NumericTextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.txtActualizarePolinK2 = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePolinA3 = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizarePolinK1 = New GarneTo.Utilitare.NumericTextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.txtActualizarePolinA4 = New GarneTo.Utilitare.NumericTextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.panDecontActualizareCAEN = New System.Windows.Forms.Panel
        Me.txtActualizareCAENDiferentaManopera = New GarneTo.Utilitare.NumericTextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtActualizareCAENManoperaDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENManoperaOferta = New GarneTo.Utilitare.NumericTextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.txtActualizareCAENMaterialDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENTotalDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENTransportDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENUtilajDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENMaterialOferta = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENTotalOferta = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENTransportOferta = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENUtilajOferta = New GarneTo.Utilitare.NumericTextBox
        Me.btnCalculCAEN = New System.Windows.Forms.Button
        Me.btnICAEN = New System.Windows.Forms.Button
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.txtActualizareCAENDiferentaMaterial = New GarneTo.Utilitare.NumericTextBox
        Me.txtActualizareCAENDiferentaTotal = New GarneTo.Utilitare.NumericTextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtActualizareCAENDiferentaTransport = New GarneTo.Utilitare.NumericTextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtActualizareCAENDiferentaUtilaj = New GarneTo.Utilitare.NumericTextBox
        Me.cmsDecont = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsDeviz = New System.Windows.Forms.ToolStrip
        Me.tsb___Cut = New System.Windows.Forms.ToolStripButton
        Me.tsb___Copy = New System.Windows.Forms.ToolStripButton
        Me.tsb___Paste = New System.Windows.Forms.ToolStripButton
        Me.tsb___Stergere = New System.Windows.Forms.ToolStripButton
        Me.tsbUndo = New System.Windows.Forms.ToolStripButton
        Me.tssUndo = New System.Windows.Forms.ToolStripSplitButton
        Me.cmsUndo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsbRedo = New System.Windows.Forms.ToolStripButton
        Me.tssRedo = New System.Windows.Forms.ToolStripSplitButton
        Me.cmsRedo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tss___3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsb___MoveUp = New System.Windows.Forms.ToolStripButton
        Me.tsb___MoveDown = New System.Windows.Forms.ToolStripButton
        Me.tsb___Expand = New System.Windows.Forms.ToolStripButton
        Me.tsb___Colapse = New System.Windows.Forms.ToolStripButton
        Me.tss___2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsb___Cautare = New System.Windows.Forms.ToolStripButton
        Me.tsb___Cautare___btnAnterior = New System.Windows.Forms.ToolStripButton
        Me.tsb___Cautare___tstbCautare = New System.Windows.Forms.ToolStripTextBox
        Me.tsb___Cautare___btnUrmator = New System.Windows.Forms.ToolStripButton
        Me.btnSelecteazaAG = New System.Windows.Forms.ToolStripButton
        Me.tss___1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnArticol = New System.Windows.Forms.ToolStripButton
        Me.tsbtnAdaugareArticolGeneric = New System.Windows.Forms.ToolStripButton
        Me.tsbtnActivareAdaugareExpert = New System.Windows.Forms.ToolStripButton
        Me.tsbtnTipAdaugareExpert = New System.Windows.Forms.ToolStripButton
        Me.tsbtnAdaugareSF = New System.Windows.Forms.ToolStripButton
        Me.tsbtnAdaugareTransport = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnGrupare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDegrupare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnEditareReteta = New System.Windows.Forms.ToolStripButton
        Me.tsbtnListaResurse = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnProprietati = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSirCalculCantitate = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCalcul = New System.Windows.Forms.ToolStripButton
        Me.tsbtnReindexare = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbRealizat = New System.Windows.Forms.ToolStripButton
        Me.tsbSuplimentat = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSalvare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSalvareCa = New System.Windows.Forms.ToolStripButton
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripButton
        Me.tsbtnMonedaCalcul = New System.Windows.Forms.ToolStripButton
        Me.TimerSelectareCelulacorpDeviz = New System.Windows.Forms.Timer(Me.components)
        Me.bgwPaste = New System.ComponentModel.BackgroundWorker
        Me.dvwTotaluri = New System.Data.DataView
        Me.TimerSetarePrimaCelulaVizibila = New System.Windows.Forms.Timer(Me.components)
        Me.TimerResetarePrimaCelulaVizibila = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAdaugareExpert = New System.Windows.Forms.Timer(Me.components)
        Me.pnlAdaugareExpert = New System.Windows.Forms.Panel
        Me.dgvAdaugareExpert = New GarneTo.Utilitare.DataGridViewExport
        Me.dg_RezultatAdaugare_ColumnSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dg_RezultatAdaugare_ColumnDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dg_RezultatAdaugare_ColumnUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmbFiltruAdaugareExpert = New System.Windows.Forms.ComboBox
        Me.lblAntetAdaugareExpert = New System.Windows.Forms.Label
        Me.DataGridView1 = New GarneTo.Utilitare.DataGridViewExport
        Me.dgColStatistici_Proprietate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgColStatistici_Valoare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mnuDeviz.SuspendLayout()
        Me.cmsOptiuniPaste.SuspendLayout()
        Me.cmsCalculSporuri.SuspendLayout()
        Me.cmsOptiuniCalculare.SuspendLayout()
        Me.cmsRapoarteAM.SuspendLayout()
        Me.cmsRapoarteDeviz.SuspendLayout()
        Me.cmsColoaneCorpDeviz.SuspendLayout()
        Me.cmsAfiseazaDetaliiArticolContainer.SuspendLayout()
        Me.cmsAfiseazaPozitiiContainer.SuspendLayout()
        Me.cmsGrosimeLiniiContainer.SuspendLayout()
        Me.cmsPuncteContainer.SuspendLayout()
        Me.cmsGreutateContainer.SuspendLayout()
        Me.cmsCantitateContainer.SuspendLayout()
        Me.cmsSporConsumContainer.SuspendLayout()
        Me.cmsPretUnitarFaraSporDetaliatContainer.SuspendLayout()
        Me.cmsIndexContainer.SuspendLayout()
        Me.cmsPretUnitarCuSporDetaliatContainer.SuspendLayout()
        Me.cmsPretTotalContainer.SuspendLayout()
        Me.cmsTotaluri.SuspendLayout()
        Me.cmsTotaluriAfiseazaLinii.SuspendLayout()
        Me.cmsTotaluriAfiseazaColoane.SuspendLayout()
        Me.cmsDeviz.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panDecontActualizarePretFerm.SuspendLayout()
        CType(Me.dvwCorpDeviz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwRecap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panRecap.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewExempluRecapitulatie1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsRecap.SuspendLayout()
        Me.panelDreapta.SuspendLayout()
        CType(Me.dgvCorpDeviz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTotaluri.SuspendLayout()
        CType(Me.dgvTotaluri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDecontareActualizari.SuspendLayout()
        Me.panDecontActualizareEuro.SuspendLayout()
        Me.panDecontActualizazrePolinomial.SuspendLayout()
        Me.panDecontActualizareCAEN.SuspendLayout()
        Me.cmsDecont.SuspendLayout()
        Me.tsDeviz.SuspendLayout()
        CType(Me.dvwTotaluri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAdaugareExpert.SuspendLayout()
        CType(Me.dgvAdaugareExpert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'mnuDeviz
        Me.mnuDeviz.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mnuDeviz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDeviz, Me.VizualizareToolStripMenuItem, Me.AscunsToolStripMenuItem})
        Me.mnuDeviz.Location = New System.Drawing.Point(0, 0)
        Me.mnuDeviz.Name = "mnuDeviz"
        Me.mnuDeviz.Size = New System.Drawing.Size(1795, 24)
        Me.mnuDeviz.TabIndex = 0
        Me.mnuDeviz.Text = "mnuDeviz"
        'tsmiDeviz
        Me.tsmiDeviz.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFisier, Me.ToolStripSeparator1, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ToolStripSeparator4, Me.tsmiMoveUp, Me.tsmiMoveDown, Me.tsmiAfisareReteta, Me.tsmiRestrangeReteta, Me.ToolStripSeparator3, Me.tsmiCautare, Me.tsmiSelecteazaAG, Me.ToolStripSeparator12, Me.tsmiAdaugare, Me.tsmiAdaugareArticolGeneric, Me.tsmiAdaugareSF_meniu, Me.tsmiGrupare, Me.tsmiDegrupare, Me.EditareRetetaToolStripMenuItem, Me.tsmiListeResurse, Me.ToolStripSeparator13, Me.SirCalculCantitateToolStripMenuItem, Me.ToolStripMenuItem10, Me.CalculareToolStripMenuItem, Me.tsmiReindexarePozitii, Me.tsmiRaportAM, Me.tsmiRaportDeviz, Me.tsmiRaportDecont, Me.ToolStripSeparator5, Me.tsmiIstoricEditariDeviz, Me.tsmiSalvare, Me.tsmiSalvareCa, Me.tsmiExit})
        Me.tsmiDeviz.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.tsmiDeviz.MergeIndex = 0
        Me.tsmiDeviz.Name = "tsmiDeviz"
        Me.tsmiDeviz.Size = New System.Drawing.Size(47, 20)
        Me.tsmiDeviz.Text = "Deviz"
        'tsmiFisier
        Me.tsmiFisier.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNou, Me.tsmiImportLCLInDeviz, Me.tsmiNouDeviz})
        Me.tsmiFisier.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsmiFisier.Name = "tsmiFisier"
        Me.tsmiFisier.Size = New System.Drawing.Size(218, 22)
        Me.tsmiFisier.Text = "Fisier"
        'tsmiNou
        Me.tsmiNou.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNouResursa, Me.tsmiNouPartener})
        Me.tsmiNou.Name = "tsmiNou"
        Me.tsmiNou.Size = New System.Drawing.Size(176, 22)
        Me.tsmiNou.Text = "Adaugare"
        'tsmiNouResursa
        Me.tsmiNouResursa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNouResursaArticol, Me.tsmiNouResursaMaterial, Me.tsmiNouResursaManopera, Me.tsmiNouResursaUtilaj, Me.tsmiNouResursaTransport, Me.tsmiNouResursaListaResurse, Me.tsmiNouResursaMijlocDeTransport})
        Me.tsmiNouResursa.Name = "tsmiNouResursa"
        Me.tsmiNouResursa.Size = New System.Drawing.Size(144, 22)
        Me.tsmiNouResursa.Text = "Resursa noua"
        'tsmiNouResursaArticol
        Me.tsmiNouResursaArticol.Image = My.Resources.Resources.aaaaaa___Articol
        Me.tsmiNouResursaArticol.Name = "tsmiNouResursaArticol"
        Me.tsmiNouResursaArticol.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmiNouResursaArticol.Size = New System.Drawing.Size(174, 22)
        Me.tsmiNouResursaArticol.Text = "Articol"
        'tsmiNouResursaMaterial
        Me.tsmiNouResursaMaterial.Image = My.Resources.Resources.Resurse_Adaugare_1_Material
        Me.tsmiNouResursaMaterial.Name = "tsmiNouResursaMaterial"
        Me.tsmiNouResursaMaterial.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.tsmiNouResursaMaterial.Size = New System.Drawing.Size(174, 22)
        Me.tsmiNouResursaMaterial.Text = "Material"
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
        Call InitializeComponentPart6()
        Call InitializeComponentPart7()
        Call InitializeComponentPart8()
        Call InitializeComponentPart9()
    End Sub


#End Region

End Class
