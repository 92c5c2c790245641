Imports Utilitare_VB
Imports GarneTo.Utilitare
Imports GarneTo.Diagnoza
Imports System.Data.SqlClient

Partial Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    Friend WithEvents TimerStart As System.Windows.Forms.Timer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tsButoane As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStergere As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbMoveUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMoveDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExpand As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbColapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnHideCautare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbGolireColectie As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRedenumire As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOptiuniRaportare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRecalculareSimbol As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRecalculare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnDiagnoza As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnIesire As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewDateTimePickerColumn1 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewDateTimePickerColumn2 As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn

    '' <summary>
    '' The form overrides Dispose to clean up the component list.
    '' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


    ''' <summary>
    ''' The layout: the main toolbar on top; SplitContainer5 holds the window (Panel1) and the
    ''' search panel (Panel2); SplitContainer1 the tree (Panel1) and the grids (Panel2);
    ''' SplitContainer2 the structure grids (Panel1) and the side panels (Panel2); SplitContainer4
    ''' the structure grid (Panel1) and the payment-statement grid (Panel2); SplitContainer3 the
    ''' properties (Panel1) and the reports (Panel2). Menu items hang under the item their name
    ''' extends (tsmiA_B under tsmiA), the rest under the context menu of their pane.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tsButoane = New System.Windows.Forms.ToolStrip()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.tsbStergere = New System.Windows.Forms.ToolStripButton()
        Me.tss3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbMoveUp = New System.Windows.Forms.ToolStripButton()
        Me.tsbMoveDown = New System.Windows.Forms.ToolStripButton()
        Me.tsbExpand = New System.Windows.Forms.ToolStripButton()
        Me.tsbColapse = New System.Windows.Forms.ToolStripButton()
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnHideCautare = New System.Windows.Forms.ToolStripButton()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.tsbGolireColectie = New System.Windows.Forms.ToolStripButton()
        Me.tsbRedenumire = New System.Windows.Forms.ToolStripButton()
        Me.tsbOptiuniRaportare = New System.Windows.Forms.ToolStripButton()
        Me.tsbRecalculareSimbol = New System.Windows.Forms.ToolStripButton()
        Me.tsbRecalculare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnDiagnoza = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripButton()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn1 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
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
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDateTimePickerColumn2 = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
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
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.dvwInvStructura = New System.Data.DataView()
        Me.trvInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.dgvInvestitiiStructura = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgvInvestitiiRapoarte = New GarneTo.Utilitare.DataGridViewExport()
        Me.dvwInvRapoarte = New System.Data.DataView()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.cmsInvestitii = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareNou = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEditare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRedenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificaPozitie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModificaSimbol = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGolireColectie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiArhivare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRestaurare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiBazaDePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareRapoarte = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecalculareValoareDevize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiInlocuireArticoleInDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreluareArticoleDinDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecalcularePozitieInDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVerificareaIntegritatiiProiectului = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGenerareTransport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiPreluareAliasuriDinDevize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSabloaneDeProiect = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTransferInDecontare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDeblocareInvestitie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBlocareInvestitie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieOferte = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Proiect = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Obiecte = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Devize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DevizGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ListaEchipamente = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DosarRaportare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ComparativInvestitii = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAdaugareNou_BazaDePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSabloaneDeProiect_SalvareCaSablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSabloaneDeProiect_AdaugareSablonInMeniu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSabloaneDeProiect_PreluareParametriDeRaportare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSabloaneDeProiect_PreluareParametriDeAntet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSabloaneDeProiect_PreluareParametriDeCalcul = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_SporVizibilDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_SporConsumDeResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_SporPreturiResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_ModificarePreturiResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_ModificareCantitatiArticole = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_ModificareConsumDeResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_ResetSporConsumResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_ResetSporVizibilDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_ResetSporPretResurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Antemasuratoare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieAntemasuratori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieContracte = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTransferInOfertare = New System.Windows.Forms.ToolStripMenuItem()
        Me.bgwPaste = New System.ComponentModel.BackgroundWorker()
        Me.mpbInvestitii = New GarneTo.DataSourceComponents.MultiProgressBar()
        Me.tsmiAdaugareNou_Obiecte_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Obiecte_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Obiecte_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Obiecte_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_Antemasuratoare_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Antemasuratoare_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Antemasuratoare_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Antemasuratoare_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_Devize_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Devize_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Devize_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Devize_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_ListaEchipamente_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ListaEchipamente_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ListaEchipamente_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ListaEchipamente_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_DosarRaportare_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DosarRaportare_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DosarRaportare_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DosarRaportare_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_ComparativInvestitii_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ComparativInvestitii_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ComparativInvestitii_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ComparativInvestitii_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_BazaDePret_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_BazaDePret_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_BazaDePret_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_BazaDePret_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_ColectieAntemasuratori_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieAntemasuratori_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieAntemasuratori_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieAntemasuratori_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_ColectieOferte_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieOferte_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieOferte_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieOferte_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_ColectieContracte_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieContracte_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieContracte_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_ColectieContracte_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_Proiect_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Proiect_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Proiect_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Proiect_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmiAdaugareNou_DevizGeneral_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DevizGeneral_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DevizGeneral_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DevizGeneral_n = New System.Windows.Forms.ToolStripTextBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.dgvProprietati = New GarneTo.Utilitare.DataGridViewExport()
        Me.TimerSelectareCelulaProprietati = New System.Windows.Forms.Timer(Me.components)
        Me.dgvtbcNumeColoanaGrid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcBifat = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvtbcDenumireProprietate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtbcValoare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tsmiAdaugareNou_DecontInvestitie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DecontInvestitie_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DecontInvestitie_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DecontInvestitie_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_DecontInvestitie_n = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbParentFolder = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnHideReports = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnHideTree = New System.Windows.Forms.ToolStripButton()
        Me.tsbAutoSizeColumns = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnHideProperties = New System.Windows.Forms.ToolStripButton()
        Me.tsGrupuriColoane = New System.Windows.Forms.ToolStrip()
        Me.cmsConsultaGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiConsultaRecapitulatie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaCursEuro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaBeneficiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaExecutant = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaProiectant = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaSubcontractant = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaUM = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEditeazaRecapitulatie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaCPV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaCatagoriiDeLucrari = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecalculareValoareSituatiiPlata = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbConfigurareGrupuriColoane = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsButoaneStandard = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.dgvConfigurareSP = New GarneTo.Utilitare.DataGridViewExport()
        Me.pbrConfigurareSP = New System.Windows.Forms.ProgressBar()
        Me.bgwConfigurareSP = New System.ComponentModel.BackgroundWorker()
        Me.TimerConfigurareSP = New System.Windows.Forms.Timer(Me.components)
        Me.cmsConfigurareSP_Optiuni = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiConfigurareSP_AtaseazaDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareSP_DetaseazaDeviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareSP_ConsultaRecapitulatii = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareSP_ProcentTVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareSP_ConsultaCursEuro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareSP_SeteazaTipActualizare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareSP_SeteazaAltiParametrii = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareSP_CalculInvers = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsConfigurareSP = New System.Windows.Forms.ToolStrip()
        Me.tsbtnConfigurareSP_AutosizeColoane = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnConfigurareSP_Salvare = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsGrupuriColoaneConfigurareSP = New System.Windows.Forms.ToolStrip()
        Me.tsbConfigurareGrupuriColoaneConfigurareSP = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiDiverse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSeparator400 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiConsultaSeturiDeCoeficienti = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnListaResurse = New System.Windows.Forms.ToolStripButton()
        Me.tsmiConsulta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_ResetareToateSporuri = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCalculInvers_Separator200 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCalculInvers_Separator201 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAdaugareNou_Sablon_Sablon_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_Sablon_Sablon_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareNou_SablonDG = New System.Windows.Forms.ToolStripMenuItem()
        Me.bgwArhivare = New System.ComponentModel.BackgroundWorker()
        Me.sfdWxportStructura = New System.Windows.Forms.SaveFileDialog()
        Me.tsmiRecalculareSimbol = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConsultaBazaDePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConfigurareSP_EditareAvansata = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSecuritate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSecuritate_SetareDrepturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSecuritate_FinalizareInvestitie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSecuritate_DefinalizareInvestitie = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.clpcInvestitii = New GarneTo.Utilitare.ColapPanelCautare()
        Me.tsbAfiseazaOfertele = New System.Windows.Forms.ToolStripButton()
        Me.tsmiDGprincipal = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsRapoarte = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDeschidereRaport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSincronizareResurseBPResurseSurse = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblRapoarteSus = New System.Windows.Forms.Label()
        Me.TimerFillGridRapoarte = New System.Windows.Forms.Timer(Me.components)
        Me.tsmiPropagaCantitateDevizLaArticole = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPropagaCantitateDemultiplicatoareLaArticole = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfiseazaCodStructuraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsFiltruRapoarte = New System.Windows.Forms.ToolStrip()
        Me.lblRapoarteJos = New System.Windows.Forms.Label()
        Me.tsmiBazaDePretEchipamente = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPM = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgcolGridRapSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolGridRapDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolcodStructura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolPozitie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolData = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.dgcolBeneficiar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolExecutant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolProiectant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSubcontractant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolChDirMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolChDirManopera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolChDirUtilaj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolChDirTransport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolChDir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolPondere = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolValoareRecapitulatie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolMaterialBeneficiar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalValoareDevize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalValoareEchipamente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalValoare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalGeneral = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalTotalOfertat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalRenuntatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalRenuntat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalRealizatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalRealizat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalRest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalTotalAdaugat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolValoareEstimata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotalGreutate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolOreManopera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolcodRecapitulatie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDenumireRecapitulatie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolcodStructuraBP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDenumireBP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCursEuro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDataCurs = New GarneTo.Utilitare.DataGridViewDateTimePickerColumn()
        Me.dgcolMaterialBeneficiarDupaRecSiSpor = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcolTva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolMoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCalculRotunjit = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcolCalculRotunjitNC = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcolCalculRotunjitExtrase = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgColP91 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcolSetCoeficienti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporPretMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporPretMan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporPretUti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporPretTra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporConsumMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporConsumMan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporConsumUti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporConsumTra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporMan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporUti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporTra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolNrArticoleDeviz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolNumarDevize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporPretTransportTRA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporPretTransportFraht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSporPretTransportSantier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCodCPV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCPV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCodCategorieLucrari = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCatagorieDeLucrari = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_DataCursDeviz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_RecapitulatiaDecont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_TVADecont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_CursEuroDecont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_DataCursDecont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_TipActualizare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_ParametriiDecont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_Ofertat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_RenuntatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_Renuntat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_RealizatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_Realizat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_Rest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_Adaugat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_ProcentRenuntatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_ProcentRenuntat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_ProcentRealizatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_ProcentRealizat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_ProcentRest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTitluProiect = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolNrProiect = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTitluPlansa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolNrPlansa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolFaza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolValoarePunct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolPretUnitarTransportSantier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCantitateDemultiplicatoare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tsmiDebifareExplicitareArticole = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgColConfigurareSP_codStructura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_codStructuraDecont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_NrCrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_DevizeOfertate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_AtasatDecont = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgColConfigurareSP_RecapitulatiaDeviz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_TVADeviz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColConfigurareSP_CursEuroDeviz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tsButoane.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.cmsInvestitii.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.tsGrupuriColoane.SuspendLayout()
        Me.cmsConsultaGrid.SuspendLayout()
        Me.tsButoaneStandard.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.cmsConfigurareSP_Optiuni.SuspendLayout()
        Me.tsConfigurareSP.SuspendLayout()
        Me.tsGrupuriColoaneConfigurareSP.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.cmsRapoarte.SuspendLayout()
        Me.tsFiltruRapoarte.SuspendLayout()
        CType(Me.dgvInvestitiiStructura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvInvestitiiRapoarte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvProprietati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvConfigurareSP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer5.Panel1.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer5.Panel2.Controls.Add(Me.clpcInvestitii)
        Me.SplitContainer5.Size = New System.Drawing.Size(1184, 637)
        Me.SplitContainer5.SplitterDistance = 520
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvInvestitii)
        Me.SplitContainer1.Panel1.Controls.Add(Me.mpbInvestitii)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1184, 520)
        Me.SplitContainer1.SplitterDistance = 300
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(880, 520)
        Me.SplitContainer2.SplitterDistance = 600
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer4.Panel1.Controls.Add(Me.dgvInvestitiiStructura)
        Me.SplitContainer4.Panel1.Controls.Add(Me.tsGrupuriColoane)
        Me.SplitContainer4.Panel1.Controls.Add(Me.tsButoaneStandard)
        Me.SplitContainer4.Panel2.Controls.Add(Me.dgvConfigurareSP)
        Me.SplitContainer4.Panel2.Controls.Add(Me.pbrConfigurareSP)
        Me.SplitContainer4.Panel2.Controls.Add(Me.tsGrupuriColoaneConfigurareSP)
        Me.SplitContainer4.Panel2.Controls.Add(Me.tsConfigurareSP)
        Me.SplitContainer4.Panel2Collapsed = True
        Me.SplitContainer4.Size = New System.Drawing.Size(600, 520)
        Me.SplitContainer4.SplitterDistance = 260
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer3.Panel1.Controls.Add(Me.dgvProprietati)
        Me.SplitContainer3.Panel2.Controls.Add(Me.dgvInvestitiiRapoarte)
        Me.SplitContainer3.Panel2.Controls.Add(Me.lblRapoarteJos)
        Me.SplitContainer3.Panel2.Controls.Add(Me.tsFiltruRapoarte)
        Me.SplitContainer3.Panel2.Controls.Add(Me.lblRapoarteSus)
        Me.SplitContainer3.Size = New System.Drawing.Size(276, 520)
        Me.SplitContainer3.SplitterDistance = 200
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'trvInvestitii
        '
        Me.trvInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvInvestitii.ContextMenuStrip = Me.cmsInvestitii
        Me.trvInvestitii.Name = "trvInvestitii"
        '
        'mpbInvestitii
        '
        Me.mpbInvestitii.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mpbInvestitii.Visible = False
        Me.mpbInvestitii.Name = "mpbInvestitii"
        '
        'clpcInvestitii
        '
        Me.clpcInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.clpcInvestitii.Name = "clpcInvestitii"
        '
        'dgvInvestitiiStructura
        '
        Me.dgvInvestitiiStructura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvInvestitiiStructura.ContextMenuStrip = Me.cmsConsultaGrid
        Me.dgvInvestitiiStructura.AutoGenerateColumns = False
        Me.dgvInvestitiiStructura.AllowUserToAddRows = False
        Me.dgvInvestitiiStructura.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolcodStructura, Me.dgcolPozitie, Me.dgcolSimbol, Me.dgcolDenumire, Me.dgcolData, Me.dgcolBeneficiar, Me.dgcolExecutant, Me.dgcolProiectant, Me.dgcolSubcontractant, Me.dgcolChDirMaterial, Me.dgcolChDirManopera, Me.dgcolChDirUtilaj, Me.dgcolChDirTransport, Me.dgcolChDir, Me.dgcolPondere, Me.dgcolValoareRecapitulatie, Me.dgcolMaterialBeneficiar, Me.dgcolTotalValoareDevize, Me.dgcolTotalValoareEchipamente, Me.dgcolTotalValoare, Me.dgcolTotalGeneral, Me.dgcolTotalTotalOfertat, Me.dgcolTotalRenuntatAnterior, Me.dgcolTotalRenuntat, Me.dgcolTotalRealizatAnterior, Me.dgcolTotalRealizat, Me.dgcolTotalRest, Me.dgcolTotalTotalAdaugat, Me.dgcolValoareEstimata, Me.dgcolTotalGreutate, Me.dgcolOreManopera, Me.dgcolcodRecapitulatie, Me.dgcolDenumireRecapitulatie, Me.dgcolcodStructuraBP, Me.dgcolDenumireBP, Me.dgcolCursEuro, Me.dgcolDataCurs, Me.dgcolMaterialBeneficiarDupaRecSiSpor, Me.dgcolTva, Me.dgcolMoneda, Me.dgcolCalculRotunjit, Me.dgcolCalculRotunjitNC, Me.dgcolCalculRotunjitExtrase, Me.dgColP91, Me.dgcolSetCoeficienti, Me.dgcolSporPretMat, Me.dgcolSporPretMan, Me.dgcolSporPretUti, Me.dgcolSporPretTra, Me.dgcolSporConsumMat, Me.dgcolSporConsumMan, Me.dgcolSporConsumUti, Me.dgcolSporConsumTra, Me.dgcolSporMat, Me.dgcolSporMan, Me.dgcolSporUti, Me.dgcolSporTra, Me.dgcolNrArticoleDeviz, Me.dgcolNumarDevize, Me.dgcolSporPretTransportTRA, Me.dgcolSporPretTransportFraht, Me.dgcolSporPretTransportSantier, Me.dgcolCodCPV, Me.dgcolCPV, Me.dgcolCodCategorieLucrari, Me.dgcolCatagorieDeLucrari, Me.dgcolTitluProiect, Me.dgcolNrProiect, Me.dgcolTitluPlansa, Me.dgcolNrPlansa, Me.dgcolFaza, Me.dgcolCantitate, Me.dgcolUM, Me.dgcolValoarePunct, Me.dgcolPretUnitarTransportSantier, Me.dgcolCantitateDemultiplicatoare})
        Me.dgvInvestitiiStructura.DataSource = Me.dvwInvStructura
        Me.dgvInvestitiiStructura.Name = "dgvInvestitiiStructura"
        '
        'dgvConfigurareSP
        '
        Me.dgvConfigurareSP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvConfigurareSP.ContextMenuStrip = Me.cmsConfigurareSP_Optiuni
        Me.dgvConfigurareSP.AutoGenerateColumns = False
        Me.dgvConfigurareSP.AllowUserToAddRows = False
        Me.dgvConfigurareSP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgColConfigurareSP_DataCursDeviz, Me.dgColConfigurareSP_RecapitulatiaDecont, Me.dgColConfigurareSP_TVADecont, Me.dgColConfigurareSP_CursEuroDecont, Me.dgColConfigurareSP_DataCursDecont, Me.dgColConfigurareSP_TipActualizare, Me.dgColConfigurareSP_ParametriiDecont, Me.dgColConfigurareSP_Ofertat, Me.dgColConfigurareSP_RenuntatAnterior, Me.dgColConfigurareSP_Renuntat, Me.dgColConfigurareSP_RealizatAnterior, Me.dgColConfigurareSP_Realizat, Me.dgColConfigurareSP_Rest, Me.dgColConfigurareSP_Adaugat, Me.dgColConfigurareSP_ProcentRenuntatAnterior, Me.dgColConfigurareSP_ProcentRenuntat, Me.dgColConfigurareSP_ProcentRealizatAnterior, Me.dgColConfigurareSP_ProcentRealizat, Me.dgColConfigurareSP_ProcentRest, Me.dgColConfigurareSP_codStructura, Me.dgColConfigurareSP_codStructuraDecont, Me.dgColConfigurareSP_NrCrt, Me.dgColConfigurareSP_DevizeOfertate, Me.dgColConfigurareSP_AtasatDecont, Me.dgColConfigurareSP_RecapitulatiaDeviz, Me.dgColConfigurareSP_TVADeviz, Me.dgColConfigurareSP_CursEuroDeviz})
        Me.dgvConfigurareSP.Name = "dgvConfigurareSP"
        '
        'dgvProprietati
        '
        Me.dgvProprietati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvProprietati.AutoGenerateColumns = False
        Me.dgvProprietati.RowHeadersVisible = False
        Me.dgvProprietati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbcNumeColoanaGrid, Me.dgvtbcBifat, Me.dgvtbcDenumireProprietate, Me.dgvtbcValoare})
        Me.dgvProprietati.Name = "dgvProprietati"
        '
        'dgvInvestitiiRapoarte
        '
        Me.dgvInvestitiiRapoarte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvInvestitiiRapoarte.ContextMenuStrip = Me.cmsRapoarte
        Me.dgvInvestitiiRapoarte.AutoGenerateColumns = False
        Me.dgvInvestitiiRapoarte.AllowUserToAddRows = False
        Me.dgvInvestitiiRapoarte.ReadOnly = True
        Me.dgvInvestitiiRapoarte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolGridRapSimbol, Me.dgcolGridRapDenumire})
        Me.dgvInvestitiiRapoarte.DataSource = Me.dvwInvRapoarte
        Me.dgvInvestitiiRapoarte.Name = "dgvInvestitiiRapoarte"
        '
        'pbrConfigurareSP
        '
        Me.pbrConfigurareSP.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbrConfigurareSP.Visible = False
        Me.pbrConfigurareSP.Name = "pbrConfigurareSP"
        '
        'lblRapoarteSus
        '
        Me.lblRapoarteSus.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRapoarteSus.AutoSize = False
        Me.lblRapoarteSus.Height = 18
        Me.lblRapoarteSus.Name = "lblRapoarteSus"
        '
        'lblRapoarteJos
        '
        Me.lblRapoarteJos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRapoarteJos.AutoSize = False
        Me.lblRapoarteJos.Height = 18
        Me.lblRapoarteJos.Name = "lblRapoarteJos"
        '
        'tsButoane
        '
        Me.tsButoane.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.tsbStergere, Me.tss3, Me.tsbMoveUp, Me.tsbMoveDown, Me.tsbExpand, Me.tsbColapse, Me.tss2, Me.tsbtnHideCautare, Me.tsbRefresh, Me.tsbGolireColectie, Me.tsbRedenumire, Me.tsbOptiuniRaportare, Me.tsbRecalculareSimbol, Me.tsbRecalculare, Me.tsbtnDiagnoza, Me.tsbtnIesire, Me.tsbParentFolder, Me.tsbtnHideReports, Me.tsbtnHideTree, Me.tsbAutoSizeColumns, Me.tsbtnHideProperties, Me.tsbtnListaResurse, Me.tsbAfiseazaOfertele})
        Me.tsButoane.Name = "tsButoane"
        '
        'cmsInvestitii
        '
        Me.cmsInvestitii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou, Me.tsmiEditare, Me.tsmiRedenumire, Me.tsmiModificaPozitie, Me.tsmiModificaSimbol, Me.tsmiSeparator1, Me.tsmiCut, Me.tsmiCopy, Me.tsmiPaste, Me.tsmiStergere, Me.tsmiGolireColectie, Me.tsmiArhivare, Me.tsmiRestaurare, Me.tsmiSeparator2, Me.tsmiBazaDePret, Me.tsmiConfigurareRapoarte, Me.tsmiRecalculareValoareDevize, Me.tsmiInlocuireArticoleInDeviz, Me.tsmiPreluareArticoleDinDeviz, Me.tsmiRecalcularePozitieInDeviz, Me.tsmiVerificareaIntegritatiiProiectului, Me.tsmiGenerareTransport, Me.tsmiSeparator3, Me.tsmiPreluareAliasuriDinDevize, Me.tsmiSabloaneDeProiect, Me.tsmiCalculInvers, Me.tsmiTransferInDecontare, Me.tsmiDeblocareInvestitie, Me.tsmiBlocareInvestitie, Me.tsmiTransferInOfertare, Me.tsmiRecalculareValoareSituatiiPlata, Me.tsmiDiverse, Me.tsmiSeparator400, Me.tsmiConsulta, Me.tsmiRecalculareSimbol, Me.tsmiSecuritate, Me.tsmiDGprincipal, Me.tsmiSincronizareResurseBPResurseSurse, Me.tsmiPropagaCantitateDevizLaArticole, Me.tsmiPropagaCantitateDemultiplicatoareLaArticole, Me.AfiseazaCodStructuraToolStripMenuItem, Me.tsmiBazaDePretEchipamente, Me.tsmiPM, Me.tsmiDebifareExplicitareArticole})
        Me.cmsInvestitii.Name = "cmsInvestitii"
        '
        'tsGrupuriColoane
        '
        Me.tsButoaneStandard.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbConfigurareGrupuriColoane})
        Me.tsGrupuriColoane.Name = "tsGrupuriColoane"
        '
        'cmsConsultaGrid
        '
        Me.cmsConsultaGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiConsultaRecapitulatie, Me.tsmiConsultaCursEuro, Me.tsmiConsultaBeneficiar, Me.tsmiConsultaExecutant, Me.tsmiConsultaProiectant, Me.tsmiConsultaSubcontractant, Me.tsmiConsultaUM, Me.tsmiEditeazaRecapitulatie, Me.tsmiConsultaCPV, Me.tsmiConsultaCatagoriiDeLucrari, Me.tsmiConsultaSeturiDeCoeficienti, Me.tsmiConsultaBazaDePret})
        Me.cmsConsultaGrid.Name = "cmsConsultaGrid"
        '
        'tsButoaneStandard
        '
        Me.tsButoaneStandard.Name = "tsButoaneStandard"
        '
        'cmsConfigurareSP_Optiuni
        '
        Me.cmsConfigurareSP_Optiuni.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator3, Me.tsmiConfigurareSP_AtaseazaDeviz, Me.tsmiConfigurareSP_DetaseazaDeviz, Me.tsmiConfigurareSP_ConsultaRecapitulatii, Me.tsmiConfigurareSP_ProcentTVA, Me.tsmiConfigurareSP_ConsultaCursEuro, Me.tsmiConfigurareSP_SeteazaTipActualizare, Me.tsmiConfigurareSP_SeteazaAltiParametrii, Me.tsmiConfigurareSP_CalculInvers, Me.ToolStripSeparator2, Me.ToolStripSeparator4, Me.tsmiConfigurareSP_EditareAvansata})
        Me.cmsConfigurareSP_Optiuni.Name = "cmsConfigurareSP_Optiuni"
        '
        'tsConfigurareSP
        '
        Me.tsConfigurareSP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnConfigurareSP_AutosizeColoane, Me.tsbtnConfigurareSP_Salvare, Me.tsbConfigurareGrupuriColoaneConfigurareSP})
        Me.tsConfigurareSP.Name = "tsConfigurareSP"
        '
        'tsGrupuriColoaneConfigurareSP
        '
        Me.tsGrupuriColoaneConfigurareSP.Name = "tsGrupuriColoaneConfigurareSP"
        '
        'cmsRapoarte
        '
        Me.cmsRapoarte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDeschidereRaport})
        Me.cmsRapoarte.Name = "cmsRapoarte"
        '
        'tsFiltruRapoarte
        '
        Me.tsFiltruRapoarte.Dock = System.Windows.Forms.DockStyle.Top
        Me.tsFiltruRapoarte.Name = "tsFiltruRapoarte"
        '
        'TimerStart
        '
        Me.TimerStart.Interval = 100
        '
        'tsbCut
        '
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Text = "Cut"
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbCopy
        '
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Text = "Copy"
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbPaste
        '
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Text = "Paste"
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbStergere
        '
        Me.tsbStergere.Name = "tsbStergere"
        Me.tsbStergere.Text = "Stergere"
        Me.tsbStergere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tss3
        '
        Me.tss3.Name = "tss3"
        '
        'tsbMoveUp
        '
        Me.tsbMoveUp.Name = "tsbMoveUp"
        Me.tsbMoveUp.Text = "Move up"
        Me.tsbMoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbMoveDown
        '
        Me.tsbMoveDown.Name = "tsbMoveDown"
        Me.tsbMoveDown.Text = "Move down"
        Me.tsbMoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbExpand
        '
        Me.tsbExpand.Name = "tsbExpand"
        Me.tsbExpand.Text = "Expand"
        Me.tsbExpand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbColapse
        '
        Me.tsbColapse.Name = "tsbColapse"
        Me.tsbColapse.Text = "Colapse"
        Me.tsbColapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tss2
        '
        Me.tss2.Name = "tss2"
        '
        'tsbtnHideCautare
        '
        Me.tsbtnHideCautare.Name = "tsbtnHideCautare"
        Me.tsbtnHideCautare.Text = "Hide cautare"
        Me.tsbtnHideCautare.CheckOnClick = False
        Me.tsbtnHideCautare.Checked = True
        Me.tsbtnHideCautare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbRefresh
        '
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Text = "Refresh"
        Me.tsbRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbGolireColectie
        '
        Me.tsbGolireColectie.Name = "tsbGolireColectie"
        Me.tsbGolireColectie.Text = "Golire colectie"
        Me.tsbGolireColectie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbRedenumire
        '
        Me.tsbRedenumire.Name = "tsbRedenumire"
        Me.tsbRedenumire.Text = "Redenumire"
        Me.tsbRedenumire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbOptiuniRaportare
        '
        Me.tsbOptiuniRaportare.Name = "tsbOptiuniRaportare"
        Me.tsbOptiuniRaportare.Text = "Optiuni raportare"
        Me.tsbOptiuniRaportare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbRecalculareSimbol
        '
        Me.tsbRecalculareSimbol.Name = "tsbRecalculareSimbol"
        Me.tsbRecalculareSimbol.Text = "Recalculare simbol"
        Me.tsbRecalculareSimbol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbRecalculare
        '
        Me.tsbRecalculare.Name = "tsbRecalculare"
        Me.tsbRecalculare.Text = "Recalculare"
        Me.tsbRecalculare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbtnDiagnoza
        '
        Me.tsbtnDiagnoza.Name = "tsbtnDiagnoza"
        Me.tsbtnDiagnoza.Text = "Diagnoza"
        Me.tsbtnDiagnoza.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbtnIesire
        '
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Text = "Iesire"
        Me.tsbtnIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewDateTimePickerColumn1
        '
        Me.DataGridViewDateTimePickerColumn1.Name = "DataGridViewDateTimePickerColumn1"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewDateTimePickerColumn2
        '
        Me.DataGridViewDateTimePickerColumn2.Name = "DataGridViewDateTimePickerColumn2"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'tsmiAdaugareNou
        '
        Me.tsmiAdaugareNou.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_ColectieOferte, Me.tsmiAdaugareNou_Proiect, Me.tsmiAdaugareNou_Obiecte, Me.tsmiAdaugareNou_Devize, Me.tsmiAdaugareNou_DevizGeneral, Me.tsmiAdaugareNou_ListaEchipamente, Me.tsmiAdaugareNou_DosarRaportare, Me.tsmiAdaugareNou_ComparativInvestitii, Me.tsmiAdaugareNou_Separator1, Me.tsmiAdaugareNou_BazaDePret, Me.tsmiAdaugareNou_Antemasuratoare, Me.tsmiAdaugareNou_ColectieAntemasuratori, Me.tsmiAdaugareNou_ColectieContracte, Me.tsmiAdaugareNou_DecontInvestitie, Me.tsmiAdaugareNou_Sablon, Me.tsmiAdaugareNou_SablonDG})
        Me.tsmiAdaugareNou.Name = "tsmiAdaugareNou"
        Me.tsmiAdaugareNou.Text = "Adaugare nou"
        '
        'tsmiEditare
        '
        Me.tsmiEditare.Name = "tsmiEditare"
        Me.tsmiEditare.Text = "Editare"
        '
        'tsmiRedenumire
        '
        Me.tsmiRedenumire.Name = "tsmiRedenumire"
        Me.tsmiRedenumire.Text = "Redenumire"
        '
        'tsmiModificaPozitie
        '
        Me.tsmiModificaPozitie.Name = "tsmiModificaPozitie"
        Me.tsmiModificaPozitie.Text = "Modifica pozitie"
        '
        'tsmiModificaSimbol
        '
        Me.tsmiModificaSimbol.Name = "tsmiModificaSimbol"
        Me.tsmiModificaSimbol.Text = "Modifica simbol"
        '
        'tsmiSeparator1
        '
        Me.tsmiSeparator1.Name = "tsmiSeparator1"
        '
        'tsmiCut
        '
        Me.tsmiCut.Name = "tsmiCut"
        Me.tsmiCut.Text = "Cut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.Text = "Copy"
        '
        'tsmiPaste
        '
        Me.tsmiPaste.Name = "tsmiPaste"
        Me.tsmiPaste.Text = "Paste"
        '
        'tsmiStergere
        '
        Me.tsmiStergere.Name = "tsmiStergere"
        Me.tsmiStergere.Text = "Stergere"
        '
        'tsmiGolireColectie
        '
        Me.tsmiGolireColectie.Name = "tsmiGolireColectie"
        Me.tsmiGolireColectie.Text = "Golire colectie"
        '
        'tsmiArhivare
        '
        Me.tsmiArhivare.Name = "tsmiArhivare"
        Me.tsmiArhivare.Text = "Arhivare"
        '
        'tsmiRestaurare
        '
        Me.tsmiRestaurare.Name = "tsmiRestaurare"
        Me.tsmiRestaurare.Text = "Restaurare"
        '
        'tsmiSeparator2
        '
        Me.tsmiSeparator2.Name = "tsmiSeparator2"
        '
        'tsmiBazaDePret
        '
        Me.tsmiBazaDePret.Name = "tsmiBazaDePret"
        Me.tsmiBazaDePret.Text = "Baza de pret"
        '
        'tsmiConfigurareRapoarte
        '
        Me.tsmiConfigurareRapoarte.Name = "tsmiConfigurareRapoarte"
        Me.tsmiConfigurareRapoarte.Text = "Configurare rapoarte"
        '
        'tsmiRecalculareValoareDevize
        '
        Me.tsmiRecalculareValoareDevize.Name = "tsmiRecalculareValoareDevize"
        Me.tsmiRecalculareValoareDevize.Text = "Recalculare valoare devize"
        '
        'tsmiInlocuireArticoleInDeviz
        '
        Me.tsmiInlocuireArticoleInDeviz.Name = "tsmiInlocuireArticoleInDeviz"
        Me.tsmiInlocuireArticoleInDeviz.Text = "Inlocuire articole in deviz"
        '
        'tsmiPreluareArticoleDinDeviz
        '
        Me.tsmiPreluareArticoleDinDeviz.Name = "tsmiPreluareArticoleDinDeviz"
        Me.tsmiPreluareArticoleDinDeviz.Text = "Preluare articole din deviz"
        '
        'tsmiRecalcularePozitieInDeviz
        '
        Me.tsmiRecalcularePozitieInDeviz.Name = "tsmiRecalcularePozitieInDeviz"
        Me.tsmiRecalcularePozitieInDeviz.Text = "Recalculare pozitie in deviz"
        '
        'tsmiVerificareaIntegritatiiProiectului
        '
        Me.tsmiVerificareaIntegritatiiProiectului.Name = "tsmiVerificareaIntegritatiiProiectului"
        Me.tsmiVerificareaIntegritatiiProiectului.Text = "Verificarea integritatii proiectului"
        '
        'tsmiGenerareTransport
        '
        Me.tsmiGenerareTransport.Name = "tsmiGenerareTransport"
        Me.tsmiGenerareTransport.Text = "Generare transport"
        '
        'tsmiSeparator3
        '
        Me.tsmiSeparator3.Name = "tsmiSeparator3"
        '
        'tsmiPreluareAliasuriDinDevize
        '
        Me.tsmiPreluareAliasuriDinDevize.Name = "tsmiPreluareAliasuriDinDevize"
        Me.tsmiPreluareAliasuriDinDevize.Text = "Preluare aliasuri din devize"
        '
        'tsmiSabloaneDeProiect
        '
        Me.tsmiSabloaneDeProiect.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSabloaneDeProiect_SalvareCaSablon, Me.tsmiSabloaneDeProiect_AdaugareSablonInMeniu, Me.tsmiSabloaneDeProiect_PreluareParametriDeRaportare, Me.tsmiSabloaneDeProiect_PreluareParametriDeAntet, Me.tsmiSabloaneDeProiect_PreluareParametriDeCalcul})
        Me.tsmiSabloaneDeProiect.Name = "tsmiSabloaneDeProiect"
        Me.tsmiSabloaneDeProiect.Text = "Sabloane de proiect"
        '
        'tsmiCalculInvers
        '
        Me.tsmiCalculInvers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCalculInvers_SporVizibilDeviz, Me.tsmiCalculInvers_SporConsumDeResurse, Me.tsmiCalculInvers_SporPreturiResurse, Me.tsmiCalculInvers_ModificarePreturiResurse, Me.tsmiCalculInvers_ModificareCantitatiArticole, Me.tsmiCalculInvers_ModificareConsumDeResurse, Me.tsmiCalculInvers_ResetSporConsumResurse, Me.tsmiCalculInvers_ResetSporVizibilDeviz, Me.tsmiCalculInvers_ResetSporPretResurse, Me.tsmiCalculInvers_ResetareToateSporuri, Me.tsmiCalculInvers_Separator200, Me.tsmiCalculInvers_Separator201})
        Me.tsmiCalculInvers.Name = "tsmiCalculInvers"
        Me.tsmiCalculInvers.Text = "Calcul invers"
        '
        'tsmiTransferInDecontare
        '
        Me.tsmiTransferInDecontare.Name = "tsmiTransferInDecontare"
        Me.tsmiTransferInDecontare.Text = "Transfer in decontare"
        '
        'tsmiDeblocareInvestitie
        '
        Me.tsmiDeblocareInvestitie.Name = "tsmiDeblocareInvestitie"
        Me.tsmiDeblocareInvestitie.Text = "Deblocare investitie"
        '
        'tsmiBlocareInvestitie
        '
        Me.tsmiBlocareInvestitie.Name = "tsmiBlocareInvestitie"
        Me.tsmiBlocareInvestitie.Text = "Blocare investitie"
        '
        'tsmiAdaugareNou_ColectieOferte
        '
        Me.tsmiAdaugareNou_ColectieOferte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_ColectieOferte_1, Me.tsmiAdaugareNou_ColectieOferte_5, Me.tsmiAdaugareNou_ColectieOferte_10, Me.tsmiAdaugareNou_ColectieOferte_n})
        Me.tsmiAdaugareNou_ColectieOferte.Name = "tsmiAdaugareNou_ColectieOferte"
        Me.tsmiAdaugareNou_ColectieOferte.Text = "Colectie oferte"
        '
        'tsmiAdaugareNou_Proiect
        '
        Me.tsmiAdaugareNou_Proiect.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_Proiect_1, Me.tsmiAdaugareNou_Proiect_5, Me.tsmiAdaugareNou_Proiect_10, Me.tsmiAdaugareNou_Proiect_n})
        Me.tsmiAdaugareNou_Proiect.Name = "tsmiAdaugareNou_Proiect"
        Me.tsmiAdaugareNou_Proiect.Text = "Proiect"
        '
        'tsmiAdaugareNou_Obiecte
        '
        Me.tsmiAdaugareNou_Obiecte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_Obiecte_1, Me.tsmiAdaugareNou_Obiecte_5, Me.tsmiAdaugareNou_Obiecte_10, Me.tsmiAdaugareNou_Obiecte_n})
        Me.tsmiAdaugareNou_Obiecte.Name = "tsmiAdaugareNou_Obiecte"
        Me.tsmiAdaugareNou_Obiecte.Text = "Obiecte"
        '
        'tsmiAdaugareNou_Devize
        '
        Me.tsmiAdaugareNou_Devize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_Devize_1, Me.tsmiAdaugareNou_Devize_5, Me.tsmiAdaugareNou_Devize_10, Me.tsmiAdaugareNou_Devize_n})
        Me.tsmiAdaugareNou_Devize.Name = "tsmiAdaugareNou_Devize"
        Me.tsmiAdaugareNou_Devize.Text = "Devize"
        '
        'tsmiAdaugareNou_DevizGeneral
        '
        Me.tsmiAdaugareNou_DevizGeneral.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_DevizGeneral_1, Me.tsmiAdaugareNou_DevizGeneral_5, Me.tsmiAdaugareNou_DevizGeneral_10, Me.tsmiAdaugareNou_DevizGeneral_n})
        Me.tsmiAdaugareNou_DevizGeneral.Name = "tsmiAdaugareNou_DevizGeneral"
        Me.tsmiAdaugareNou_DevizGeneral.Text = "Deviz general"
        '
        'tsmiAdaugareNou_ListaEchipamente
        '
        Me.tsmiAdaugareNou_ListaEchipamente.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_ListaEchipamente_1, Me.tsmiAdaugareNou_ListaEchipamente_5, Me.tsmiAdaugareNou_ListaEchipamente_10, Me.tsmiAdaugareNou_ListaEchipamente_n})
        Me.tsmiAdaugareNou_ListaEchipamente.Name = "tsmiAdaugareNou_ListaEchipamente"
        Me.tsmiAdaugareNou_ListaEchipamente.Text = "Lista echipamente"
        '
        'tsmiAdaugareNou_DosarRaportare
        '
        Me.tsmiAdaugareNou_DosarRaportare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_DosarRaportare_1, Me.tsmiAdaugareNou_DosarRaportare_5, Me.tsmiAdaugareNou_DosarRaportare_10, Me.tsmiAdaugareNou_DosarRaportare_n})
        Me.tsmiAdaugareNou_DosarRaportare.Name = "tsmiAdaugareNou_DosarRaportare"
        Me.tsmiAdaugareNou_DosarRaportare.Text = "Dosar raportare"
        '
        'tsmiAdaugareNou_ComparativInvestitii
        '
        Me.tsmiAdaugareNou_ComparativInvestitii.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_ComparativInvestitii_1, Me.tsmiAdaugareNou_ComparativInvestitii_5, Me.tsmiAdaugareNou_ComparativInvestitii_10, Me.tsmiAdaugareNou_ComparativInvestitii_n})
        Me.tsmiAdaugareNou_ComparativInvestitii.Name = "tsmiAdaugareNou_ComparativInvestitii"
        Me.tsmiAdaugareNou_ComparativInvestitii.Text = "Comparativ investitii"
        '
        'tsmiAdaugareNou_Separator1
        '
        Me.tsmiAdaugareNou_Separator1.Name = "tsmiAdaugareNou_Separator1"
        '
        'tsmiAdaugareNou_BazaDePret
        '
        Me.tsmiAdaugareNou_BazaDePret.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_BazaDePret_1, Me.tsmiAdaugareNou_BazaDePret_5, Me.tsmiAdaugareNou_BazaDePret_10, Me.tsmiAdaugareNou_BazaDePret_n})
        Me.tsmiAdaugareNou_BazaDePret.Name = "tsmiAdaugareNou_BazaDePret"
        Me.tsmiAdaugareNou_BazaDePret.Text = "Baza de pret"
        '
        'tsmiSabloaneDeProiect_SalvareCaSablon
        '
        Me.tsmiSabloaneDeProiect_SalvareCaSablon.Name = "tsmiSabloaneDeProiect_SalvareCaSablon"
        Me.tsmiSabloaneDeProiect_SalvareCaSablon.Text = "Salvare ca sablon"
        '
        'tsmiSabloaneDeProiect_AdaugareSablonInMeniu
        '
        Me.tsmiSabloaneDeProiect_AdaugareSablonInMeniu.Name = "tsmiSabloaneDeProiect_AdaugareSablonInMeniu"
        Me.tsmiSabloaneDeProiect_AdaugareSablonInMeniu.Text = "Adaugare sablon in meniu"
        '
        'tsmiSabloaneDeProiect_PreluareParametriDeRaportare
        '
        Me.tsmiSabloaneDeProiect_PreluareParametriDeRaportare.Name = "tsmiSabloaneDeProiect_PreluareParametriDeRaportare"
        Me.tsmiSabloaneDeProiect_PreluareParametriDeRaportare.Text = "Preluare parametri de raportare"
        '
        'tsmiSabloaneDeProiect_PreluareParametriDeAntet
        '
        Me.tsmiSabloaneDeProiect_PreluareParametriDeAntet.Name = "tsmiSabloaneDeProiect_PreluareParametriDeAntet"
        Me.tsmiSabloaneDeProiect_PreluareParametriDeAntet.Text = "Preluare parametri de antet"
        '
        'tsmiSabloaneDeProiect_PreluareParametriDeCalcul
        '
        Me.tsmiSabloaneDeProiect_PreluareParametriDeCalcul.Name = "tsmiSabloaneDeProiect_PreluareParametriDeCalcul"
        Me.tsmiSabloaneDeProiect_PreluareParametriDeCalcul.Text = "Preluare parametri de calcul"
        '
        'tsmiCalculInvers_SporVizibilDeviz
        '
        Me.tsmiCalculInvers_SporVizibilDeviz.Name = "tsmiCalculInvers_SporVizibilDeviz"
        Me.tsmiCalculInvers_SporVizibilDeviz.Text = "Spor vizibil deviz"
        '
        'tsmiCalculInvers_SporConsumDeResurse
        '
        Me.tsmiCalculInvers_SporConsumDeResurse.Name = "tsmiCalculInvers_SporConsumDeResurse"
        Me.tsmiCalculInvers_SporConsumDeResurse.Text = "Spor consum de resurse"
        '
        'tsmiCalculInvers_SporPreturiResurse
        '
        Me.tsmiCalculInvers_SporPreturiResurse.Name = "tsmiCalculInvers_SporPreturiResurse"
        Me.tsmiCalculInvers_SporPreturiResurse.Text = "Spor preturi resurse"
        '
        'tsmiCalculInvers_ModificarePreturiResurse
        '
        Me.tsmiCalculInvers_ModificarePreturiResurse.Name = "tsmiCalculInvers_ModificarePreturiResurse"
        Me.tsmiCalculInvers_ModificarePreturiResurse.Text = "Modificare preturi resurse"
        '
        'tsmiCalculInvers_ModificareCantitatiArticole
        '
        Me.tsmiCalculInvers_ModificareCantitatiArticole.Name = "tsmiCalculInvers_ModificareCantitatiArticole"
        Me.tsmiCalculInvers_ModificareCantitatiArticole.Text = "Modificare cantitati articole"
        '
        'tsmiCalculInvers_ModificareConsumDeResurse
        '
        Me.tsmiCalculInvers_ModificareConsumDeResurse.Name = "tsmiCalculInvers_ModificareConsumDeResurse"
        Me.tsmiCalculInvers_ModificareConsumDeResurse.Text = "Modificare consum de resurse"
        '
        'tsmiCalculInvers_ResetSporConsumResurse
        '
        Me.tsmiCalculInvers_ResetSporConsumResurse.Name = "tsmiCalculInvers_ResetSporConsumResurse"
        Me.tsmiCalculInvers_ResetSporConsumResurse.Text = "Reset spor consum resurse"
        '
        'tsmiCalculInvers_ResetSporVizibilDeviz
        '
        Me.tsmiCalculInvers_ResetSporVizibilDeviz.Name = "tsmiCalculInvers_ResetSporVizibilDeviz"
        Me.tsmiCalculInvers_ResetSporVizibilDeviz.Text = "Reset spor vizibil deviz"
        '
        'tsmiCalculInvers_ResetSporPretResurse
        '
        Me.tsmiCalculInvers_ResetSporPretResurse.Name = "tsmiCalculInvers_ResetSporPretResurse"
        Me.tsmiCalculInvers_ResetSporPretResurse.Text = "Reset spor pret resurse"
        '
        'tsmiAdaugareNou_Antemasuratoare
        '
        Me.tsmiAdaugareNou_Antemasuratoare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_Antemasuratoare_1, Me.tsmiAdaugareNou_Antemasuratoare_5, Me.tsmiAdaugareNou_Antemasuratoare_10, Me.tsmiAdaugareNou_Antemasuratoare_n})
        Me.tsmiAdaugareNou_Antemasuratoare.Name = "tsmiAdaugareNou_Antemasuratoare"
        Me.tsmiAdaugareNou_Antemasuratoare.Text = "Antemasuratoare"
        '
        'tsmiAdaugareNou_ColectieAntemasuratori
        '
        Me.tsmiAdaugareNou_ColectieAntemasuratori.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_ColectieAntemasuratori_1, Me.tsmiAdaugareNou_ColectieAntemasuratori_5, Me.tsmiAdaugareNou_ColectieAntemasuratori_10, Me.tsmiAdaugareNou_ColectieAntemasuratori_n})
        Me.tsmiAdaugareNou_ColectieAntemasuratori.Name = "tsmiAdaugareNou_ColectieAntemasuratori"
        Me.tsmiAdaugareNou_ColectieAntemasuratori.Text = "Colectie antemasuratori"
        '
        'tsmiAdaugareNou_ColectieContracte
        '
        Me.tsmiAdaugareNou_ColectieContracte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_ColectieContracte_1, Me.tsmiAdaugareNou_ColectieContracte_5, Me.tsmiAdaugareNou_ColectieContracte_10, Me.tsmiAdaugareNou_ColectieContracte_n})
        Me.tsmiAdaugareNou_ColectieContracte.Name = "tsmiAdaugareNou_ColectieContracte"
        Me.tsmiAdaugareNou_ColectieContracte.Text = "Colectie contracte"
        '
        'tsmiTransferInOfertare
        '
        Me.tsmiTransferInOfertare.Name = "tsmiTransferInOfertare"
        Me.tsmiTransferInOfertare.Text = "Transfer in ofertare"
        '
        'tsmiAdaugareNou_Obiecte_1
        '
        Me.tsmiAdaugareNou_Obiecte_1.Name = "tsmiAdaugareNou_Obiecte_1"
        Me.tsmiAdaugareNou_Obiecte_1.Text = "1"
        '
        'tsmiAdaugareNou_Obiecte_5
        '
        Me.tsmiAdaugareNou_Obiecte_5.Name = "tsmiAdaugareNou_Obiecte_5"
        Me.tsmiAdaugareNou_Obiecte_5.Text = "5"
        '
        'tsmiAdaugareNou_Obiecte_10
        '
        Me.tsmiAdaugareNou_Obiecte_10.Name = "tsmiAdaugareNou_Obiecte_10"
        Me.tsmiAdaugareNou_Obiecte_10.Text = "10"
        '
        'tsmiAdaugareNou_Obiecte_n
        '
        Me.tsmiAdaugareNou_Obiecte_n.Name = "tsmiAdaugareNou_Obiecte_n"
        '
        'tsmiAdaugareNou_Antemasuratoare_1
        '
        Me.tsmiAdaugareNou_Antemasuratoare_1.Name = "tsmiAdaugareNou_Antemasuratoare_1"
        Me.tsmiAdaugareNou_Antemasuratoare_1.Text = "1"
        '
        'tsmiAdaugareNou_Antemasuratoare_5
        '
        Me.tsmiAdaugareNou_Antemasuratoare_5.Name = "tsmiAdaugareNou_Antemasuratoare_5"
        Me.tsmiAdaugareNou_Antemasuratoare_5.Text = "5"
        '
        'tsmiAdaugareNou_Antemasuratoare_10
        '
        Me.tsmiAdaugareNou_Antemasuratoare_10.Name = "tsmiAdaugareNou_Antemasuratoare_10"
        Me.tsmiAdaugareNou_Antemasuratoare_10.Text = "10"
        '
        'tsmiAdaugareNou_Antemasuratoare_n
        '
        Me.tsmiAdaugareNou_Antemasuratoare_n.Name = "tsmiAdaugareNou_Antemasuratoare_n"
        '
        'tsmiAdaugareNou_Devize_1
        '
        Me.tsmiAdaugareNou_Devize_1.Name = "tsmiAdaugareNou_Devize_1"
        Me.tsmiAdaugareNou_Devize_1.Text = "1"
        '
        'tsmiAdaugareNou_Devize_5
        '
        Me.tsmiAdaugareNou_Devize_5.Name = "tsmiAdaugareNou_Devize_5"
        Me.tsmiAdaugareNou_Devize_5.Text = "5"
        '
        'tsmiAdaugareNou_Devize_10
        '
        Me.tsmiAdaugareNou_Devize_10.Name = "tsmiAdaugareNou_Devize_10"
        Me.tsmiAdaugareNou_Devize_10.Text = "10"
        '
        'tsmiAdaugareNou_Devize_n
        '
        Me.tsmiAdaugareNou_Devize_n.Name = "tsmiAdaugareNou_Devize_n"
        '
        'tsmiAdaugareNou_ListaEchipamente_1
        '
        Me.tsmiAdaugareNou_ListaEchipamente_1.Name = "tsmiAdaugareNou_ListaEchipamente_1"
        Me.tsmiAdaugareNou_ListaEchipamente_1.Text = "1"
        '
        'tsmiAdaugareNou_ListaEchipamente_5
        '
        Me.tsmiAdaugareNou_ListaEchipamente_5.Name = "tsmiAdaugareNou_ListaEchipamente_5"
        Me.tsmiAdaugareNou_ListaEchipamente_5.Text = "5"
        '
        'tsmiAdaugareNou_ListaEchipamente_10
        '
        Me.tsmiAdaugareNou_ListaEchipamente_10.Name = "tsmiAdaugareNou_ListaEchipamente_10"
        Me.tsmiAdaugareNou_ListaEchipamente_10.Text = "10"
        '
        'tsmiAdaugareNou_ListaEchipamente_n
        '
        Me.tsmiAdaugareNou_ListaEchipamente_n.Name = "tsmiAdaugareNou_ListaEchipamente_n"
        '
        'tsmiAdaugareNou_DosarRaportare_1
        '
        Me.tsmiAdaugareNou_DosarRaportare_1.Name = "tsmiAdaugareNou_DosarRaportare_1"
        Me.tsmiAdaugareNou_DosarRaportare_1.Text = "1"
        '
        'tsmiAdaugareNou_DosarRaportare_5
        '
        Me.tsmiAdaugareNou_DosarRaportare_5.Name = "tsmiAdaugareNou_DosarRaportare_5"
        Me.tsmiAdaugareNou_DosarRaportare_5.Text = "5"
        '
        'tsmiAdaugareNou_DosarRaportare_10
        '
        Me.tsmiAdaugareNou_DosarRaportare_10.Name = "tsmiAdaugareNou_DosarRaportare_10"
        Me.tsmiAdaugareNou_DosarRaportare_10.Text = "10"
        '
        'tsmiAdaugareNou_DosarRaportare_n
        '
        Me.tsmiAdaugareNou_DosarRaportare_n.Name = "tsmiAdaugareNou_DosarRaportare_n"
        '
        'tsmiAdaugareNou_ComparativInvestitii_1
        '
        Me.tsmiAdaugareNou_ComparativInvestitii_1.Name = "tsmiAdaugareNou_ComparativInvestitii_1"
        Me.tsmiAdaugareNou_ComparativInvestitii_1.Text = "1"
        '
        'tsmiAdaugareNou_ComparativInvestitii_5
        '
        Me.tsmiAdaugareNou_ComparativInvestitii_5.Name = "tsmiAdaugareNou_ComparativInvestitii_5"
        Me.tsmiAdaugareNou_ComparativInvestitii_5.Text = "5"
        '
        'tsmiAdaugareNou_ComparativInvestitii_10
        '
        Me.tsmiAdaugareNou_ComparativInvestitii_10.Name = "tsmiAdaugareNou_ComparativInvestitii_10"
        Me.tsmiAdaugareNou_ComparativInvestitii_10.Text = "10"
        '
        'tsmiAdaugareNou_ComparativInvestitii_n
        '
        Me.tsmiAdaugareNou_ComparativInvestitii_n.Name = "tsmiAdaugareNou_ComparativInvestitii_n"
        '
        'tsmiAdaugareNou_BazaDePret_1
        '
        Me.tsmiAdaugareNou_BazaDePret_1.Name = "tsmiAdaugareNou_BazaDePret_1"
        Me.tsmiAdaugareNou_BazaDePret_1.Text = "1"
        '
        'tsmiAdaugareNou_BazaDePret_5
        '
        Me.tsmiAdaugareNou_BazaDePret_5.Name = "tsmiAdaugareNou_BazaDePret_5"
        Me.tsmiAdaugareNou_BazaDePret_5.Text = "5"
        '
        'tsmiAdaugareNou_BazaDePret_10
        '
        Me.tsmiAdaugareNou_BazaDePret_10.Name = "tsmiAdaugareNou_BazaDePret_10"
        Me.tsmiAdaugareNou_BazaDePret_10.Text = "10"
        '
        'tsmiAdaugareNou_BazaDePret_n
        '
        Me.tsmiAdaugareNou_BazaDePret_n.Name = "tsmiAdaugareNou_BazaDePret_n"
        '
        'tsmiAdaugareNou_ColectieAntemasuratori_1
        '
        Me.tsmiAdaugareNou_ColectieAntemasuratori_1.Name = "tsmiAdaugareNou_ColectieAntemasuratori_1"
        Me.tsmiAdaugareNou_ColectieAntemasuratori_1.Text = "1"
        '
        'tsmiAdaugareNou_ColectieAntemasuratori_5
        '
        Me.tsmiAdaugareNou_ColectieAntemasuratori_5.Name = "tsmiAdaugareNou_ColectieAntemasuratori_5"
        Me.tsmiAdaugareNou_ColectieAntemasuratori_5.Text = "5"
        '
        'tsmiAdaugareNou_ColectieAntemasuratori_10
        '
        Me.tsmiAdaugareNou_ColectieAntemasuratori_10.Name = "tsmiAdaugareNou_ColectieAntemasuratori_10"
        Me.tsmiAdaugareNou_ColectieAntemasuratori_10.Text = "10"
        '
        'tsmiAdaugareNou_ColectieAntemasuratori_n
        '
        Me.tsmiAdaugareNou_ColectieAntemasuratori_n.Name = "tsmiAdaugareNou_ColectieAntemasuratori_n"
        '
        'tsmiAdaugareNou_ColectieOferte_1
        '
        Me.tsmiAdaugareNou_ColectieOferte_1.Name = "tsmiAdaugareNou_ColectieOferte_1"
        Me.tsmiAdaugareNou_ColectieOferte_1.Text = "1"
        '
        'tsmiAdaugareNou_ColectieOferte_5
        '
        Me.tsmiAdaugareNou_ColectieOferte_5.Name = "tsmiAdaugareNou_ColectieOferte_5"
        Me.tsmiAdaugareNou_ColectieOferte_5.Text = "5"
        '
        'tsmiAdaugareNou_ColectieOferte_10
        '
        Me.tsmiAdaugareNou_ColectieOferte_10.Name = "tsmiAdaugareNou_ColectieOferte_10"
        Me.tsmiAdaugareNou_ColectieOferte_10.Text = "10"
        '
        'tsmiAdaugareNou_ColectieOferte_n
        '
        Me.tsmiAdaugareNou_ColectieOferte_n.Name = "tsmiAdaugareNou_ColectieOferte_n"
        '
        'tsmiAdaugareNou_ColectieContracte_1
        '
        Me.tsmiAdaugareNou_ColectieContracte_1.Name = "tsmiAdaugareNou_ColectieContracte_1"
        Me.tsmiAdaugareNou_ColectieContracte_1.Text = "1"
        '
        'tsmiAdaugareNou_ColectieContracte_5
        '
        Me.tsmiAdaugareNou_ColectieContracte_5.Name = "tsmiAdaugareNou_ColectieContracte_5"
        Me.tsmiAdaugareNou_ColectieContracte_5.Text = "5"
        '
        'tsmiAdaugareNou_ColectieContracte_10
        '
        Me.tsmiAdaugareNou_ColectieContracte_10.Name = "tsmiAdaugareNou_ColectieContracte_10"
        Me.tsmiAdaugareNou_ColectieContracte_10.Text = "10"
        '
        'tsmiAdaugareNou_ColectieContracte_n
        '
        Me.tsmiAdaugareNou_ColectieContracte_n.Name = "tsmiAdaugareNou_ColectieContracte_n"
        '
        'tsmiAdaugareNou_Proiect_1
        '
        Me.tsmiAdaugareNou_Proiect_1.Name = "tsmiAdaugareNou_Proiect_1"
        Me.tsmiAdaugareNou_Proiect_1.Text = "1"
        '
        'tsmiAdaugareNou_Proiect_5
        '
        Me.tsmiAdaugareNou_Proiect_5.Name = "tsmiAdaugareNou_Proiect_5"
        Me.tsmiAdaugareNou_Proiect_5.Text = "5"
        '
        'tsmiAdaugareNou_Proiect_10
        '
        Me.tsmiAdaugareNou_Proiect_10.Name = "tsmiAdaugareNou_Proiect_10"
        Me.tsmiAdaugareNou_Proiect_10.Text = "10"
        '
        'tsmiAdaugareNou_Proiect_n
        '
        Me.tsmiAdaugareNou_Proiect_n.Name = "tsmiAdaugareNou_Proiect_n"
        '
        'tsmiAdaugareNou_DevizGeneral_1
        '
        Me.tsmiAdaugareNou_DevizGeneral_1.Name = "tsmiAdaugareNou_DevizGeneral_1"
        Me.tsmiAdaugareNou_DevizGeneral_1.Text = "1"
        '
        'tsmiAdaugareNou_DevizGeneral_5
        '
        Me.tsmiAdaugareNou_DevizGeneral_5.Name = "tsmiAdaugareNou_DevizGeneral_5"
        Me.tsmiAdaugareNou_DevizGeneral_5.Text = "5"
        '
        'tsmiAdaugareNou_DevizGeneral_10
        '
        Me.tsmiAdaugareNou_DevizGeneral_10.Name = "tsmiAdaugareNou_DevizGeneral_10"
        Me.tsmiAdaugareNou_DevizGeneral_10.Text = "10"
        '
        'tsmiAdaugareNou_DevizGeneral_n
        '
        Me.tsmiAdaugareNou_DevizGeneral_n.Name = "tsmiAdaugareNou_DevizGeneral_n"
        '
        'TimerSelectareCelulaProprietati
        '
        Me.TimerSelectareCelulaProprietati.Interval = 100
        '
        'dgvtbcNumeColoanaGrid
        '
        Me.dgvtbcNumeColoanaGrid.DataPropertyName = "NumeColoanaGrid"
        Me.dgvtbcNumeColoanaGrid.HeaderText = "NumeColoanaGrid"
        Me.dgvtbcNumeColoanaGrid.Name = "dgvtbcNumeColoanaGrid"
        '
        'dgvtbcBifat
        '
        Me.dgvtbcBifat.DataPropertyName = "Bifat"
        Me.dgvtbcBifat.HeaderText = "Bifat"
        Me.dgvtbcBifat.Name = "dgvtbcBifat"
        '
        'dgvtbcDenumireProprietate
        '
        Me.dgvtbcDenumireProprietate.DataPropertyName = "DenumireProprietate"
        Me.dgvtbcDenumireProprietate.HeaderText = "DenumireProprietate"
        Me.dgvtbcDenumireProprietate.Name = "dgvtbcDenumireProprietate"
        '
        'dgvtbcValoare
        '
        Me.dgvtbcValoare.DataPropertyName = "Valoare"
        Me.dgvtbcValoare.HeaderText = "Valoare"
        Me.dgvtbcValoare.Name = "dgvtbcValoare"
        '
        'tsmiAdaugareNou_DecontInvestitie
        '
        Me.tsmiAdaugareNou_DecontInvestitie.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_DecontInvestitie_1, Me.tsmiAdaugareNou_DecontInvestitie_5, Me.tsmiAdaugareNou_DecontInvestitie_10, Me.tsmiAdaugareNou_DecontInvestitie_n})
        Me.tsmiAdaugareNou_DecontInvestitie.Name = "tsmiAdaugareNou_DecontInvestitie"
        Me.tsmiAdaugareNou_DecontInvestitie.Text = "Decont investitie"
        '
        'tsmiAdaugareNou_DecontInvestitie_1
        '
        Me.tsmiAdaugareNou_DecontInvestitie_1.Name = "tsmiAdaugareNou_DecontInvestitie_1"
        Me.tsmiAdaugareNou_DecontInvestitie_1.Text = "1"
        '
        'tsmiAdaugareNou_DecontInvestitie_5
        '
        Me.tsmiAdaugareNou_DecontInvestitie_5.Name = "tsmiAdaugareNou_DecontInvestitie_5"
        Me.tsmiAdaugareNou_DecontInvestitie_5.Text = "5"
        '
        'tsmiAdaugareNou_DecontInvestitie_10
        '
        Me.tsmiAdaugareNou_DecontInvestitie_10.Name = "tsmiAdaugareNou_DecontInvestitie_10"
        Me.tsmiAdaugareNou_DecontInvestitie_10.Text = "10"
        '
        'tsmiAdaugareNou_DecontInvestitie_n
        '
        Me.tsmiAdaugareNou_DecontInvestitie_n.Name = "tsmiAdaugareNou_DecontInvestitie_n"
        '
        'tsbParentFolder
        '
        Me.tsbParentFolder.Name = "tsbParentFolder"
        Me.tsbParentFolder.Text = "Parent folder"
        Me.tsbParentFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbtnHideReports
        '
        Me.tsbtnHideReports.Name = "tsbtnHideReports"
        Me.tsbtnHideReports.Text = "Hide reports"
        Me.tsbtnHideReports.CheckOnClick = False
        Me.tsbtnHideReports.Checked = True
        Me.tsbtnHideReports.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbtnHideTree
        '
        Me.tsbtnHideTree.Name = "tsbtnHideTree"
        Me.tsbtnHideTree.Text = "Hide tree"
        Me.tsbtnHideTree.CheckOnClick = False
        Me.tsbtnHideTree.Checked = True
        Me.tsbtnHideTree.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbAutoSizeColumns
        '
        Me.tsbAutoSizeColumns.Name = "tsbAutoSizeColumns"
        Me.tsbAutoSizeColumns.Text = "Auto size columns"
        Me.tsbAutoSizeColumns.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbtnHideProperties
        '
        Me.tsbtnHideProperties.Name = "tsbtnHideProperties"
        Me.tsbtnHideProperties.Text = "Hide properties"
        Me.tsbtnHideProperties.CheckOnClick = False
        Me.tsbtnHideProperties.Checked = True
        Me.tsbtnHideProperties.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsmiConsultaRecapitulatie
        '
        Me.tsmiConsultaRecapitulatie.Name = "tsmiConsultaRecapitulatie"
        Me.tsmiConsultaRecapitulatie.Text = "Consulta recapitulatie"
        '
        'tsmiConsultaCursEuro
        '
        Me.tsmiConsultaCursEuro.Name = "tsmiConsultaCursEuro"
        Me.tsmiConsultaCursEuro.Text = "Consulta curs euro"
        '
        'tsmiConsultaBeneficiar
        '
        Me.tsmiConsultaBeneficiar.Name = "tsmiConsultaBeneficiar"
        Me.tsmiConsultaBeneficiar.Text = "Consulta beneficiar"
        '
        'tsmiConsultaExecutant
        '
        Me.tsmiConsultaExecutant.Name = "tsmiConsultaExecutant"
        Me.tsmiConsultaExecutant.Text = "Consulta executant"
        '
        'tsmiConsultaProiectant
        '
        Me.tsmiConsultaProiectant.Name = "tsmiConsultaProiectant"
        Me.tsmiConsultaProiectant.Text = "Consulta proiectant"
        '
        'tsmiConsultaSubcontractant
        '
        Me.tsmiConsultaSubcontractant.Name = "tsmiConsultaSubcontractant"
        Me.tsmiConsultaSubcontractant.Text = "Consulta subcontractant"
        '
        'tsmiConsultaUM
        '
        Me.tsmiConsultaUM.Name = "tsmiConsultaUM"
        Me.tsmiConsultaUM.Text = "Consulta um"
        '
        'tsmiEditeazaRecapitulatie
        '
        Me.tsmiEditeazaRecapitulatie.Name = "tsmiEditeazaRecapitulatie"
        Me.tsmiEditeazaRecapitulatie.Text = "Editeaza recapitulatie"
        '
        'tsmiConsultaCPV
        '
        Me.tsmiConsultaCPV.Name = "tsmiConsultaCPV"
        Me.tsmiConsultaCPV.Text = "Consulta cpv"
        '
        'tsmiConsultaCatagoriiDeLucrari
        '
        Me.tsmiConsultaCatagoriiDeLucrari.Name = "tsmiConsultaCatagoriiDeLucrari"
        Me.tsmiConsultaCatagoriiDeLucrari.Text = "Consulta catagorii de lucrari"
        '
        'tsmiRecalculareValoareSituatiiPlata
        '
        Me.tsmiRecalculareValoareSituatiiPlata.Name = "tsmiRecalculareValoareSituatiiPlata"
        Me.tsmiRecalculareValoareSituatiiPlata.Text = "Recalculare valoare situatii plata"
        '
        'tsbConfigurareGrupuriColoane
        '
        Me.tsbConfigurareGrupuriColoane.Name = "tsbConfigurareGrupuriColoane"
        Me.tsbConfigurareGrupuriColoane.Text = "Configurare grupuri coloane"
        Me.tsbConfigurareGrupuriColoane.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'TimerConfigurareSP
        '
        Me.TimerConfigurareSP.Interval = 100
        '
        'tsmiConfigurareSP_AtaseazaDeviz
        '
        Me.tsmiConfigurareSP_AtaseazaDeviz.Name = "tsmiConfigurareSP_AtaseazaDeviz"
        Me.tsmiConfigurareSP_AtaseazaDeviz.Text = "Ataseaza deviz"
        '
        'tsmiConfigurareSP_DetaseazaDeviz
        '
        Me.tsmiConfigurareSP_DetaseazaDeviz.Name = "tsmiConfigurareSP_DetaseazaDeviz"
        Me.tsmiConfigurareSP_DetaseazaDeviz.Text = "Detaseaza deviz"
        '
        'tsmiConfigurareSP_ConsultaRecapitulatii
        '
        Me.tsmiConfigurareSP_ConsultaRecapitulatii.Name = "tsmiConfigurareSP_ConsultaRecapitulatii"
        Me.tsmiConfigurareSP_ConsultaRecapitulatii.Text = "Consulta recapitulatii"
        '
        'tsmiConfigurareSP_ProcentTVA
        '
        Me.tsmiConfigurareSP_ProcentTVA.Name = "tsmiConfigurareSP_ProcentTVA"
        Me.tsmiConfigurareSP_ProcentTVA.Text = "Procent tva"
        '
        'tsmiConfigurareSP_ConsultaCursEuro
        '
        Me.tsmiConfigurareSP_ConsultaCursEuro.Name = "tsmiConfigurareSP_ConsultaCursEuro"
        Me.tsmiConfigurareSP_ConsultaCursEuro.Text = "Consulta curs euro"
        '
        'tsmiConfigurareSP_SeteazaTipActualizare
        '
        Me.tsmiConfigurareSP_SeteazaTipActualizare.Name = "tsmiConfigurareSP_SeteazaTipActualizare"
        Me.tsmiConfigurareSP_SeteazaTipActualizare.Text = "Seteaza tip actualizare"
        '
        'tsmiConfigurareSP_SeteazaAltiParametrii
        '
        Me.tsmiConfigurareSP_SeteazaAltiParametrii.Name = "tsmiConfigurareSP_SeteazaAltiParametrii"
        Me.tsmiConfigurareSP_SeteazaAltiParametrii.Text = "Seteaza alti parametrii"
        '
        'tsmiConfigurareSP_CalculInvers
        '
        Me.tsmiConfigurareSP_CalculInvers.Name = "tsmiConfigurareSP_CalculInvers"
        Me.tsmiConfigurareSP_CalculInvers.Text = "Calcul invers"
        '
        'tsbtnConfigurareSP_AutosizeColoane
        '
        Me.tsbtnConfigurareSP_AutosizeColoane.Name = "tsbtnConfigurareSP_AutosizeColoane"
        Me.tsbtnConfigurareSP_AutosizeColoane.Text = "Autosize coloane"
        Me.tsbtnConfigurareSP_AutosizeColoane.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsbtnConfigurareSP_Salvare
        '
        Me.tsbtnConfigurareSP_Salvare.Name = "tsbtnConfigurareSP_Salvare"
        Me.tsbtnConfigurareSP_Salvare.Text = "Salvare"
        Me.tsbtnConfigurareSP_Salvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'tsbConfigurareGrupuriColoaneConfigurareSP
        '
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.Name = "tsbConfigurareGrupuriColoaneConfigurareSP"
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.Text = "Configurare grupuri coloane configurare sp"
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'tsmiDiverse
        '
        Me.tsmiDiverse.Name = "tsmiDiverse"
        Me.tsmiDiverse.Text = "Diverse"
        '
        'tsmiSeparator400
        '
        Me.tsmiSeparator400.Name = "tsmiSeparator400"
        '
        'tsmiConsultaSeturiDeCoeficienti
        '
        Me.tsmiConsultaSeturiDeCoeficienti.Name = "tsmiConsultaSeturiDeCoeficienti"
        Me.tsmiConsultaSeturiDeCoeficienti.Text = "Consulta seturi de coeficienti"
        '
        'tsbtnListaResurse
        '
        Me.tsbtnListaResurse.Name = "tsbtnListaResurse"
        Me.tsbtnListaResurse.Text = "Lista resurse"
        Me.tsbtnListaResurse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsmiConsulta
        '
        Me.tsmiConsulta.DropDown = Me.cmsConsultaGrid
        Me.tsmiConsulta.Name = "tsmiConsulta"
        Me.tsmiConsulta.Text = "Consulta"
        '
        'tsmiAdaugareNou_Sablon
        '
        Me.tsmiAdaugareNou_Sablon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou_Sablon_Sablon_1, Me.tsmiAdaugareNou_Sablon_Sablon_2, Me.tsmiAdaugareNou_Sablon_Sablon_3, Me.tsmiAdaugareNou_Sablon_Sablon_4, Me.tsmiAdaugareNou_Sablon_Sablon_5, Me.tsmiAdaugareNou_Sablon_Sablon_6, Me.tsmiAdaugareNou_Sablon_Sablon_7, Me.tsmiAdaugareNou_Sablon_Sablon_8, Me.tsmiAdaugareNou_Sablon_Sablon_9, Me.tsmiAdaugareNou_Sablon_Sablon_10})
        Me.tsmiAdaugareNou_Sablon.Name = "tsmiAdaugareNou_Sablon"
        Me.tsmiAdaugareNou_Sablon.Text = "Sablon"
        '
        'tsmiCalculInvers_ResetareToateSporuri
        '
        Me.tsmiCalculInvers_ResetareToateSporuri.Name = "tsmiCalculInvers_ResetareToateSporuri"
        Me.tsmiCalculInvers_ResetareToateSporuri.Text = "Resetare toate sporuri"
        '
        'tsmiCalculInvers_Separator200
        '
        Me.tsmiCalculInvers_Separator200.Name = "tsmiCalculInvers_Separator200"
        '
        'tsmiCalculInvers_Separator201
        '
        Me.tsmiCalculInvers_Separator201.Name = "tsmiCalculInvers_Separator201"
        '
        'tsmiAdaugareNou_Sablon_Sablon_1
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_1.Name = "tsmiAdaugareNou_Sablon_Sablon_1"
        Me.tsmiAdaugareNou_Sablon_Sablon_1.Text = "1"
        '
        'tsmiAdaugareNou_Sablon_Sablon_2
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_2.Name = "tsmiAdaugareNou_Sablon_Sablon_2"
        Me.tsmiAdaugareNou_Sablon_Sablon_2.Text = "2"
        '
        'tsmiAdaugareNou_Sablon_Sablon_3
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_3.Name = "tsmiAdaugareNou_Sablon_Sablon_3"
        Me.tsmiAdaugareNou_Sablon_Sablon_3.Text = "3"
        '
        'tsmiAdaugareNou_Sablon_Sablon_4
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_4.Name = "tsmiAdaugareNou_Sablon_Sablon_4"
        Me.tsmiAdaugareNou_Sablon_Sablon_4.Text = "4"
        '
        'tsmiAdaugareNou_Sablon_Sablon_5
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_5.Name = "tsmiAdaugareNou_Sablon_Sablon_5"
        Me.tsmiAdaugareNou_Sablon_Sablon_5.Text = "5"
        '
        'tsmiAdaugareNou_Sablon_Sablon_6
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_6.Name = "tsmiAdaugareNou_Sablon_Sablon_6"
        Me.tsmiAdaugareNou_Sablon_Sablon_6.Text = "6"
        '
        'tsmiAdaugareNou_Sablon_Sablon_7
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_7.Name = "tsmiAdaugareNou_Sablon_Sablon_7"
        Me.tsmiAdaugareNou_Sablon_Sablon_7.Text = "7"
        '
        'tsmiAdaugareNou_Sablon_Sablon_8
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_8.Name = "tsmiAdaugareNou_Sablon_Sablon_8"
        Me.tsmiAdaugareNou_Sablon_Sablon_8.Text = "8"
        '
        'tsmiAdaugareNou_Sablon_Sablon_9
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_9.Name = "tsmiAdaugareNou_Sablon_Sablon_9"
        Me.tsmiAdaugareNou_Sablon_Sablon_9.Text = "9"
        '
        'tsmiAdaugareNou_Sablon_Sablon_10
        '
        Me.tsmiAdaugareNou_Sablon_Sablon_10.Name = "tsmiAdaugareNou_Sablon_Sablon_10"
        Me.tsmiAdaugareNou_Sablon_Sablon_10.Text = "10"
        '
        'tsmiAdaugareNou_SablonDG
        '
        Me.tsmiAdaugareNou_SablonDG.Name = "tsmiAdaugareNou_SablonDG"
        Me.tsmiAdaugareNou_SablonDG.Text = "Sablon dg"
        '
        'bgwArhivare
        '
        Me.bgwArhivare.WorkerReportsProgress = True
        '
        'tsmiRecalculareSimbol
        '
        Me.tsmiRecalculareSimbol.Name = "tsmiRecalculareSimbol"
        Me.tsmiRecalculareSimbol.Text = "Recalculare simbol"
        '
        'tsmiConsultaBazaDePret
        '
        Me.tsmiConsultaBazaDePret.Name = "tsmiConsultaBazaDePret"
        Me.tsmiConsultaBazaDePret.Text = "Consulta baza de pret"
        '
        'tsmiConfigurareSP_EditareAvansata
        '
        Me.tsmiConfigurareSP_EditareAvansata.Name = "tsmiConfigurareSP_EditareAvansata"
        Me.tsmiConfigurareSP_EditareAvansata.Text = "Editare avansata"
        '
        'tsmiSecuritate
        '
        Me.tsmiSecuritate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSecuritate_SetareDrepturi, Me.tsmiSecuritate_FinalizareInvestitie, Me.tsmiSecuritate_DefinalizareInvestitie})
        Me.tsmiSecuritate.Name = "tsmiSecuritate"
        Me.tsmiSecuritate.Text = "Securitate"
        '
        'tsmiSecuritate_SetareDrepturi
        '
        Me.tsmiSecuritate_SetareDrepturi.Name = "tsmiSecuritate_SetareDrepturi"
        Me.tsmiSecuritate_SetareDrepturi.Text = "Setare drepturi"
        '
        'tsmiSecuritate_FinalizareInvestitie
        '
        Me.tsmiSecuritate_FinalizareInvestitie.Name = "tsmiSecuritate_FinalizareInvestitie"
        Me.tsmiSecuritate_FinalizareInvestitie.Text = "Finalizare investitie"
        '
        'tsmiSecuritate_DefinalizareInvestitie
        '
        Me.tsmiSecuritate_DefinalizareInvestitie.Name = "tsmiSecuritate_DefinalizareInvestitie"
        Me.tsmiSecuritate_DefinalizareInvestitie.Text = "Definalizare investitie"
        '
        'tsbAfiseazaOfertele
        '
        Me.tsbAfiseazaOfertele.Name = "tsbAfiseazaOfertele"
        Me.tsbAfiseazaOfertele.Text = "Afiseaza ofertele"
        Me.tsbAfiseazaOfertele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'tsmiDGprincipal
        '
        Me.tsmiDGprincipal.Name = "tsmiDGprincipal"
        Me.tsmiDGprincipal.Text = "Dgprincipal"
        '
        'tsmiDeschidereRaport
        '
        Me.tsmiDeschidereRaport.Name = "tsmiDeschidereRaport"
        Me.tsmiDeschidereRaport.Text = "Deschidere raport"
        '
        'tsmiSincronizareResurseBPResurseSurse
        '
        Me.tsmiSincronizareResurseBPResurseSurse.Name = "tsmiSincronizareResurseBPResurseSurse"
        Me.tsmiSincronizareResurseBPResurseSurse.Text = "Sincronizare resurse bpresurse surse"
        '
        'TimerFillGridRapoarte
        '
        Me.TimerFillGridRapoarte.Interval = 100
        '
        'tsmiPropagaCantitateDevizLaArticole
        '
        Me.tsmiPropagaCantitateDevizLaArticole.Name = "tsmiPropagaCantitateDevizLaArticole"
        Me.tsmiPropagaCantitateDevizLaArticole.Text = "Propaga cantitate deviz la articole"
        '
        'tsmiPropagaCantitateDemultiplicatoareLaArticole
        '
        Me.tsmiPropagaCantitateDemultiplicatoareLaArticole.Name = "tsmiPropagaCantitateDemultiplicatoareLaArticole"
        Me.tsmiPropagaCantitateDemultiplicatoareLaArticole.Text = "Propaga cantitate demultiplicatoare la articole"
        '
        'AfiseazaCodStructuraToolStripMenuItem
        '
        Me.AfiseazaCodStructuraToolStripMenuItem.Name = "AfiseazaCodStructuraToolStripMenuItem"
        Me.AfiseazaCodStructuraToolStripMenuItem.Text = "Afiseaza cod structura tool strip menu item"
        '
        'tsmiBazaDePretEchipamente
        '
        Me.tsmiBazaDePretEchipamente.Name = "tsmiBazaDePretEchipamente"
        Me.tsmiBazaDePretEchipamente.Text = "Baza de pret echipamente"
        '
        'tsmiPM
        '
        Me.tsmiPM.Name = "tsmiPM"
        Me.tsmiPM.Text = "Pm"
        '
        'dgcolGridRapSimbol
        '
        Me.dgcolGridRapSimbol.DataPropertyName = "Simbol"
        Me.dgcolGridRapSimbol.HeaderText = "Simbol"
        Me.dgcolGridRapSimbol.Name = "dgcolGridRapSimbol"
        '
        'dgcolGridRapDenumire
        '
        Me.dgcolGridRapDenumire.DataPropertyName = "Denumire"
        Me.dgcolGridRapDenumire.HeaderText = "Denumire"
        Me.dgcolGridRapDenumire.Name = "dgcolGridRapDenumire"
        '
        'dgcolcodStructura
        '
        Me.dgcolcodStructura.DataPropertyName = "codStructura"
        Me.dgcolcodStructura.HeaderText = "codStructura"
        Me.dgcolcodStructura.Name = "dgcolcodStructura"
        '
        'dgcolPozitie
        '
        Me.dgcolPozitie.DataPropertyName = "Pozitie"
        Me.dgcolPozitie.HeaderText = "Pozitie"
        Me.dgcolPozitie.Name = "dgcolPozitie"
        '
        'dgcolSimbol
        '
        Me.dgcolSimbol.DataPropertyName = "Simbol"
        Me.dgcolSimbol.HeaderText = "Simbol"
        Me.dgcolSimbol.Name = "dgcolSimbol"
        '
        'dgcolDenumire
        '
        Me.dgcolDenumire.DataPropertyName = "Denumire"
        Me.dgcolDenumire.HeaderText = "Denumire"
        Me.dgcolDenumire.Name = "dgcolDenumire"
        '
        'dgcolData
        '
        Me.dgcolData.DataPropertyName = "Data"
        Me.dgcolData.HeaderText = "Data"
        Me.dgcolData.Name = "dgcolData"
        '
        'dgcolBeneficiar
        '
        Me.dgcolBeneficiar.DataPropertyName = "DenumireBeneficiar"
        Me.dgcolBeneficiar.HeaderText = "Beneficiar"
        Me.dgcolBeneficiar.Name = "dgcolBeneficiar"
        '
        'dgcolExecutant
        '
        Me.dgcolExecutant.DataPropertyName = "DenumireExecutant"
        Me.dgcolExecutant.HeaderText = "Executant"
        Me.dgcolExecutant.Name = "dgcolExecutant"
        '
        'dgcolProiectant
        '
        Me.dgcolProiectant.DataPropertyName = "DenumireProiectant"
        Me.dgcolProiectant.HeaderText = "Proiectant"
        Me.dgcolProiectant.Name = "dgcolProiectant"
        '
        'dgcolSubcontractant
        '
        Me.dgcolSubcontractant.DataPropertyName = "DenumireSubcontractant"
        Me.dgcolSubcontractant.HeaderText = "Subcontractant"
        Me.dgcolSubcontractant.Name = "dgcolSubcontractant"
        '
        'dgcolChDirMaterial
        '
        Me.dgcolChDirMaterial.DataPropertyName = "CheltDirMaterial"
        Me.dgcolChDirMaterial.HeaderText = "ChDirMaterial"
        Me.dgcolChDirMaterial.Name = "dgcolChDirMaterial"
        '
        'dgcolChDirManopera
        '
        Me.dgcolChDirManopera.DataPropertyName = "CheltDirManopera"
        Me.dgcolChDirManopera.HeaderText = "ChDirManopera"
        Me.dgcolChDirManopera.Name = "dgcolChDirManopera"
        '
        'dgcolChDirUtilaj
        '
        Me.dgcolChDirUtilaj.DataPropertyName = "CheltDirUtilaj"
        Me.dgcolChDirUtilaj.HeaderText = "ChDirUtilaj"
        Me.dgcolChDirUtilaj.Name = "dgcolChDirUtilaj"
        '
        'dgcolChDirTransport
        '
        Me.dgcolChDirTransport.DataPropertyName = "CheltDirTransport"
        Me.dgcolChDirTransport.HeaderText = "ChDirTransport"
        Me.dgcolChDirTransport.Name = "dgcolChDirTransport"
        '
        'dgcolChDir
        '
        Me.dgcolChDir.DataPropertyName = "CheltDir"
        Me.dgcolChDir.HeaderText = "ChDir"
        Me.dgcolChDir.Name = "dgcolChDir"
        '
        'dgcolPondere
        '
        Me.dgcolPondere.DataPropertyName = "Pondere"
        Me.dgcolPondere.HeaderText = "Pondere"
        Me.dgcolPondere.Name = "dgcolPondere"
        '
        'dgcolValoareRecapitulatie
        '
        Me.dgcolValoareRecapitulatie.DataPropertyName = "Recapitulatie"
        Me.dgcolValoareRecapitulatie.HeaderText = "ValoareRecapitulatie"
        Me.dgcolValoareRecapitulatie.Name = "dgcolValoareRecapitulatie"
        '
        'dgcolMaterialBeneficiar
        '
        Me.dgcolMaterialBeneficiar.DataPropertyName = "MaterialBeneficiar"
        Me.dgcolMaterialBeneficiar.HeaderText = "MaterialBeneficiar"
        Me.dgcolMaterialBeneficiar.Name = "dgcolMaterialBeneficiar"
        '
        'dgcolTotalValoareDevize
        '
        Me.dgcolTotalValoareDevize.DataPropertyName = "ValoareCalculataDevize"
        Me.dgcolTotalValoareDevize.HeaderText = "TotalValoareDevize"
        Me.dgcolTotalValoareDevize.Name = "dgcolTotalValoareDevize"
        '
        'dgcolTotalValoareEchipamente
        '
        Me.dgcolTotalValoareEchipamente.DataPropertyName = "ValoareCalculataEchipamente"
        Me.dgcolTotalValoareEchipamente.HeaderText = "TotalValoareEchipamente"
        Me.dgcolTotalValoareEchipamente.Name = "dgcolTotalValoareEchipamente"
        '
        'dgcolTotalValoare
        '
        Me.dgcolTotalValoare.DataPropertyName = "ValoareCalculata"
        Me.dgcolTotalValoare.HeaderText = "TotalValoare"
        Me.dgcolTotalValoare.Name = "dgcolTotalValoare"
        '
        'dgcolTotalGeneral
        '
        Me.dgcolTotalGeneral.DataPropertyName = "TotalGeneral"
        Me.dgcolTotalGeneral.HeaderText = "TotalGeneral"
        Me.dgcolTotalGeneral.Name = "dgcolTotalGeneral"
        '
        'dgcolTotalTotalOfertat
        '
        Me.dgcolTotalTotalOfertat.DataPropertyName = "TotalOfertat"
        Me.dgcolTotalTotalOfertat.HeaderText = "TotalTotalOfertat"
        Me.dgcolTotalTotalOfertat.Name = "dgcolTotalTotalOfertat"
        '
        'dgcolTotalRenuntatAnterior
        '
        Me.dgcolTotalRenuntatAnterior.DataPropertyName = "RenuntatAnterior"
        Me.dgcolTotalRenuntatAnterior.HeaderText = "TotalRenuntatAnterior"
        Me.dgcolTotalRenuntatAnterior.Name = "dgcolTotalRenuntatAnterior"
        '
        'dgcolTotalRenuntat
        '
        Me.dgcolTotalRenuntat.DataPropertyName = "Renuntat"
        Me.dgcolTotalRenuntat.HeaderText = "TotalRenuntat"
        Me.dgcolTotalRenuntat.Name = "dgcolTotalRenuntat"
        '
        'dgcolTotalRealizatAnterior
        '
        Me.dgcolTotalRealizatAnterior.DataPropertyName = "RealizatAnterior"
        Me.dgcolTotalRealizatAnterior.HeaderText = "TotalRealizatAnterior"
        Me.dgcolTotalRealizatAnterior.Name = "dgcolTotalRealizatAnterior"
        '
        'dgcolTotalRealizat
        '
        Me.dgcolTotalRealizat.DataPropertyName = "Realizat"
        Me.dgcolTotalRealizat.HeaderText = "TotalRealizat"
        Me.dgcolTotalRealizat.Name = "dgcolTotalRealizat"
        '
        'dgcolTotalRest
        '
        Me.dgcolTotalRest.DataPropertyName = "Rest"
        Me.dgcolTotalRest.HeaderText = "TotalRest"
        Me.dgcolTotalRest.Name = "dgcolTotalRest"
        '
        'dgcolTotalTotalAdaugat
        '
        Me.dgcolTotalTotalAdaugat.DataPropertyName = "TotalAdaugat"
        Me.dgcolTotalTotalAdaugat.HeaderText = "TotalTotalAdaugat"
        Me.dgcolTotalTotalAdaugat.Name = "dgcolTotalTotalAdaugat"
        '
        'dgcolValoareEstimata
        '
        Me.dgcolValoareEstimata.DataPropertyName = "ValoareEstimata"
        Me.dgcolValoareEstimata.HeaderText = "ValoareEstimata"
        Me.dgcolValoareEstimata.Name = "dgcolValoareEstimata"
        '
        'dgcolTotalGreutate
        '
        Me.dgcolTotalGreutate.DataPropertyName = "GreutateMateriale"
        Me.dgcolTotalGreutate.HeaderText = "TotalGreutate"
        Me.dgcolTotalGreutate.Name = "dgcolTotalGreutate"
        '
        'dgcolOreManopera
        '
        Me.dgcolOreManopera.DataPropertyName = "OreManopera"
        Me.dgcolOreManopera.HeaderText = "OreManopera"
        Me.dgcolOreManopera.Name = "dgcolOreManopera"
        '
        'dgcolcodRecapitulatie
        '
        Me.dgcolcodRecapitulatie.DataPropertyName = "codRecapitulatie"
        Me.dgcolcodRecapitulatie.HeaderText = "codRecapitulatie"
        Me.dgcolcodRecapitulatie.Name = "dgcolcodRecapitulatie"
        '
        'dgcolDenumireRecapitulatie
        '
        Me.dgcolDenumireRecapitulatie.DataPropertyName = "DenumireRecapitulatie"
        Me.dgcolDenumireRecapitulatie.HeaderText = "DenumireRecapitulatie"
        Me.dgcolDenumireRecapitulatie.Name = "dgcolDenumireRecapitulatie"
        '
        'dgcolcodStructuraBP
        '
        Me.dgcolcodStructuraBP.DataPropertyName = "codStructuraBP"
        Me.dgcolcodStructuraBP.HeaderText = "codStructuraBP"
        Me.dgcolcodStructuraBP.Name = "dgcolcodStructuraBP"
        '
        'dgcolDenumireBP
        '
        Me.dgcolDenumireBP.DataPropertyName = "DenumireBP"
        Me.dgcolDenumireBP.HeaderText = "DenumireBP"
        Me.dgcolDenumireBP.Name = "dgcolDenumireBP"
        '
        'dgcolCursEuro
        '
        Me.dgcolCursEuro.DataPropertyName = "CursEuro"
        Me.dgcolCursEuro.HeaderText = "CursEuro"
        Me.dgcolCursEuro.Name = "dgcolCursEuro"
        '
        'dgcolDataCurs
        '
        Me.dgcolDataCurs.DataPropertyName = "DataCurs"
        Me.dgcolDataCurs.HeaderText = "DataCurs"
        Me.dgcolDataCurs.Name = "dgcolDataCurs"
        '
        'dgcolMaterialBeneficiarDupaRecSiSpor
        '
        Me.dgcolMaterialBeneficiarDupaRecSiSpor.DataPropertyName = "TipMaterialBeneficiar"
        Me.dgcolMaterialBeneficiarDupaRecSiSpor.HeaderText = "MaterialBeneficiarDupaRecSiSpor"
        Me.dgcolMaterialBeneficiarDupaRecSiSpor.Name = "dgcolMaterialBeneficiarDupaRecSiSpor"
        '
        'dgcolTva
        '
        Me.dgcolTva.DataPropertyName = "Tva"
        Me.dgcolTva.HeaderText = "Tva"
        Me.dgcolTva.Name = "dgcolTva"
        '
        'dgcolMoneda
        '
        Me.dgcolMoneda.DataPropertyName = "Moneda"
        Me.dgcolMoneda.HeaderText = "Moneda"
        Me.dgcolMoneda.Name = "dgcolMoneda"
        '
        'dgcolCalculRotunjit
        '
        Me.dgcolCalculRotunjit.DataPropertyName = "CalculRotunjit"
        Me.dgcolCalculRotunjit.HeaderText = "CalculRotunjit"
        Me.dgcolCalculRotunjit.Name = "dgcolCalculRotunjit"
        '
        'dgcolCalculRotunjitNC
        '
        Me.dgcolCalculRotunjitNC.DataPropertyName = "CalculRotunjitNC"
        Me.dgcolCalculRotunjitNC.HeaderText = "CalculRotunjitNC"
        Me.dgcolCalculRotunjitNC.Name = "dgcolCalculRotunjitNC"
        '
        'dgcolCalculRotunjitExtrase
        '
        Me.dgcolCalculRotunjitExtrase.DataPropertyName = "CalculRotunjitExtrase"
        Me.dgcolCalculRotunjitExtrase.HeaderText = "CalculRotunjitExtrase"
        Me.dgcolCalculRotunjitExtrase.Name = "dgcolCalculRotunjitExtrase"
        '
        'dgColP91
        '
        Me.dgColP91.DataPropertyName = "P91"
        Me.dgColP91.HeaderText = "P91"
        Me.dgColP91.Name = "dgColP91"
        '
        'dgcolSetCoeficienti
        '
        Me.dgcolSetCoeficienti.DataPropertyName = "DenumireSetCoeficienti"
        Me.dgcolSetCoeficienti.HeaderText = "SetCoeficienti"
        Me.dgcolSetCoeficienti.Name = "dgcolSetCoeficienti"
        '
        'dgcolSporPretMat
        '
        Me.dgcolSporPretMat.DataPropertyName = "SporPretMat"
        Me.dgcolSporPretMat.HeaderText = "SporPretMat"
        Me.dgcolSporPretMat.Name = "dgcolSporPretMat"
        '
        'dgcolSporPretMan
        '
        Me.dgcolSporPretMan.DataPropertyName = "SporPretMan"
        Me.dgcolSporPretMan.HeaderText = "SporPretMan"
        Me.dgcolSporPretMan.Name = "dgcolSporPretMan"
        '
        'dgcolSporPretUti
        '
        Me.dgcolSporPretUti.DataPropertyName = "SporPretUti"
        Me.dgcolSporPretUti.HeaderText = "SporPretUti"
        Me.dgcolSporPretUti.Name = "dgcolSporPretUti"
        '
        'dgcolSporPretTra
        '
        Me.dgcolSporPretTra.DataPropertyName = "SporPretTra"
        Me.dgcolSporPretTra.HeaderText = "SporPretTra"
        Me.dgcolSporPretTra.Name = "dgcolSporPretTra"
        '
        'dgcolSporConsumMat
        '
        Me.dgcolSporConsumMat.DataPropertyName = "SporConsumMat"
        Me.dgcolSporConsumMat.HeaderText = "SporConsumMat"
        Me.dgcolSporConsumMat.Name = "dgcolSporConsumMat"
        '
        'dgcolSporConsumMan
        '
        Me.dgcolSporConsumMan.DataPropertyName = "SporConsumMan"
        Me.dgcolSporConsumMan.HeaderText = "SporConsumMan"
        Me.dgcolSporConsumMan.Name = "dgcolSporConsumMan"
        '
        'dgcolSporConsumUti
        '
        Me.dgcolSporConsumUti.DataPropertyName = "SporConsumUti"
        Me.dgcolSporConsumUti.HeaderText = "SporConsumUti"
        Me.dgcolSporConsumUti.Name = "dgcolSporConsumUti"
        '
        'dgcolSporConsumTra
        '
        Me.dgcolSporConsumTra.DataPropertyName = "SporConsumTra"
        Me.dgcolSporConsumTra.HeaderText = "SporConsumTra"
        Me.dgcolSporConsumTra.Name = "dgcolSporConsumTra"
        '
        'dgcolSporMat
        '
        Me.dgcolSporMat.DataPropertyName = "SporMat"
        Me.dgcolSporMat.HeaderText = "SporMat"
        Me.dgcolSporMat.Name = "dgcolSporMat"
        '
        'dgcolSporMan
        '
        Me.dgcolSporMan.DataPropertyName = "SporMan"
        Me.dgcolSporMan.HeaderText = "SporMan"
        Me.dgcolSporMan.Name = "dgcolSporMan"
        '
        'dgcolSporUti
        '
        Me.dgcolSporUti.DataPropertyName = "SporUti"
        Me.dgcolSporUti.HeaderText = "SporUti"
        Me.dgcolSporUti.Name = "dgcolSporUti"
        '
        'dgcolSporTra
        '
        Me.dgcolSporTra.DataPropertyName = "SporTra"
        Me.dgcolSporTra.HeaderText = "SporTra"
        Me.dgcolSporTra.Name = "dgcolSporTra"
        '
        'dgcolNrArticoleDeviz
        '
        Me.dgcolNrArticoleDeviz.DataPropertyName = "NrArticoleDeviz"
        Me.dgcolNrArticoleDeviz.HeaderText = "NrArticoleDeviz"
        Me.dgcolNrArticoleDeviz.Name = "dgcolNrArticoleDeviz"
        '
        'dgcolNumarDevize
        '
        Me.dgcolNumarDevize.DataPropertyName = "NumarDevize"
        Me.dgcolNumarDevize.HeaderText = "NumarDevize"
        Me.dgcolNumarDevize.Name = "dgcolNumarDevize"
        '
        'dgcolSporPretTransportTRA
        '
        Me.dgcolSporPretTransportTRA.DataPropertyName = "SporPretTRAart"
        Me.dgcolSporPretTransportTRA.HeaderText = "SporPretTransportTRA"
        Me.dgcolSporPretTransportTRA.Name = "dgcolSporPretTransportTRA"
        '
        'dgcolSporPretTransportFraht
        '
        Me.dgcolSporPretTransportFraht.DataPropertyName = "SporPretFraht"
        Me.dgcolSporPretTransportFraht.HeaderText = "SporPretTransportFraht"
        Me.dgcolSporPretTransportFraht.Name = "dgcolSporPretTransportFraht"
        '
        'dgcolSporPretTransportSantier
        '
        Me.dgcolSporPretTransportSantier.DataPropertyName = "SporPretSantier"
        Me.dgcolSporPretTransportSantier.HeaderText = "SporPretTransportSantier"
        Me.dgcolSporPretTransportSantier.Name = "dgcolSporPretTransportSantier"
        '
        'dgcolCodCPV
        '
        Me.dgcolCodCPV.DataPropertyName = "CodCPV"
        Me.dgcolCodCPV.HeaderText = "CodCPV"
        Me.dgcolCodCPV.Name = "dgcolCodCPV"
        '
        'dgcolCPV
        '
        Me.dgcolCPV.DataPropertyName = "CPV"
        Me.dgcolCPV.HeaderText = "CPV"
        Me.dgcolCPV.Name = "dgcolCPV"
        '
        'dgcolCodCategorieLucrari
        '
        Me.dgcolCodCategorieLucrari.DataPropertyName = "CodCategorieLucrari"
        Me.dgcolCodCategorieLucrari.HeaderText = "CodCategorieLucrari"
        Me.dgcolCodCategorieLucrari.Name = "dgcolCodCategorieLucrari"
        '
        'dgcolCatagorieDeLucrari
        '
        Me.dgcolCatagorieDeLucrari.DataPropertyName = "CategorieLucrari"
        Me.dgcolCatagorieDeLucrari.HeaderText = "CatagorieDeLucrari"
        Me.dgcolCatagorieDeLucrari.Name = "dgcolCatagorieDeLucrari"
        '
        'dgColConfigurareSP_DataCursDeviz
        '
        Me.dgColConfigurareSP_DataCursDeviz.DataPropertyName = "DataCursDeviz"
        Me.dgColConfigurareSP_DataCursDeviz.HeaderText = "DataCursDeviz"
        Me.dgColConfigurareSP_DataCursDeviz.Name = "dgColConfigurareSP_DataCursDeviz"
        '
        'dgColConfigurareSP_RecapitulatiaDecont
        '
        Me.dgColConfigurareSP_RecapitulatiaDecont.DataPropertyName = "RecapitulatiaDecont"
        Me.dgColConfigurareSP_RecapitulatiaDecont.HeaderText = "RecapitulatiaDecont"
        Me.dgColConfigurareSP_RecapitulatiaDecont.Name = "dgColConfigurareSP_RecapitulatiaDecont"
        '
        'dgColConfigurareSP_TVADecont
        '
        Me.dgColConfigurareSP_TVADecont.DataPropertyName = "TVADecont"
        Me.dgColConfigurareSP_TVADecont.HeaderText = "TVADecont"
        Me.dgColConfigurareSP_TVADecont.Name = "dgColConfigurareSP_TVADecont"
        '
        'dgColConfigurareSP_CursEuroDecont
        '
        Me.dgColConfigurareSP_CursEuroDecont.DataPropertyName = "CursEuroDecont"
        Me.dgColConfigurareSP_CursEuroDecont.HeaderText = "CursEuroDecont"
        Me.dgColConfigurareSP_CursEuroDecont.Name = "dgColConfigurareSP_CursEuroDecont"
        '
        'dgColConfigurareSP_DataCursDecont
        '
        Me.dgColConfigurareSP_DataCursDecont.DataPropertyName = "DataCursDecont"
        Me.dgColConfigurareSP_DataCursDecont.HeaderText = "DataCursDecont"
        Me.dgColConfigurareSP_DataCursDecont.Name = "dgColConfigurareSP_DataCursDecont"
        '
        'dgColConfigurareSP_TipActualizare
        '
        Me.dgColConfigurareSP_TipActualizare.DataPropertyName = "TipActualizare"
        Me.dgColConfigurareSP_TipActualizare.HeaderText = "TipActualizare"
        Me.dgColConfigurareSP_TipActualizare.Name = "dgColConfigurareSP_TipActualizare"
        '
        'dgColConfigurareSP_ParametriiDecont
        '
        Me.dgColConfigurareSP_ParametriiDecont.DataPropertyName = "ParametriiDecont"
        Me.dgColConfigurareSP_ParametriiDecont.HeaderText = "ParametriiDecont"
        Me.dgColConfigurareSP_ParametriiDecont.Name = "dgColConfigurareSP_ParametriiDecont"
        '
        'dgColConfigurareSP_Ofertat
        '
        Me.dgColConfigurareSP_Ofertat.DataPropertyName = "Ofertat"
        Me.dgColConfigurareSP_Ofertat.HeaderText = "Ofertat"
        Me.dgColConfigurareSP_Ofertat.Name = "dgColConfigurareSP_Ofertat"
        '
        'dgColConfigurareSP_RenuntatAnterior
        '
        Me.dgColConfigurareSP_RenuntatAnterior.DataPropertyName = "RenuntatAnterior"
        Me.dgColConfigurareSP_RenuntatAnterior.HeaderText = "RenuntatAnterior"
        Me.dgColConfigurareSP_RenuntatAnterior.Name = "dgColConfigurareSP_RenuntatAnterior"
        '
        'dgColConfigurareSP_Renuntat
        '
        Me.dgColConfigurareSP_Renuntat.DataPropertyName = "Renuntat"
        Me.dgColConfigurareSP_Renuntat.HeaderText = "Renuntat"
        Me.dgColConfigurareSP_Renuntat.Name = "dgColConfigurareSP_Renuntat"
        '
        'dgColConfigurareSP_RealizatAnterior
        '
        Me.dgColConfigurareSP_RealizatAnterior.DataPropertyName = "RealizatAnterior"
        Me.dgColConfigurareSP_RealizatAnterior.HeaderText = "RealizatAnterior"
        Me.dgColConfigurareSP_RealizatAnterior.Name = "dgColConfigurareSP_RealizatAnterior"
        '
        'dgColConfigurareSP_Realizat
        '
        Me.dgColConfigurareSP_Realizat.DataPropertyName = "Realizat"
        Me.dgColConfigurareSP_Realizat.HeaderText = "Realizat"
        Me.dgColConfigurareSP_Realizat.Name = "dgColConfigurareSP_Realizat"
        '
        'dgColConfigurareSP_Rest
        '
        Me.dgColConfigurareSP_Rest.DataPropertyName = "Rest"
        Me.dgColConfigurareSP_Rest.HeaderText = "Rest"
        Me.dgColConfigurareSP_Rest.Name = "dgColConfigurareSP_Rest"
        '
        'dgColConfigurareSP_Adaugat
        '
        Me.dgColConfigurareSP_Adaugat.DataPropertyName = "Adaugat"
        Me.dgColConfigurareSP_Adaugat.HeaderText = "Adaugat"
        Me.dgColConfigurareSP_Adaugat.Name = "dgColConfigurareSP_Adaugat"
        '
        'dgColConfigurareSP_ProcentRenuntatAnterior
        '
        Me.dgColConfigurareSP_ProcentRenuntatAnterior.DataPropertyName = "ProcentRenuntatAnterior"
        Me.dgColConfigurareSP_ProcentRenuntatAnterior.HeaderText = "ProcentRenuntatAnterior"
        Me.dgColConfigurareSP_ProcentRenuntatAnterior.Name = "dgColConfigurareSP_ProcentRenuntatAnterior"
        '
        'dgColConfigurareSP_ProcentRenuntat
        '
        Me.dgColConfigurareSP_ProcentRenuntat.DataPropertyName = "ProcentRenuntat"
        Me.dgColConfigurareSP_ProcentRenuntat.HeaderText = "ProcentRenuntat"
        Me.dgColConfigurareSP_ProcentRenuntat.Name = "dgColConfigurareSP_ProcentRenuntat"
        '
        'dgColConfigurareSP_ProcentRealizatAnterior
        '
        Me.dgColConfigurareSP_ProcentRealizatAnterior.DataPropertyName = "ProcentRealizatAnterior"
        Me.dgColConfigurareSP_ProcentRealizatAnterior.HeaderText = "ProcentRealizatAnterior"
        Me.dgColConfigurareSP_ProcentRealizatAnterior.Name = "dgColConfigurareSP_ProcentRealizatAnterior"
        '
        'dgColConfigurareSP_ProcentRealizat
        '
        Me.dgColConfigurareSP_ProcentRealizat.DataPropertyName = "ProcentRealizat"
        Me.dgColConfigurareSP_ProcentRealizat.HeaderText = "ProcentRealizat"
        Me.dgColConfigurareSP_ProcentRealizat.Name = "dgColConfigurareSP_ProcentRealizat"
        '
        'dgColConfigurareSP_ProcentRest
        '
        Me.dgColConfigurareSP_ProcentRest.DataPropertyName = "ProcentRest"
        Me.dgColConfigurareSP_ProcentRest.HeaderText = "ProcentRest"
        Me.dgColConfigurareSP_ProcentRest.Name = "dgColConfigurareSP_ProcentRest"
        '
        'dgcolTitluProiect
        '
        Me.dgcolTitluProiect.DataPropertyName = "TitluProiect"
        Me.dgcolTitluProiect.HeaderText = "TitluProiect"
        Me.dgcolTitluProiect.Name = "dgcolTitluProiect"
        '
        'dgcolNrProiect
        '
        Me.dgcolNrProiect.DataPropertyName = "NrProiect"
        Me.dgcolNrProiect.HeaderText = "NrProiect"
        Me.dgcolNrProiect.Name = "dgcolNrProiect"
        '
        'dgcolTitluPlansa
        '
        Me.dgcolTitluPlansa.DataPropertyName = "TitluPlansa"
        Me.dgcolTitluPlansa.HeaderText = "TitluPlansa"
        Me.dgcolTitluPlansa.Name = "dgcolTitluPlansa"
        '
        'dgcolNrPlansa
        '
        Me.dgcolNrPlansa.DataPropertyName = "NrPlansa"
        Me.dgcolNrPlansa.HeaderText = "NrPlansa"
        Me.dgcolNrPlansa.Name = "dgcolNrPlansa"
        '
        'dgcolFaza
        '
        Me.dgcolFaza.DataPropertyName = "Faza"
        Me.dgcolFaza.HeaderText = "Faza"
        Me.dgcolFaza.Name = "dgcolFaza"
        '
        'dgcolCantitate
        '
        Me.dgcolCantitate.DataPropertyName = "Cantitate"
        Me.dgcolCantitate.HeaderText = "Cantitate"
        Me.dgcolCantitate.Name = "dgcolCantitate"
        '
        'dgcolUM
        '
        Me.dgcolUM.DataPropertyName = "UM"
        Me.dgcolUM.HeaderText = "UM"
        Me.dgcolUM.Name = "dgcolUM"
        '
        'dgcolValoarePunct
        '
        Me.dgcolValoarePunct.DataPropertyName = "ValoarePunct"
        Me.dgcolValoarePunct.HeaderText = "ValoarePunct"
        Me.dgcolValoarePunct.Name = "dgcolValoarePunct"
        '
        'dgcolPretUnitarTransportSantier
        '
        Me.dgcolPretUnitarTransportSantier.DataPropertyName = "PretUnitarTransportSantier"
        Me.dgcolPretUnitarTransportSantier.HeaderText = "PretUnitarTransportSantier"
        Me.dgcolPretUnitarTransportSantier.Name = "dgcolPretUnitarTransportSantier"
        '
        'dgcolCantitateDemultiplicatoare
        '
        Me.dgcolCantitateDemultiplicatoare.DataPropertyName = "CantitateDemultiplicatoare"
        Me.dgcolCantitateDemultiplicatoare.HeaderText = "CantitateDemultiplicatoare"
        Me.dgcolCantitateDemultiplicatoare.Name = "dgcolCantitateDemultiplicatoare"
        '
        'tsmiDebifareExplicitareArticole
        '
        Me.tsmiDebifareExplicitareArticole.Name = "tsmiDebifareExplicitareArticole"
        Me.tsmiDebifareExplicitareArticole.Text = "Debifare explicitare articole"
        '
        'dgColConfigurareSP_codStructura
        '
        Me.dgColConfigurareSP_codStructura.DataPropertyName = "codStructura"
        Me.dgColConfigurareSP_codStructura.HeaderText = "codStructura"
        Me.dgColConfigurareSP_codStructura.Name = "dgColConfigurareSP_codStructura"
        '
        'dgColConfigurareSP_codStructuraDecont
        '
        Me.dgColConfigurareSP_codStructuraDecont.DataPropertyName = "codStructuraDecont"
        Me.dgColConfigurareSP_codStructuraDecont.HeaderText = "codStructuraDecont"
        Me.dgColConfigurareSP_codStructuraDecont.Name = "dgColConfigurareSP_codStructuraDecont"
        '
        'dgColConfigurareSP_NrCrt
        '
        Me.dgColConfigurareSP_NrCrt.DataPropertyName = "NrCrt"
        Me.dgColConfigurareSP_NrCrt.HeaderText = "NrCrt"
        Me.dgColConfigurareSP_NrCrt.Name = "dgColConfigurareSP_NrCrt"
        '
        'dgColConfigurareSP_DevizeOfertate
        '
        Me.dgColConfigurareSP_DevizeOfertate.DataPropertyName = "DevizeOfertate"
        Me.dgColConfigurareSP_DevizeOfertate.HeaderText = "DevizeOfertate"
        Me.dgColConfigurareSP_DevizeOfertate.Name = "dgColConfigurareSP_DevizeOfertate"
        '
        'dgColConfigurareSP_AtasatDecont
        '
        Me.dgColConfigurareSP_AtasatDecont.DataPropertyName = "AtasatDecont"
        Me.dgColConfigurareSP_AtasatDecont.HeaderText = "AtasatDecont"
        Me.dgColConfigurareSP_AtasatDecont.Name = "dgColConfigurareSP_AtasatDecont"
        '
        'dgColConfigurareSP_RecapitulatiaDeviz
        '
        Me.dgColConfigurareSP_RecapitulatiaDeviz.DataPropertyName = "RecapitulatiaDeviz"
        Me.dgColConfigurareSP_RecapitulatiaDeviz.HeaderText = "RecapitulatiaDeviz"
        Me.dgColConfigurareSP_RecapitulatiaDeviz.Name = "dgColConfigurareSP_RecapitulatiaDeviz"
        '
        'dgColConfigurareSP_TVADeviz
        '
        Me.dgColConfigurareSP_TVADeviz.DataPropertyName = "TVADeviz"
        Me.dgColConfigurareSP_TVADeviz.HeaderText = "TVADeviz"
        Me.dgColConfigurareSP_TVADeviz.Name = "dgColConfigurareSP_TVADeviz"
        '
        'dgColConfigurareSP_CursEuroDeviz
        '
        Me.dgColConfigurareSP_CursEuroDeviz.DataPropertyName = "CursEuroDeviz"
        Me.dgColConfigurareSP_CursEuroDeviz.HeaderText = "CursEuroDeviz"
        Me.dgColConfigurareSP_CursEuroDeviz.Name = "dgColConfigurareSP_CursEuroDeviz"
        '
        'frmInvestitii_2011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 662)
        Me.Controls.Add(Me.SplitContainer5)
        Me.Controls.Add(Me.tsButoane)
        Me.KeyPreview = True
        Me.Name = "frmInvestitii_2011"
        Me.Text = "Investitii"
        CType(Me.dgvInvestitiiStructura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvInvestitiiRapoarte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvProprietati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvConfigurareSP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsFiltruRapoarte.ResumeLayout(False)
        Me.cmsRapoarte.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.tsGrupuriColoaneConfigurareSP.ResumeLayout(False)
        Me.tsConfigurareSP.ResumeLayout(False)
        Me.cmsConfigurareSP_Optiuni.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.tsButoaneStandard.ResumeLayout(False)
        Me.cmsConsultaGrid.ResumeLayout(False)
        Me.tsGrupuriColoane.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.cmsInvestitii.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.tsButoane.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
