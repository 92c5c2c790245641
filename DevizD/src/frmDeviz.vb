' Declares, as one part of the partial Windows Forms class frmDeviz, the designer-managed controls
' and the private state fields the form's methods work on; it holds declarations only. Controls
' and tables declared WithEvents can be bound to handlers with Handles clauses, and assigning a
' new object to such a field moves those handlers onto it. The data tables, id fields and undo
' list are per-instance state shared by all of the form's methods, while _EnablePaste and
' _frmMatDinOfe are Shared and so common to every open frmDeviz. Option Compare Text makes =, <>,
' Like and similar string comparisons in this file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsDeviz

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Toolbar buttons declared WithEvents so click handlers can attach through Handles clauses.
    ''' </summary>
    Friend WithEvents tsb___Cut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Copy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Paste As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Stergere As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Expand As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Colapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Cautare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___MoveUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___MoveDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss___1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tss___2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tss___3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCalculCantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiaddArtGen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiIncadrare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tscmbTipAfisareCapTabel As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsmiSetareNotaDeSubsol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiModificareDenumireParticularizata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlDecontareActualizari As System.Windows.Forms.Panel
    Friend WithEvents chkDecontTotalCuTVA As System.Windows.Forms.CheckBox
    Friend WithEvents chkDecontTotalCuSporDeviz As System.Windows.Forms.CheckBox
    Friend WithEvents chkDecontTotalCuRecap As System.Windows.Forms.CheckBox
    Friend WithEvents panDecontActualizareCAEN As System.Windows.Forms.Panel
    ''' <summary>
    ''' The CAEN fields form trios per cost component (Material, Manopera, Utilaj, Transport,
    ''' Total): an Oferta box, a Decont box and a Diferenta box; keep each trio complete when adding
    ''' or renaming a component.
    ''' </summary>
    Friend WithEvents txtActualizareCAENDiferentaManopera As NumericTextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtActualizareCAENManoperaDecont As NumericTextBox
    Friend WithEvents txtActualizareCAENManoperaOferta As NumericTextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txtActualizareCAENMaterialDecont As NumericTextBox
    Friend WithEvents txtActualizareCAENTotalDecont As NumericTextBox
    Friend WithEvents txtActualizareCAENTransportDecont As NumericTextBox
    Friend WithEvents txtActualizareCAENUtilajDecont As NumericTextBox
    Friend WithEvents txtActualizareCAENMaterialOferta As NumericTextBox
    Friend WithEvents txtActualizareCAENTotalOferta As NumericTextBox
    Friend WithEvents txtActualizareCAENTransportOferta As NumericTextBox
    Friend WithEvents txtActualizareCAENUtilajOferta As NumericTextBox
    Friend WithEvents btnCalculCAEN As System.Windows.Forms.Button
    Friend WithEvents btnICAEN As System.Windows.Forms.Button
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtActualizareCAENDiferentaMaterial As NumericTextBox
    Friend WithEvents txtActualizareCAENDiferentaTotal As NumericTextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtActualizareCAENDiferentaTransport As NumericTextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtActualizareCAENDiferentaUtilaj As NumericTextBox
    Friend WithEvents panDecontActualizareEuro As System.Windows.Forms.Panel
    Friend WithEvents btnActualizareCursSelCursDecont As System.Windows.Forms.Button

    ''' <summary>
    ''' Grid columns follow a numbered pattern: for each slot 1 to 7 there is a Pret column, a
    ''' Moneda FaraIndex column, a PretIndexat column, a Moneda CuIndex column and a matching
    ''' PretTotal column, so adding or removing a slot means touching every column of that set.
    ''' </summary>
    Friend WithEvents dgvCD_col_AdDB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_AdaugatFaraSpor As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' SporDB columns exist only for 1 to 4, fewer than the seven price slots.
    ''' </summary>
    Friend WithEvents dgvCD_col_SporDB1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_SporDB2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_SporDB3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_SporDB4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Adaugat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Greutate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_MonedaUnitar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda1FaraIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' IndexDB columns exist only for 1, 2, 3, 4 and 7, so code that loops over slot numbers 1 to 7
    ''' cannot assume an IndexDB column for 5 or 6.
    ''' </summary>
    Friend WithEvents dgvCD_col_IndexDB1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_IndexDB2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_IndexDB3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_IndexDB4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_IndexDB7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret1Indexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda1CuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda2FaraIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret2Indexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda2CuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda3FaraIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret3Indexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda3CuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda4FaraIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret4Indexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda4CuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda5FaraIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret5Indexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda5CuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda6FaraIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret6Indexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda6CuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretUnitarTransportSantierGrupResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda7FaraIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pret7Indexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Moneda7CuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretUnitarIndexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_MonedaUnitarIndexat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretTotal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretTotal2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretTotal3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretTotal4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretTotal5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretTotal6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_PretTotal7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_NumarPuncte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_TotalNumarPuncte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_ValoarePunct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_TotalValoarePuncte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_MonedaTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Pondere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_NotaSubsol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_ObservatiiInterne As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the text columns above, this is a button column and the next is a check-box column,
    ''' so their cell values and click handling differ.
    ''' </summary>
    Friend WithEvents dgvCD_col_AfisNoteSubsol As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents dgvCD_col_Explicitat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tsmiUtile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTransformareAGInResurse As System.Windows.Forms.ToolStripMenuItem

#Region "Proprietati generale - privat"

    Private _splashScreen As SplashScreen2

    ''' <summary>
    ''' Shared, so one value is seen by every frmDeviz instance; setting it in one window changes it
    ''' for all others.
    ''' </summary>
    Private Shared _EnablePaste As Boolean
    Private _doarInCitire As Boolean
    Private _tipEditor As GarneTo.Utilitare.enum_TipEditor
    Private _tipDecont As GarneTo.Utilitare.enum_tipDecont
    Private _cod As Long

    ''' <summary>
    ''' Long fields start at 0 until assigned, so 0 is the value any check on these ids sees before
    ''' they are set.
    ''' </summary>
    Private _codDeviz As Long
    Private _codDecont As Long
    Private _codDevizSursa As Long
    Private _codDecontSursa As Long

    ''' <summary>
    ''' WithEvents on the tables lets row and column change events be handled with Handles;
    ''' assigning a new table moves those handlers to it and detaches them from the old one.
    ''' </summary>
    Private WithEvents _dtCorpDeviz As GarneTo.Utilitare.dsDeviz.corpDevizDataTable
    Private WithEvents _dtRecapitulatie As GarneTo.Utilitare.dsDeviz.RecapitulatiiDataTable
    Private WithEvents _dtIndiciRecapitulatie As GarneTo.Utilitare.dsIndiciRecapitulatii.IndiciCoeficientiDataTable
    ''' <summary>
    ''' Not WithEvents, so unlike the three tables above its events cannot be handled through
    ''' Handles clauses.
    ''' </summary>
    Private _dtNivelRecapitulatie As GarneTo.Utilitare.dsIndiciRecapitulatii.NiveluriDataTable
    ''' <summary>
    ''' Untyped tables: columns are reached by name or index and are not checked at compile time,
    ''' unlike the typed dsDeviz tables.
    ''' </summary>
    Private _dtUM As DataTable
    Private _dtCapChelt As DataTable
    Private _dtBP As DataTable

    Private _editorSP As frmSituatiiPlata
    Private _valoareCursEuroCurent As GarneTo.Utilitare.ClasaCursEuro
    ''' <summary>
    ''' Integer fields default to 0, which is also a valid row or column index, so 0 does not mean
    ''' "no position".
    ''' </summary>
    Private _rowindexVechi_Fill As Integer
    Private _rowIndexPrimaCelulaVizibila_Fill As Integer
    Private _columnIndexPrimaCelulaVizibila_Fill As Integer
    ''' <summary>
    ''' Public and without an initializer, so it is Nothing until assigned; callers must check
    ''' before reading it.
    ''' </summary>
    Public _listaPozitiiDeSelectat As List(Of Long)


    Private _RedesenatLiniiGridCorpDeviz As Boolean

    ''' <summary>
    ''' Two WithEvents fields of the same wizard type, so each can carry its own set of Handles
    ''' handlers.
    ''' </summary>
    Private WithEvents _frmMatNouNou As WizAdaugModifResurse
    Private WithEvents _frmResursaNoua As WizAdaugModifResurse

    Private _dtProgress As GarneTo.DataSourceComponents.DSDate.ProgressBarSourceDataTable
    ''' <summary>
    ''' Shared WithEvents, so a single wizard reference is shared by every frmDeviz instance;
    ''' assigning it from one form replaces it for all.
    ''' </summary>
    Private Shared WithEvents _frmMatDinOfe As WizAdaugModifResurse
#End Region


#Region "Proprietati Editor deviz - privat"

    Private _codBazaPret As Long
    Private _RowIndexCelulaEditata As Integer
    Private _ColumnIndexCelulaEditata As Integer
    ''' <summary>
    ''' DateTime fields default to DateTime.MinValue, so the first elapsed-time comparison against
    ''' Now yields a very large interval.
    ''' </summary>
    Private _lastPaintTime As DateTime
    Private _lastSetFDCTime As DateTime
    Private valoareVeke As Decimal
    Private _MomentUltimaApasareTasta As Date

    ''' <summary>
    ''' Created with New, so these tables are never Nothing after construction; the two plain
    ''' DataTables start with no columns until filled.
    ''' </summary>
    Private _dtAdaugareExpert As New GarneTo.Utilitare.dsDeviz.CautareResurseDataTable
    Private _dtListeArticolAdaugareExpert As New DataTable
    ''' <summary>
    ''' An enum field defaults to its zero-valued member until assigned.
    ''' </summary>
    Private _tipFillAdaugareExpert As tipFillAdaugareExpert
    Private _dtFiltreDisponibileAdaugareExpert As New DataTable

    ''' <summary>
    ''' The undo list starts empty and its index at 0, so index and list count must be kept
    ''' consistent whenever entries are added or removed.
    ''' </summary>
    Private _ListaActiuniUndo As New List(Of GarneTo.Utilitare.clsUndoDevizPoint)
    Private _indexInTabelUndo As Integer
    ''' <summary>
    ''' Boolean fields default to False until set.
    ''' </summary>
    Private _afiseazaMesajCaca As Boolean


#End Region

End Class
