Option Compare Text

#Region "Imports"
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents tsmiSetareCantitateTotala As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGasireInGridBottom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rdbBuffer As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents dg_RezultatCautare_ColumnCodResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnTipResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnTipResursaDinLista As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnPozitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnIndicator As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnCapitol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnSimbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnGreutate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnMoneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnCantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dg_RezultatCautare_ColumnSelectieAddNC As System.Windows.Forms.DataGridViewCheckBoxColumn

#Region "Declarari"

    'DS-ul adaugare.. il populez din setul de date general...

    Private _storedLocation As Point
    Private _filledLista As Boolean


    ''' <summary>
    ''' Both views are Nothing until assigned. Members that filter or sort through them must run
    ''' after they are created.
    ''' </summary>
    Private _dvwSursaAdaugare As DataView
    Private _dvwSursaCautare As DataView

    Private _cod As Long

    ''' <summary>
    ''' This is a Public field rather than a property, so callers can assign or replace the editor
    ''' directly with no check. It is Nothing until someone assigns it.
    ''' </summary>
    Public _EditorDevizAdaugare As frmDeviz
    Private _filtruUM As String

    Private _General_Checked As Boolean
    Private _cmbFiltrare_Text As String

    Private _tipResursaSelectat As enum_TipResursaSelectat
    Private _permiteCantitateNULL As Boolean
    Private _tipCautare As enum_TipAdaugareResursa

    ''' <summary>
    ''' Dim at class level is Private. The code is 0 until assigned, so 0 cannot be told apart from
    ''' "nothing selected yet" by this field alone.
    ''' </summary>
    Dim _codResursaSelectat As Long
    Private _PermiteSelectareMultiplaCheckBox As Boolean
    ''' <summary>
    ''' Decimal keeps quantities exact in base ten. For example, 0.1 + 0.2 gives exactly 0.3, which
    ''' Double arithmetic would not. Keep quantity sums in Decimal so totals do not drift.
    ''' </summary>
    Private _cantitateResursaSelectat As Decimal

    Private _initialPreviuosButton As CheckBoxCheckedColor

    'Variabila ce tinp evidenta afisarii formularului de adaugare, daca se afiseaza din modul EM
    Private _incadratInAM As Boolean

    Private _InserareInDeviz As Boolean

    Private _afiseazaColoanaPreturi As Boolean
#End Region

#Region "Public Declarari"
    Public frmRetArt As frmRetetaArticol
    ''' <summary>
    ''' drOriginal is Friend and Nothing until assigned, so readers have to expect Nothing when no
    ''' row has been handed in.
    ''' </summary>
    Friend drOriginal As DataRow

    ''' <summary>
    ''' These Public fields start at 0. Code reading them before the caller fills them in sees 0 for
    ''' the estimate code, the group, the position and the level.
    ''' </summary>
    Public _codDeviz As Long
    Public _codGrupResursa As Long
    Public _pozitieInDeviz As Long
    Public _nivel As Long
    ''' <summary>
    ''' Friend, so any code in the same assembly can set it. It is 0 until assigned, so a caller
    ''' that never sets it gets a zero default quantity.
    ''' </summary>
    Friend CantitateDefault As Decimal

#End Region


#Region "Properties"

    ''' <summary>
    ''' The selected corpDeviz row is Nothing until assigned. Members that read its columns must
    ''' check for Nothing first.
    ''' </summary>
    Private _LinieGridDevizResursaSelectat As dsDeviz.corpDevizRow

    ''' <summary>
    ''' The resources the last add put in the estimate; empty until then, so a caller that reads it
    ''' after a Cancel (frmDeviz.Inlocuire_Incadrare) finds none.
    ''' </summary>
    Private _ArticoleAdaugateInDeviz As New List(Of ResurseSelectate)

    ''' <summary>
    ''' Proprietatea care tine evidenta pentru flashight (eclipsa albastra) ce tine evidenta
    ''' ultimei componente care a fost selectata (criteriu de cautare, grid cu rez cautare,
    ''' grid cu art din deviz)
    ''' </summary>
    ''' <remarks></remarks>
    Private _flashWindowComponentaSelectata As Boolean
    Private _componentaSelectata As Control

    ''' <summary>
    ''' Proprietatile de mai jos sunt necesare numai pentru a prelua corect functionalitatea 
    ''' butonului SPACE in momentul cand grid-ul din stanga are DublePress pe SPACE -> inchide 
    ''' formularul, in loc sa adauge linie (pana cand se apasa prima data in grid-ul din dreapta
    ''' care va selecta automat primul rand)
    ''' </summary>
    ''' <remarks></remarks>
    Private _ctrlApasat As Boolean

    Private _CelulaCurentaDupaApasareEnter As DataGridViewCell

    Private _FillCorpDevizDacaENevoie As Boolean = True


    ''' <summary>
    ''' Versiune noua
    ''' Inlocuieste proprietatea _ArticoleAdaugateInDeviz : List(Of ResurseSelectate)
    ''' Tine evidenta tuturor resurselor care au intrat in Buffer
    ''' </summary>
    ''' <remarks></remarks>
    Private _listaPozitiiAdaugate As New List(Of Long)


    Private _resetListaPozitiiAdaugate As Boolean = True


    Private _codGrupResursaAdaugat As Long

    ''' <summary>
    ''' Proprietate ce tine evidenta tuturor butoanelor de filtrare (Articol, Ofertat, Material)
    ''' </summary>
    ''' <remarks></remarks>
    Private _listaButoane As New List(Of CheckBoxCheckedColor)


    Private _SuspendPrePaintBuffer As Boolean


    ''' <summary>
    ''' Proprietate ce tine minte ce tabele sunt legate de tabela corpDeviz (devin relevante)
    ''' pentru a putea fi filtrate lista de resurse disponibile (articol, manopera, etc)
    ''' </summary>
    ''' <remarks></remarks>
    Private _dtFiltreDisponibile As DataTable
#End Region


#Region "Dispose"
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' Managed parts are released only when Dispose is called explicitly (disposing True). On
        ' the finalizer path other managed objects may already be finalized, so they are left
        ' alone. The Nothing check covers a form whose component container was never assigned.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        ' The base call has to run on every path, including disposing False, so the window handle
        ' and base form resources are always released. Keep it outside the If and after the
        ' container is disposed.
        MyBase.Dispose(disposing)

    End Sub
#End Region

End Class
