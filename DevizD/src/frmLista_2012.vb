Option Compare Text

Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports GarneTo.DataSourceComponents
Imports System.ComponentModel.Design

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbtnResursaBeneficiarComplet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnResursaBeneficiarPartial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnCautare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnAfiseazaSumare As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnCaracteristici As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnCopytoclipboard As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnExportToExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmi_Material_Filtru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Filtru_Elimina_Coloana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Filtru_Elimina_Toate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Filtru_Elimina_Coloana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Filtru_Elimina_Toate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Filtru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Filtru_Elimina_Coloana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Filtru_Elimina_Toate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Filtru As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' BackgroundWorker runs DoWork on a thread-pool thread, where the form's controls and the
    ''' tables bound to the grids must not be touched. ProgressChanged and RunWorkerCompleted are
    ''' raised back on the UI thread when RunWorkerAsync was called from it. Calling RunWorkerAsync
    ''' again while IsBusy is True throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents bgwSalvare As System.ComponentModel.BackgroundWorker
    Friend WithEvents tsmi_Material_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Manopera_Inlocuire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Inlocuire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeSelectieManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeCategorieManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeuPeSelectieUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeuCalculatUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgv_Fraht As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cms_Fraht As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_Fraht_Pret_Calculat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripComboBox5 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsmi_Fraht_Filtru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Filtru_Elimina_Coloana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Filtru_Elimina_Toate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgv_Totaluri As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents tsbtnPreluarePretDinBazaPret As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSalvarePreturiInBP As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmi_Material_Reinitializare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Manopera_ReinitializareCulori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Separator3 As System.Windows.Forms.ToolStripSeparator

#Region "Butoane cautare"
#End Region
    Friend WithEvents rbtBeneficiar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnAfisareResurseCantitateZero As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssUndo As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsbRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssRedo As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents cmsUndo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsRedo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_Material_InlocuireInDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_InlocuireInDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_InlocuireInDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_InlocuireInDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_PreluareDateExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_PreluareDateExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_PreluareDateExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_PreluareDateExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_PreluareDateExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Beneficiar_PreluareDateExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnImportDinExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmi_Material_ReinitializareCulori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_ReinitializareParametri As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These are Public fields, so code outside the form can replace them at any time. They start
    ''' as Nothing, and each use has to allow for a form that was never assigned.
    ''' </summary>
    Public _formularDeviz As frmDeviz
    Public _formularPM As frmPM

    ''' <summary>
    ''' As a Const, this single negative value is substituted into each use at compile time and
    ''' cannot be changed at run time. Every structure created by cloning shares this same parent
    ''' code.
    ''' </summary>
    Const _codParinteStructuriClonate As Int64 = -50000000                          'cod parinte pentru structurile create la clonarea devizelor
    ''' <summary>
    ''' These Int64 codes start at 0 until they are assigned.
    ''' </summary>
    Dim _codStructuraSursaClonare As Int64                                          'este codul structurii sursa de clonare
    Dim _codStructuraSursaInitial As Int64                                          'este codul structurii sursa initiale (ignorand codul clonat daca exista, cand revin la devizul initial cu activa)
    Dim _codInvestitieClonare As Int64                                              'cod investitie pentru structurile clonate

    ''' <summary>
    ''' Like _tipActualizare and _tipIdentificare, this starts as the enum value 0 until it is
    ''' assigned.
    ''' </summary>
    Public _tipLista As GarneTo.Utilitare.enum_TipEditor                          'este tipul listei (deviz sau decont sau PM)

    Dim _tipActualizare As GarneTo.Utilitare.enum_tipDecont                       'este tipul articolelor decontate (suplimentare, lucrari simple, lucrari complexe)

    ''' <summary>
    ''' Starts as "lei", the currency whose "Calculeaza in lei" item the window shows checked.
    ''' </summary>
    Dim _moneda As String = "lei"

    Dim _dtEchivalenteCoduri As New GarneTo.Utilitare.dsLista_2012.EchivalenteCoduriDataTable   'stocheaza echivalentele intre codurile materialelor importate in lista si codul (ID-ul) acestuia in baza de date (bytecod) 
    Dim _tipIdentificare As GarneTo.Utilitare.utilListePreturi_2012.tipIdentificareSalvare  'este criteriul potrivit caruia vor fi identificate resursele pentru salvare

    Dim _doarInCitire As Boolean
    Dim _clonareSalvare As Boolean                                                  'arata daca salvarea este intr-o structura clonata

    Dim _AlwaysOnTop_Caracteristici As Boolean

    ''' <summary>
    ''' A DataTable raises ColumnChanging before the new value is stored, for values set from code
    ''' as well as from a grid. Writing to a column of the same table from inside that handler
    ''' therefore raises the event again, so the handler switches its table's flag off while it
    ''' saves; the flags start on, so that each edit is saved. Propagation starts off.
    ''' </summary>
    Dim _dtMaterial_ColumnChanging_EventEnabled As Boolean = True
    Dim _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare As Boolean

    Dim _dtManopera_ColumnChanging_EventEnabled As Boolean = True
    Dim _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare As Boolean

    Dim _dtUtilaj_ColumnChanging_EventEnabled As Boolean = True
    Dim _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare As Boolean

    Dim _dtTransport_ColumnChanging_EventEnabled As Boolean = True
    Dim _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare As Boolean

    Dim _dtFraht_ColumnChanging_EventEnabled As Boolean = True
    Dim _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare As Boolean

    Dim _dtBeneficiar_ColumnChanging_EventEnabled As Boolean = True
    Dim _dtBeneficiar_ColumnChanging_PermitePropagareLaLiniiSimilare As Boolean

    ''' <summary>
    ''' String fields start as Nothing rather than an empty string. The VB = operator treats Nothing
    ''' as equal to "", but calling a member such as Length on Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Dim _coduriDeviz As String
    Dim _coduriDecont As String

    Dim indexPrimaColoanaVizibila As Integer


    ''' <summary>
    ''' The keys use the dictionary's own default comparer, which is ordinal and case-sensitive, so
    ''' Option Compare Text in this file does not make filter lookups case-insensitive. Each of
    ''' these fields starts as Nothing and must be given a new Dictionary before the first lookup,
    ''' or the call throws NullReferenceException. Add with a key that is already present throws
    ''' ArgumentException, while assigning through the indexer replaces the stored value.
    ''' </summary>
    Dim filtreMaterial As New Dictionary(Of String, String)                             'dictionar pentru retinerea filtrelor
    Dim filtreManopera As New Dictionary(Of String, String)                             'dictionar pentru retinerea filtrelor
    Dim filtreUtilaj As New Dictionary(Of String, String)                               'dictionar pentru retinerea filtrelor
    Dim filtreTransport As New Dictionary(Of String, String)                            'dictionar pentru retinerea filtrelor
    Dim filtreFraht As New Dictionary(Of String, String)                                'dictionar pentru retinerea filtrelor
    Dim filtreBeneficiar As New Dictionary(Of String, String)                           'dictionar pentru retinerea filtrelor

    ''' <summary>
    ''' Until it is assigned, a Date field holds Date.MinValue, so a span measured from it before it
    ''' is set is enormous rather than near zero.
    ''' </summary>
    Dim _MomentInitiereCalculare As Date

    ''' <summary>
    ''' The list starts as Nothing and has to be created before any Add or Count. _indexInTabelUndo
    ''' starts at 0, which is also the index of a list's first element, so the index on its own does
    ''' not show whether the list holds any entries.
    ''' </summary>
    Dim _ListaActiuniUndo As New List(Of GarneTo.Utilitare.clsUndoListaPoint)         'contine modificarile facute in grila de materiale
    Dim _indexInTabelUndo As Integer
    Dim _afiseazaMesajCaca As Boolean
End Class
