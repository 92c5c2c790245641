' Holds the fields of a resource-editing form: the tab pages, error provider, panels, context
' menus and grid columns it displays, plus the state it keeps between events. That state covers
' the current resource's code, name and unit, the price and reference tables it consults, per-tab
' filters and visible-column lists, and the options chosen for editing. Option Compare Text makes
' the string comparison operators in this file ignore case, using the culture's text sort order.
Option Compare Text

Imports GarneTo.Utilitare

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbpagProprietati As System.Windows.Forms.TabPage
    Friend WithEvents tbpagUtilizare As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The ErrorProvider shows an icon and message next to a control when a value set on it is not
    ''' empty.
    ''' </summary>
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents pnlMatBenef As System.Windows.Forms.Panel
    Friend WithEvents tbpagPreturiReferinta As System.Windows.Forms.TabPage
    Friend WithEvents dgvtbc_CautareRef_Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CautareRef_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CautareRef_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiEliminaFiltruColConsult As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NrZecimaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separatorInitial As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents separatorInserare As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsTab As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents dgvtbc_Consultare_CodEx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_DataExpirare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Furnizor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Judet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_codMaterialOferta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_consultare_codPretMaterialOferta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsmiFiltru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' It is created with New when the form object is built, so it is never Nothing, even before
    ''' any filter rows are added.
    ''' </summary>
    Private _dtFiltreDisponibile As New System.Data.DataTable   ' contine informatiile tuturor filtrelor care se pot face. Este folosit pt a populaFe filtrele disponibile in ds
    Private _lista As frmLista

    Private _codResursaCurenta As Long  'cod actual (support tranzactie)
    Private _denumireAlternativaCurenta As String   'denumirea alternativa a resursei curente
    Private _codCurent As String        'identificatorul material/manopera/subcontract
    Private _umCurent As String         'unitatea de masura a materialului/manoperei/subcontract
    Private _initializareDateTab As Boolean 'actualizare date tab curent
    ''' <summary>
    ''' This holds a reference to a grid. It is declared without New and stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Private _dgv As DataGridView
    Private _tipResursa As enum_tabDeschisListaResurse
    Private _codStructura As Long
    Private _codStructuraInv As Long
    Private _editareResursa As enum_TipEditareGrid '0=riscrie linie deviz; 1=insereaza; 2=viziualizeaza.

#Region "PROPRIETATI"
    ''' <summary>
    ''' These typed tables are declared without New. Each one is Nothing until a table is assigned,
    ''' so code that reads them must run after they are set.
    ''' </summary>
    Private _dtUM As dsListaPreturi.UMDataTable
    Private _dtFurnizori As dsListaPreturi.FurnizoriDataTable
    Private _tblOferte As dsConsultaPret.PreturiDataTable
    Private _tblFavorite As dsConsultaPret.PreturiFavDataTable
    Private _tblReferinta As dsConsultaPret.PreturiRefDataTable
    Private _tblFraht As dsConsultaPret.FrahtDataTable
    Private _coduriDevize As String
    Private _denumTabTemp As String
    Private _codSursa As Long   'utilizat la identificarea sursei atunci cand adaugi o resursa doar in Catalog
    Private _operatiePretCurenta As OperatiePret
    ''' <summary>
    ''' An Integer field starts at 0 until a value is assigned.
    ''' </summary>
    Private _nrZecimale As Integer
    Private _selectieSchimbata As Boolean
#End Region

    Private _dtProprietati As DataTable

    Private _tabDeschis As tabDeschidereExtern
    Private tmpIndexCmbFiltruResurse As Integer
    ''' <summary>
    ''' These are created empty with the form, so they can be filled or read without a null check.
    ''' </summary>
    Private _termeni As New dsDictionare.TermeniDataTable
    Private _dtSursa As New System.Data.DataTable

    ''' <summary>
    ''' These per-table column lists are not created here, unlike the list of all columns declared
    ''' below. They are Nothing until assigned.
    ''' </summary>
    Private _lstColVizibileOferte As List(Of DataGridViewColumn)
    Private _lstColVizibileFavorite As List(Of DataGridViewColumn)
    Private _lstColVizibileReferinta As List(Of DataGridViewColumn)
    Private _lstColVizibileFraht As List(Of DataGridViewColumn)

    'coloanele care au fost ascunse in cel putin un tab nou
    Private _lstToateColoaneleVizibile As New List(Of DataGridViewColumn)

    Private _inchideMeniu As Boolean
    ''' <summary>
    ''' Dictionary lookups use the default ordinal, case-sensitive comparer. Option Compare Text
    ''' does not change this, so a filter key differing only in case counts as a separate entry.
    ''' </summary>
    Private _filtreConsultPrOferte As New Dictionary(Of String, String)
    Private _filtreConsulPrFavorite As New Dictionary(Of String, String)
    Private _filtreFraht As New Dictionary(Of String, String)
    ''' <summary>
    ''' The list of combo boxes starts empty.
    ''' </summary>
    Private _lstTextCombos As New List(Of ComboBox)

    ''' <summary>
    ''' These dictionaries are keyed by TabPage objects, which compare by reference. A lookup only
    ''' matches the same page instance that was stored. Both are Nothing until assigned.
    ''' </summary>
    Private _dictionarFiltreListe As Dictionary(Of TabPage, Dictionary(Of String, String))
    Private _dictionarListeColVizibileTabNou As Dictionary(Of TabPage, List(Of DataGridViewColumn))

End Class
