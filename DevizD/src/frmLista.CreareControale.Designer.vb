Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents linie3Mat As System.Windows.Forms.MenuItem
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmsListaPreturiMateriale As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPreluareAutomataPreturi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreturiReferintaMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualReferintaMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximReferintaMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuReferintaMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimReferintaMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSeparatorPretAutoMaterial As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPretReferintaLimitareDataMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreturiFavoriteMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualFavoriteMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximFavoriteMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuFavoriteMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimFavoriteMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPretFavoriteLimitareDataMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareDinBPMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluarePreturiMaterialeDin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciMaterial_PreturiDeReferinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciMaterial_OferteReprezentative As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciMaterial_FurnizoriDeMateriale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiIndexarePreturiMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculIndexPretMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSalveazaInBPMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCaracteristiciMaterial_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAliasMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareAliasMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareAliasAutomatMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiResetAliasMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSelectareFurnizor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMaterialBeneficiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMaterialBeneficiarComplet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMaterialBeneficiarPartial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiInlocuiesteMateriale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMaterialStergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiSeteazaFiltruColoanaMat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaFiltruColoanaMat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaFiltruTotMat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCaracteristiciMaterial_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReinitializareMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMaterialAdaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsListaPreturiManopera As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPreluareAutomataPreturiManoopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreturiReferintaManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualReferintaManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximReferintaManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuReferintaManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimReferintaManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPretReferintaLimitareDataManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreturiFavoriteManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualFavoriteManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximFavoriteManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuFavoriteManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimFavoriteManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPretFavoriteLimitareDataManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareDinBPManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluarePreturiManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciManopera_PreturiDeReferinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciManopera_PreturiFavorite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeuManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeSelectieManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeGrupaManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeToataManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeCategorieManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiIndexarePreturiManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculIndexPretManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSalvareInBPManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCaracteristiciManopera_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAliasManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiInlocuiesteManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiManoperaStergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiSeteazaFiltruColMan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaFiltruColMan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaFiltruTotMan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCaracteristiciManopera_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReinitializareManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiManoperaAdaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciManopera As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents dgvtbcTransport_ValoareTotalaDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcTransport_ProcentActualizare As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcTransport_codSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcTransport_codPretSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcTransport_Pret449 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcTransport_TipPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabFraht As System.Windows.Forms.TabPage
    Friend WithEvents dgvListaPreturiFraht As GarneTo.Utilitare.DataGridViewExport
    Private WithEvents DataGridViewTextBoxColumn139 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn140 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn141 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn142 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn143 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn144 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_Cod As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_DenumireTransport As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_DenumireGrupaMateriale As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn146 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_DenumireAlternativa As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_Greutate As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_GreutateTotala As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_stringCalculFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcFraht_PretFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_MonedaFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_MijlocTransport As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_TipFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_ProprietateFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_VitezaMedieFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_CapacitateFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_PretFrahtIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_DistantaFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_ValoareFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_PondereFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_CoeficientRevizuireFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_stringCalculFrahtdecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcFraht_PretFrahtDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_MonedaFrahtDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_PretFrahtIndecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_ValoareFrahtInDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvtbcFraht_ProcentActualizareFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlRadioButoane As System.Windows.Forms.Panel
    Friend WithEvents rbtManopera As System.Windows.Forms.RadioButton
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents DataGridViewExempluRecapitulatie1 As GarneTo.Utilitare.DataGridViewRecapitulatie
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents tlsListaPreturi As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnAfisare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnCaracteristici As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnCalculeazaPonderiPreturi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnAdaugare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnStergere As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPreturiReferintaResursa As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiPretActualReferintaResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximReferintaResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuReferintaResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimReferintaResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPreturiFavoriteResursa As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiPretActualFavoriteResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximFavoriteResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuFavoriteResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimFavoriteResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnResursaBeneficiar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbtnResursaBeneficiarComplet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnResursaBeneficiarPartial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaMaterialBeneficiarArticoleSterse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnPreluarePretDinInvestitii As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSalvarePreturiInBP As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnPreluarePretDinBazaPret As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnComparativBP As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbUniformizarePreturi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnStatistici As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnCautare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Cautare___btnAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Cautare___tstbCautare As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsb___Cautare___btnUrmator As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSalvare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnAfiseazaSumare As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnCopytoclipboard As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnExportToExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnCalcul As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnIesire As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlSumare As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents dgvTotaluri As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents stbLista As System.Windows.Forms.StatusBar
    Friend WithEvents stpNumarRes As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Private WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn1 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn2 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn3 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn4 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn5 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn73 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn6 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn75 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn76 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn77 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn78 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn79 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn81 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn82 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents DataGridViewTextBoxColumn83 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn84 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn85 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn86 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn87 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn88 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn89 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn90 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents DataGridViewDateTimePickerColumn7 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn91 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn92 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn93 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn94 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn95 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn96 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn97 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn98 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents DataGridViewTextBoxColumn99 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn8 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn101 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn102 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn103 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn104 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn105 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn106 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn107 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn108 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn109 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn110 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn111 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn112 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn113 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn114 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn115 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn116 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn117 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn118 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn119 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn120 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn121 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn9 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn122 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn123 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn124 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn125 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn126 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn127 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn128 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn129 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn130 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn131 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewDateTimePickerColumn10 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Private WithEvents DataGridViewTextBoxColumn132 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn133 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn134 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn135 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn136 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn137 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn138 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DsConsultaPret1 As GarneTo.Utilitare.dsConsultaPret

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.dgvtbcTransport_ValoareTotalaDecontare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcTransport_ProcentActualizare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcTransport_codSursa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcTransport_codPretSursa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcTransport_Pret449 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcTransport_TipPret = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabFraht = New System.Windows.Forms.TabPage()
        Me.dgvListaPreturiFraht = New GarneTo.Utilitare.DataGridViewExport()
        Me.DataGridViewTextBoxColumn139 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn140 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn141 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn142 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn143 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn144 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_Cod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_DenumireTransport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_DenumireGrupaMateriale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn146 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_DenumireAlternativa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_Greutate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_Cantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_GreutateTotala = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_stringCalculFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_PretFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_MonedaFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_MijlocTransport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_TipFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_ProprietateFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_VitezaMedieFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_CapacitateFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_PretFrahtIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_DistantaFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_ValoareFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_PondereFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_CoeficientRevizuireFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_stringCalculFrahtdecontare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_PretFrahtDecontare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_MonedaFrahtDecontare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_PretFrahtIndecontare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_ValoareFrahtInDecontare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcFraht_ProcentActualizareFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlRadioButoane = New System.Windows.Forms.Panel()
        Me.rbtFraht = New System.Windows.Forms.RadioButton()
        Me.rbtTransport = New System.Windows.Forms.RadioButton()
        Me.rbtUtilaj = New System.Windows.Forms.RadioButton()
        Me.rbtManopera = New System.Windows.Forms.RadioButton()
        Me.rbtMateriale = New System.Windows.Forms.RadioButton()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.DataGridViewExempluRecapitulatie1 = New GarneTo.Utilitare.DataGridViewRecapitulatie()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.tlsListaPreturi = New System.Windows.Forms.ToolStrip()
        Me.tsbtnAfisare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCaracteristici = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCalculeazaPonderiPreturi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnAdaugare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnStergere = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPreturiReferintaResursa = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiPretActualReferintaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMaximReferintaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMediuReferintaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMinimReferintaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbPreturiFavoriteResursa = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiPretActualFavoriteResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMaximFavoriteResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMediuFavoriteResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMinimFavoriteResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnResursaBeneficiar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsbtnResursaBeneficiarComplet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnResursaBeneficiarPartial = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnPreluarePretDinInvestitii = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalvarePreturiInBP = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPreluarePretDinBazaPret = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnComparativBP = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbUniformizarePreturi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnStatistici = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnCautare = New System.Windows.Forms.ToolStripButton()
        Me.tsb___Cautare___btnAnterior = New System.Windows.Forms.ToolStripButton()
        Me.tsb___Cautare___tstbCautare = New System.Windows.Forms.ToolStripTextBox()
        Me.tsb___Cautare___btnUrmator = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalvare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAfiseazaSumare = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnCopytoclipboard = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnExportToExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnCalcul = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripButton()
        Me.pnlSumare = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvTotaluri = New GarneTo.Utilitare.DataGridViewExport()
        Me.stbLista = New System.Windows.Forms.StatusBar()
        Me.stpNumarRes = New System.Windows.Forms.StatusBarPanel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.DsListaPreturi1 = New GarneTo.Utilitare.dsListaPreturi()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn1 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn2 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn3 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn4 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn5 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn6 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn7 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn91 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn92 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn93 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn99 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn8 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn101 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn102 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn103 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn104 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn105 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn106 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn107 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn108 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn109 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn110 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn111 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn112 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn113 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn114 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn115 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn116 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn117 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn118 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn119 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn120 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn121 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn9 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn122 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn123 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn124 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn125 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn126 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn127 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn128 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn129 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn130 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn131 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn10 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.DataGridViewTextBoxColumn132 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn133 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn134 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn135 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn136 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn137 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn138 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsConsultaPret1 = New GarneTo.Utilitare.dsConsultaPret()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsListaPreturiMateriale.SuspendLayout()
        Me.cmsListaPreturiManopera.SuspendLayout()
        Me.cmsListaPreturiUtilaje.SuspendLayout()
        Me.cmsListaPreturiTransport.SuspendLayout()
        Me.cmsOptiuniCalculare.SuspendLayout()
        Me.cmsTotaluri.SuspendLayout()
        Me.cmsTotaluriAfiseazaLinii.SuspendLayout()
        Me.cmsTotaluriAfiseazaColoane.SuspendLayout()
        Me.cmsCapTabelMaterial.SuspendLayout()
        Me.cmsCapTabelMaterialDenumire.SuspendLayout()
        Me.cmsCapTabelMaterialCantitate.SuspendLayout()
        Me.cmsCapTabelMaterialPret.SuspendLayout()
        Me.cmsCapTabelMaterialCantitatiRealizate.SuspendLayout()
        Me.cmsCapTabelMaterialIndiciCaen.SuspendLayout()
        Me.cmsCapTabelMaterialPretDecontare.SuspendLayout()
        Me.cmsCapTabelFrahtFraht.SuspendLayout()
        Me.cmsCapTabelFrahtFrahtDecontare.SuspendLayout()
        Me.cmsCapTabelFraht.SuspendLayout()
        Me.cmsCapTabelFrahtGreutate.SuspendLayout()
        Me.cmsCapTabelFrahtDenumire.SuspendLayout()
        Me.cmsCapTabelFrahtCantitate.SuspendLayout()
        Me.cmsListaPreturiFraht.SuspendLayout()
        Me.cmsCapTabelManopera.SuspendLayout()
        Me.cmsCapTabelManoperaDenumire.SuspendLayout()
        Me.cmsCapTabelManoperaCantitate.SuspendLayout()
        Me.cmsCapTabelManoperaPret.SuspendLayout()
        Me.cmsCapTabelManoperaCantitatiRealizate.SuspendLayout()
        Me.cmsCapTabelManoperaPretDecontare.SuspendLayout()
        Me.cmsCapTabelUtilaj.SuspendLayout()
        Me.cmsCapTabelUtilajDenumire.SuspendLayout()
        Me.cmsCapTabelUtilajCantitate.SuspendLayout()
        Me.cmsCapTabelUtilajPret.SuspendLayout()
        Me.cmsCapTabelUtilajCantitatiRealizate.SuspendLayout()
        Me.cmsCapTabelUtilajPretDecontare.SuspendLayout()
        Me.cmsCapTabelTransportPret.SuspendLayout()
        Me.cmsCapTabelTransportCantitatiRealizate.SuspendLayout()
        Me.cmsCapTabelTransport.SuspendLayout()
        Me.cmsCapTabelTransportDenumire.SuspendLayout()
        Me.cmsCapTabelTransportCantitate.SuspendLayout()
        Me.cmsCapTabelTransportPretDecontare.SuspendLayout()
        CType(Me.dvwTotaluri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splContLista.Panel1.SuspendLayout()
        Me.splContLista.SuspendLayout()
        Me.panRes.SuspendLayout()
        Me.tcListaResurse.SuspendLayout()
        Me.tabMateriale.SuspendLayout()
        CType(Me.dgvListaPreturiMateriale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabManopera.SuspendLayout()
        CType(Me.dgvListaPreturiManopera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUtilaj.SuspendLayout()
        CType(Me.dgvListaPreturiUtilaj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTransport.SuspendLayout()
        CType(Me.dgvListaPreturiTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFraht.SuspendLayout()
        CType(Me.dgvListaPreturiFraht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRadioButoane.SuspendLayout()
        CType(Me.DataGridViewExempluRecapitulatie1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlsListaPreturi.SuspendLayout()
        Me.pnlSumare.SuspendLayout()
        CType(Me.dgvTotaluri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpNumarRes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsConsultaPret1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'linie3Mat
        '
        Me.linie3Mat.Index = -1
        Me.linie3Mat.Text = "-"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cmsListaPreturiMateriale
        '
        Me.cmsListaPreturiMateriale.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreluareAutomataPreturi, Me.tsmiPreluarePreturiMaterialeDin, Me.tsmiIndexarePreturiMaterial, Me.tsmiCalculIndexPretMaterial, Me.tsmiSalveazaInBPMaterial, Me.ToolStripSeparator13, Me.tsmiCaracteristiciMaterial_Modificare, Me.tsmiAliasMaterial, Me.tsmiSelectareFurnizor, Me.tsmiMaterialBeneficiar, Me.tsmiInlocuiesteMateriale, Me.tsmiMaterialStergere, Me.ToolStripSeparator35, Me.tsmiSeteazaFiltruColoanaMat, Me.tsmiEliminaFiltruColoanaMat, Me.tsmiEliminaFiltruTotMat, Me.ToolStripMenuItem29, Me.tsmiCaracteristiciMaterial_ArticoleDeProvenienta, Me.tsmiReinitializareMaterial, Me.tsmiCaracteristiciMaterial, Me.tsmiMaterialAdaugare})
        Me.cmsListaPreturiMateriale.Name = "cmsListaPreturi"
        Me.cmsListaPreturiMateriale.Size = New System.Drawing.Size(300, 418)
        '
        'tsmiPreluareAutomataPreturi
        '
        Me.tsmiPreluareAutomataPreturi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreturiReferintaMaterial, Me.tsmiPreturiFavoriteMaterial, Me.tsmiPreluareDinBPMaterial})
        Me.tsmiPreluareAutomataPreturi.Name = "tsmiPreluareAutomataPreturi"
        Me.tsmiPreluareAutomataPreturi.Size = New System.Drawing.Size(299, 22)
        Me.tsmiPreluareAutomataPreturi.Text = "Preluare automata de preturi din ..."
        '
        'tsmiPreturiReferintaMaterial
        '
        Me.tsmiPreturiReferintaMaterial.BackColor = System.Drawing.SystemColors.Control
        Me.tsmiPreturiReferintaMaterial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tsmiPreturiReferintaMaterial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualReferintaMaterial, Me.tsmiPretMaximReferintaMaterial, Me.tsmiPretMediuReferintaMaterial, Me.tsmiPretMinimReferintaMaterial, Me.tsmiSeparatorPretAutoMaterial, Me.tsmiPretReferintaLimitareDataMaterial})
        Me.tsmiPreturiReferintaMaterial.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmiPreturiReferintaMaterial.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsmiPreturiReferintaMaterial.Name = "tsmiPreturiReferintaMaterial"
        Me.tsmiPreturiReferintaMaterial.Size = New System.Drawing.Size(184, 22)
        Me.tsmiPreturiReferintaMaterial.Text = "Preturi de referinta"
        '
        'tsmiPretActualReferintaMaterial
        '
        Me.tsmiPretActualReferintaMaterial.Name = "tsmiPretActualReferintaMaterial"
        Me.tsmiPretActualReferintaMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretActualReferintaMaterial.Text = "Actual"
        '
        'tsmiPretMaximReferintaMaterial
        '
        Me.tsmiPretMaximReferintaMaterial.Name = "tsmiPretMaximReferintaMaterial"
        Me.tsmiPretMaximReferintaMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMaximReferintaMaterial.Text = "Maxim"
        '
        'tsmiPretMediuReferintaMaterial
        '
        Me.tsmiPretMediuReferintaMaterial.Name = "tsmiPretMediuReferintaMaterial"
        Me.tsmiPretMediuReferintaMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMediuReferintaMaterial.Text = "Mediu"
        '
        'tsmiPretMinimReferintaMaterial
        '
        Me.tsmiPretMinimReferintaMaterial.Name = "tsmiPretMinimReferintaMaterial"
        Me.tsmiPretMinimReferintaMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMinimReferintaMaterial.Text = "Minim"
        '
        'tsmiSeparatorPretAutoMaterial
        '
        Me.tsmiSeparatorPretAutoMaterial.Name = "tsmiSeparatorPretAutoMaterial"
        Me.tsmiSeparatorPretAutoMaterial.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiPretReferintaLimitareDataMaterial
        '
        Me.tsmiPretReferintaLimitareDataMaterial.Name = "tsmiPretReferintaLimitareDataMaterial"
        Me.tsmiPretReferintaLimitareDataMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretReferintaLimitareDataMaterial.Text = "Fara Limite"
        '
        'tsmiPreturiFavoriteMaterial
        '
        Me.tsmiPreturiFavoriteMaterial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualFavoriteMaterial, Me.tsmiPretMaximFavoriteMaterial, Me.tsmiPretMediuFavoriteMaterial, Me.tsmiPretMinimFavoriteMaterial, Me.ToolStripSeparator25, Me.tsmiPretFavoriteLimitareDataMaterial})
        Me.tsmiPreturiFavoriteMaterial.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmiPreturiFavoriteMaterial.Name = "tsmiPreturiFavoriteMaterial"
        Me.tsmiPreturiFavoriteMaterial.Size = New System.Drawing.Size(184, 22)
        Me.tsmiPreturiFavoriteMaterial.Text = "Oferte reprezentative"
        '
        'tsmiPretActualFavoriteMaterial
        '
        Me.tsmiPretActualFavoriteMaterial.Name = "tsmiPretActualFavoriteMaterial"
        Me.tsmiPretActualFavoriteMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretActualFavoriteMaterial.Text = "Actual"
        '
        'tsmiPretMaximFavoriteMaterial
        '
        Me.tsmiPretMaximFavoriteMaterial.Name = "tsmiPretMaximFavoriteMaterial"
        Me.tsmiPretMaximFavoriteMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMaximFavoriteMaterial.Text = "Maxim"
        '
        'tsmiPretMediuFavoriteMaterial
        '
        Me.tsmiPretMediuFavoriteMaterial.Name = "tsmiPretMediuFavoriteMaterial"
        Me.tsmiPretMediuFavoriteMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMediuFavoriteMaterial.Text = "Mediu"
        '
        'tsmiPretMinimFavoriteMaterial
        '
        Me.tsmiPretMinimFavoriteMaterial.Name = "tsmiPretMinimFavoriteMaterial"
        Me.tsmiPretMinimFavoriteMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMinimFavoriteMaterial.Text = "Minim"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiPretFavoriteLimitareDataMaterial
        '
        Me.tsmiPretFavoriteLimitareDataMaterial.Name = "tsmiPretFavoriteLimitareDataMaterial"
        Me.tsmiPretFavoriteLimitareDataMaterial.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretFavoriteLimitareDataMaterial.Text = "Fara Limite"
        '
        'tsmiPreluareDinBPMaterial
        '
        Me.tsmiPreluareDinBPMaterial.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsmiPreluareDinBPMaterial.Name = "tsmiPreluareDinBPMaterial"
        Me.tsmiPreluareDinBPMaterial.Size = New System.Drawing.Size(184, 22)
        Me.tsmiPreluareDinBPMaterial.Text = "Baze de pret"
        '
        'tsmiPreluarePreturiMaterialeDin
        '
        Me.tsmiPreluarePreturiMaterialeDin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCaracteristiciMaterial_PreturiDeReferinta, Me.tsmiCaracteristiciMaterial_OferteReprezentative, Me.tsmiCaracteristiciMaterial_FurnizoriDeMateriale})
        Me.tsmiPreluarePreturiMaterialeDin.Name = "tsmiPreluarePreturiMaterialeDin"
        Me.tsmiPreluarePreturiMaterialeDin.Size = New System.Drawing.Size(299, 22)
        Me.tsmiPreluarePreturiMaterialeDin.Text = "Preluare preturi din ..."
        '
        'tsmiCaracteristiciMaterial_PreturiDeReferinta
        '
        Me.tsmiCaracteristiciMaterial_PreturiDeReferinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmiCaracteristiciMaterial_PreturiDeReferinta.Name = "tsmiCaracteristiciMaterial_PreturiDeReferinta"
        Me.tsmiCaracteristiciMaterial_PreturiDeReferinta.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCaracteristiciMaterial_PreturiDeReferinta.Text = "Preturi de referinta"
        '
        'tsmiCaracteristiciMaterial_OferteReprezentative
        '
        Me.tsmiCaracteristiciMaterial_OferteReprezentative.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmiCaracteristiciMaterial_OferteReprezentative.Name = "tsmiCaracteristiciMaterial_OferteReprezentative"
        Me.tsmiCaracteristiciMaterial_OferteReprezentative.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCaracteristiciMaterial_OferteReprezentative.Text = "Oferte reprezentative"
        '
        'tsmiCaracteristiciMaterial_FurnizoriDeMateriale
        '
        Me.tsmiCaracteristiciMaterial_FurnizoriDeMateriale.Image = My.Resources.Resources.BazaPret_Setare_PretOferta
        Me.tsmiCaracteristiciMaterial_FurnizoriDeMateriale.Name = "tsmiCaracteristiciMaterial_FurnizoriDeMateriale"
        Me.tsmiCaracteristiciMaterial_FurnizoriDeMateriale.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCaracteristiciMaterial_FurnizoriDeMateriale.Text = "Oferte de la furnizori"
        '
        'tsmiIndexarePreturiMaterial
        '
        Me.tsmiIndexarePreturiMaterial.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmiIndexarePreturiMaterial.Name = "tsmiIndexarePreturiMaterial"
        Me.tsmiIndexarePreturiMaterial.Size = New System.Drawing.Size(299, 22)
        Me.tsmiIndexarePreturiMaterial.Text = "Indexare Preturi"
        '
        'tsmiCalculIndexPretMaterial
        '
        Me.tsmiCalculIndexPretMaterial.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmiCalculIndexPretMaterial.Name = "tsmiCalculIndexPretMaterial"
        Me.tsmiCalculIndexPretMaterial.Size = New System.Drawing.Size(299, 22)
        Me.tsmiCalculIndexPretMaterial.Text = "Calcul invers de pret"
        '
        'tsmiSalveazaInBPMaterial
        '
        Me.tsmiSalveazaInBPMaterial.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsmiSalveazaInBPMaterial.Name = "tsmiSalveazaInBPMaterial"
        Me.tsmiSalveazaInBPMaterial.Size = New System.Drawing.Size(299, 22)
        Me.tsmiSalveazaInBPMaterial.Text = "Salvare preturi intr-o baza de pret"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(296, 6)
        '
        'tsmiCaracteristiciMaterial_Modificare
        '
        Me.tsmiCaracteristiciMaterial_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiCaracteristiciMaterial_Modificare.Name = "tsmiCaracteristiciMaterial_Modificare"
        Me.tsmiCaracteristiciMaterial_Modificare.Size = New System.Drawing.Size(299, 22)
        Me.tsmiCaracteristiciMaterial_Modificare.Text = "Modificare material"
        '
        'tsmiAliasMaterial
        '
        Me.tsmiAliasMaterial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreluareAliasMaterial, Me.tsmiPreluareAliasAutomatMaterial, Me.tsmiResetAliasMaterial})
        Me.tsmiAliasMaterial.Name = "tsmiAliasMaterial"
        Me.tsmiAliasMaterial.Size = New System.Drawing.Size(299, 22)
        Me.tsmiAliasMaterial.Text = "Alias"
        '
        'tsmiPreluareAliasMaterial
        '
        Me.tsmiPreluareAliasMaterial.Name = "tsmiPreluareAliasMaterial"
        Me.tsmiPreluareAliasMaterial.Size = New System.Drawing.Size(173, 22)
        Me.tsmiPreluareAliasMaterial.Text = "Consultare"
        '
        'tsmiPreluareAliasAutomatMaterial
        '
        Me.tsmiPreluareAliasAutomatMaterial.Name = "tsmiPreluareAliasAutomatMaterial"
        Me.tsmiPreluareAliasAutomatMaterial.Size = New System.Drawing.Size(173, 22)
        Me.tsmiPreluareAliasAutomatMaterial.Text = "Preluare Automata"
        '
        'tsmiResetAliasMaterial
        '
        Me.tsmiResetAliasMaterial.Name = "tsmiResetAliasMaterial"
        Me.tsmiResetAliasMaterial.Size = New System.Drawing.Size(173, 22)
        Me.tsmiResetAliasMaterial.Text = "Resetare"
        '
        'tsmiSelectareFurnizor
        '
        Me.tsmiSelectareFurnizor.Name = "tsmiSelectareFurnizor"
        Me.tsmiSelectareFurnizor.Size = New System.Drawing.Size(299, 22)
        Me.tsmiSelectareFurnizor.Text = "Preluare denumire furnizori"
        '
        'tsmiMaterialBeneficiar
        '
        Me.tsmiMaterialBeneficiar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMaterialBeneficiarComplet, Me.tsmiMaterialBeneficiarPartial})
        Me.tsmiMaterialBeneficiar.Image = My.Resources.Resources.BazaPret_Setare_MaterialBeneficiar
        Me.tsmiMaterialBeneficiar.Name = "tsmiMaterialBeneficiar"
        Me.tsmiMaterialBeneficiar.Size = New System.Drawing.Size(299, 22)
        Me.tsmiMaterialBeneficiar.Text = "Material aprovizionat integral de beneficiar"
        '
        'tsmiMaterialBeneficiarComplet
        '
        Me.tsmiMaterialBeneficiarComplet.Name = "tsmiMaterialBeneficiarComplet"
        Me.tsmiMaterialBeneficiarComplet.Size = New System.Drawing.Size(120, 22)
        Me.tsmiMaterialBeneficiarComplet.Text = "Complet"
        Me.tsmiMaterialBeneficiarComplet.Visible = False
        '
        'tsmiMaterialBeneficiarPartial
        '
        Me.tsmiMaterialBeneficiarPartial.Name = "tsmiMaterialBeneficiarPartial"
        Me.tsmiMaterialBeneficiarPartial.Size = New System.Drawing.Size(120, 22)
        Me.tsmiMaterialBeneficiarPartial.Text = "Partial"
        Me.tsmiMaterialBeneficiarPartial.Visible = False
        '
        'tsmiInlocuiesteMateriale
        '
        Me.tsmiInlocuiesteMateriale.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmiInlocuiesteMateriale.Name = "tsmiInlocuiesteMateriale"
        Me.tsmiInlocuiesteMateriale.Size = New System.Drawing.Size(299, 22)
        Me.tsmiInlocuiesteMateriale.Text = "Inlocuire material"
        '
        'tsmiMaterialStergere
        '
        Me.tsmiMaterialStergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmiMaterialStergere.Name = "tsmiMaterialStergere"
        Me.tsmiMaterialStergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiMaterialStergere.Size = New System.Drawing.Size(299, 22)
        Me.tsmiMaterialStergere.Text = "Stergere Material"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(296, 6)
        '
        'tsmiSeteazaFiltruColoanaMat
        '
        Me.tsmiSeteazaFiltruColoanaMat.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmiSeteazaFiltruColoanaMat.Name = "tsmiSeteazaFiltruColoanaMat"
        Me.tsmiSeteazaFiltruColoanaMat.Size = New System.Drawing.Size(299, 22)
        Me.tsmiSeteazaFiltruColoanaMat.Text = "Filtru"
        '
        'tsmiEliminaFiltruColoanaMat
        '
        Me.tsmiEliminaFiltruColoanaMat.Image = My.Resources.Resources.Vizualizare_Filtru_Eliminare
        Me.tsmiEliminaFiltruColoanaMat.Name = "tsmiEliminaFiltruColoanaMat"
        Me.tsmiEliminaFiltruColoanaMat.Size = New System.Drawing.Size(299, 22)
        Me.tsmiEliminaFiltruColoanaMat.Text = "Elimina filtru coloana"
        '
        'tsmiEliminaFiltruTotMat
        '
        Me.tsmiEliminaFiltruTotMat.Image = My.Resources.Resources.Vizualizare_Filtru_Eliminare
        Me.tsmiEliminaFiltruTotMat.Name = "tsmiEliminaFiltruTotMat"
        Me.tsmiEliminaFiltruTotMat.Size = New System.Drawing.Size(299, 22)
        Me.tsmiEliminaFiltruTotMat.Text = "Elimina filtru"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(296, 6)
        '
        'tsmiCaracteristiciMaterial_ArticoleDeProvenienta
        '
        Me.tsmiCaracteristiciMaterial_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmiCaracteristiciMaterial_ArticoleDeProvenienta.Name = "tsmiCaracteristiciMaterial_ArticoleDeProvenienta"
        Me.tsmiCaracteristiciMaterial_ArticoleDeProvenienta.Size = New System.Drawing.Size(299, 22)
        Me.tsmiCaracteristiciMaterial_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmiReinitializareMaterial
        '
        Me.tsmiReinitializareMaterial.Name = "tsmiReinitializareMaterial"
        Me.tsmiReinitializareMaterial.Size = New System.Drawing.Size(299, 22)
        Me.tsmiReinitializareMaterial.Text = "Reinitializare culori"
        '
        'tsmiCaracteristiciMaterial
        '
        Me.tsmiCaracteristiciMaterial.Name = "tsmiCaracteristiciMaterial"
        Me.tsmiCaracteristiciMaterial.Size = New System.Drawing.Size(299, 22)
        Me.tsmiCaracteristiciMaterial.Text = "Caracteristici"
        Me.tsmiCaracteristiciMaterial.Visible = False
        '
        'tsmiMaterialAdaugare
        '
        Me.tsmiMaterialAdaugare.Name = "tsmiMaterialAdaugare"
        Me.tsmiMaterialAdaugare.Size = New System.Drawing.Size(299, 22)
        Me.tsmiMaterialAdaugare.Text = "Adaugare Resursa"
        '
        'cmsListaPreturiManopera
        '
        Me.cmsListaPreturiManopera.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreluareAutomataPreturiManoopera, Me.tsmiPreluarePreturiManopera, Me.tsmiPretulMeuManopera, Me.tsmiIndexarePreturiManopera, Me.tsmiCalculIndexPretManopera, Me.tsmiSalvareInBPManopera, Me.ToolStripMenuItem2, Me.tsmiCaracteristiciManopera_Modificare, Me.tsmiAliasManopera, Me.tsmiInlocuiesteManopera, Me.tsmiManoperaStergere, Me.ToolStripSeparator2, Me.tsmiSeteazaFiltruColMan, Me.tsmiEliminaFiltruColMan, Me.tsmiEliminaFiltruTotMan, Me.ToolStripSeparator16, Me.tsmiCaracteristiciManopera_ArticoleDeProvenienta, Me.tsmiReinitializareManopera, Me.tsmiManoperaAdaugare, Me.tsmiCaracteristiciManopera})
        Me.cmsListaPreturiManopera.Name = "cmsListaPreturiManopera"
        Me.cmsListaPreturiManopera.Size = New System.Drawing.Size(258, 396)
        '
        'tsmiPreluareAutomataPreturiManoopera
        '
        Me.tsmiPreluareAutomataPreturiManoopera.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreturiReferintaManopera, Me.tsmiPreturiFavoriteManopera, Me.tsmiPreluareDinBPManopera})
        Me.tsmiPreluareAutomataPreturiManoopera.Name = "tsmiPreluareAutomataPreturiManoopera"
        Me.tsmiPreluareAutomataPreturiManoopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiPreluareAutomataPreturiManoopera.Text = "Preluare automata de preturi din ..."
        '
        'tsmiPreturiReferintaManopera
        '
        Me.tsmiPreturiReferintaManopera.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualReferintaManopera, Me.tsmiPretMaximReferintaManopera, Me.tsmiPretMediuReferintaManopera, Me.tsmiPretMinimReferintaManopera, Me.ToolStripSeparator26, Me.tsmiPretReferintaLimitareDataManopera})
        Me.tsmiPreturiReferintaManopera.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmiPreturiReferintaManopera.Name = "tsmiPreturiReferintaManopera"
        Me.tsmiPreturiReferintaManopera.Size = New System.Drawing.Size(186, 22)
        Me.tsmiPreturiReferintaManopera.Text = "Preturi de referinta"
        '
        'tsmiPretActualReferintaManopera
        '
        Me.tsmiPretActualReferintaManopera.Name = "tsmiPretActualReferintaManopera"
        Me.tsmiPretActualReferintaManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretActualReferintaManopera.Text = "Actual"
        '
        'tsmiPretMaximReferintaManopera
        '
        Me.tsmiPretMaximReferintaManopera.Name = "tsmiPretMaximReferintaManopera"
        Me.tsmiPretMaximReferintaManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMaximReferintaManopera.Text = "Maxim"
        '
        'tsmiPretMediuReferintaManopera
        '
        Me.tsmiPretMediuReferintaManopera.Name = "tsmiPretMediuReferintaManopera"
        Me.tsmiPretMediuReferintaManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMediuReferintaManopera.Text = "Mediu"
        '
        'tsmiPretMinimReferintaManopera
        '
        Me.tsmiPretMinimReferintaManopera.Name = "tsmiPretMinimReferintaManopera"
        Me.tsmiPretMinimReferintaManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMinimReferintaManopera.Text = "Minim"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiPretReferintaLimitareDataManopera
        '
        Me.tsmiPretReferintaLimitareDataManopera.Name = "tsmiPretReferintaLimitareDataManopera"
        Me.tsmiPretReferintaLimitareDataManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretReferintaLimitareDataManopera.Text = "Fara Limite"
        '
        'tsmiPreturiFavoriteManopera
        '
        Me.tsmiPreturiFavoriteManopera.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualFavoriteManopera, Me.tsmiPretMaximFavoriteManopera, Me.tsmiPretMediuFavoriteManopera, Me.tsmiPretMinimFavoriteManopera, Me.ToolStripSeparator3, Me.tsmiPretFavoriteLimitareDataManopera})
        Me.tsmiPreturiFavoriteManopera.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmiPreturiFavoriteManopera.Name = "tsmiPreturiFavoriteManopera"
        Me.tsmiPreturiFavoriteManopera.Size = New System.Drawing.Size(186, 22)
        Me.tsmiPreturiFavoriteManopera.Text = "Preturi reprezentative"
        '
        'tsmiPretActualFavoriteManopera
        '
        Me.tsmiPretActualFavoriteManopera.Name = "tsmiPretActualFavoriteManopera"
        Me.tsmiPretActualFavoriteManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretActualFavoriteManopera.Text = "Actual"
        '
        'tsmiPretMaximFavoriteManopera
        '
        Me.tsmiPretMaximFavoriteManopera.Name = "tsmiPretMaximFavoriteManopera"
        Me.tsmiPretMaximFavoriteManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMaximFavoriteManopera.Text = "Maxim"
        '
        'tsmiPretMediuFavoriteManopera
        '
        Me.tsmiPretMediuFavoriteManopera.Name = "tsmiPretMediuFavoriteManopera"
        Me.tsmiPretMediuFavoriteManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMediuFavoriteManopera.Text = "Mediu"
        '
        'tsmiPretMinimFavoriteManopera
        '
        Me.tsmiPretMinimFavoriteManopera.Name = "tsmiPretMinimFavoriteManopera"
        Me.tsmiPretMinimFavoriteManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMinimFavoriteManopera.Text = "Minim"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiPretFavoriteLimitareDataManopera
        '
        Me.tsmiPretFavoriteLimitareDataManopera.Name = "tsmiPretFavoriteLimitareDataManopera"
        Me.tsmiPretFavoriteLimitareDataManopera.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretFavoriteLimitareDataManopera.Text = "Fara Limite"
        '
        'tsmiPreluareDinBPManopera
        '
        Me.tsmiPreluareDinBPManopera.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsmiPreluareDinBPManopera.Name = "tsmiPreluareDinBPManopera"
        Me.tsmiPreluareDinBPManopera.Size = New System.Drawing.Size(186, 22)
        Me.tsmiPreluareDinBPManopera.Text = "Baze de pret"
        '
        'tsmiPreluarePreturiManopera
        '
        Me.tsmiPreluarePreturiManopera.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCaracteristiciManopera_PreturiDeReferinta, Me.tsmiCaracteristiciManopera_PreturiFavorite})
        Me.tsmiPreluarePreturiManopera.Name = "tsmiPreluarePreturiManopera"
        Me.tsmiPreluarePreturiManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiPreluarePreturiManopera.Text = "Preluare preturi din ..."
        '
        'tsmiCaracteristiciManopera_PreturiDeReferinta
        '
        Me.tsmiCaracteristiciManopera_PreturiDeReferinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmiCaracteristiciManopera_PreturiDeReferinta.Name = "tsmiCaracteristiciManopera_PreturiDeReferinta"
        Me.tsmiCaracteristiciManopera_PreturiDeReferinta.Size = New System.Drawing.Size(186, 22)
        Me.tsmiCaracteristiciManopera_PreturiDeReferinta.Text = "Preturi de referinta"
        '
        'tsmiCaracteristiciManopera_PreturiFavorite
        '
        Me.tsmiCaracteristiciManopera_PreturiFavorite.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmiCaracteristiciManopera_PreturiFavorite.Name = "tsmiCaracteristiciManopera_PreturiFavorite"
        Me.tsmiCaracteristiciManopera_PreturiFavorite.Size = New System.Drawing.Size(186, 22)
        Me.tsmiCaracteristiciManopera_PreturiFavorite.Text = "Preturi reprezentative"
        '
        'tsmiPretulMeuManopera
        '
        Me.tsmiPretulMeuManopera.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretulMeu_PeSelectieManopera, Me.tsmiPretulMeu_PeGrupaManopera, Me.tsmiPretulMeu_PeToataManopera, Me.tsmiPretulMeu_PeCategorieManopera})
        Me.tsmiPretulMeuManopera.Name = "tsmiPretulMeuManopera"
        Me.tsmiPretulMeuManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiPretulMeuManopera.Text = "Pretul meu"
        '
        'tsmiPretulMeu_PeSelectieManopera
        '
        Me.tsmiPretulMeu_PeSelectieManopera.Name = "tsmiPretulMeu_PeSelectieManopera"
        Me.tsmiPretulMeu_PeSelectieManopera.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPretulMeu_PeSelectieManopera.Text = "Pe Selectie"
        '
        'tsmiPretulMeu_PeGrupaManopera
        '
        Me.tsmiPretulMeu_PeGrupaManopera.Name = "tsmiPretulMeu_PeGrupaManopera"
        Me.tsmiPretulMeu_PeGrupaManopera.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.tsmiPretulMeu_PeGrupaManopera.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPretulMeu_PeGrupaManopera.Text = "Pe grupa"
        '
        'tsmiPretulMeu_PeToataManopera
        '
        Me.tsmiPretulMeu_PeToataManopera.Name = "tsmiPretulMeu_PeToataManopera"
        Me.tsmiPretulMeu_PeToataManopera.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.tsmiPretulMeu_PeToataManopera.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPretulMeu_PeToataManopera.Text = "Pe toata manopera"
        '
        'tsmiPretulMeu_PeCategorieManopera
        '
        Me.tsmiPretulMeu_PeCategorieManopera.Name = "tsmiPretulMeu_PeCategorieManopera"
        Me.tsmiPretulMeu_PeCategorieManopera.Size = New System.Drawing.Size(211, 22)
    End Sub

End Class
