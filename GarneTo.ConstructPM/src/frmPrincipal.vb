' Holds the state of the main window form. A shared settings object and a read-only version string
' are available to all instances. The form declares the menu items of the project-management
' menus, two timers with flags and delays that go with them, a search form, page settings, and the
' Excel objects and positions used for an export. The version getter is the only code that runs,
' and it returns a constant. Every other member is a field that starts at its type's default value
' until it is assigned.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.Math
Imports System.Threading
Imports System.Globalization
Imports CrystalDecisions.CrystalReports.Engine
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports GarneTo.PMDataSetRapoarte
Imports GarneTo.PMDataSetRapoarteTableAdapters
Imports Microsoft.Office.Interop

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is Shared, all frmPrincipal instances read and write the same settings
    ''' object. It is Nothing until something assigns it.
    ''' </summary>
    Public Shared _setari As Optiuni

    ''' <summary>
    ''' The version of this project-management part, written to the user's INI record.
    ''' </summary>
    Public Shared ReadOnly Property versiuneAplicatie() As String
        Get
            ' The value comes from a constant, so every call on every instance returns the same
            ' string.
            Return constanteConstructPM.Versiune
        End Get
    End Property

#Region "Definitie ListaPuncteDeReferintaToolStripMenuItem"

#End Region


#Region "Definitie variabile cpm"
    ''' <summary>
    ''' With WithEvents, any handler that names these items in a Handles clause is attached each
    ''' time the field is assigned. It is detached when the field is set to another object or to
    ''' Nothing.
    ''' </summary>
    Friend WithEvents cpm_GraficGantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_GraficIncarcareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_RapoarteActivitatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiActivitatiDeBaza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiActivitatiNeincepute As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiActivitatiCareUrmeazaSaInceapa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiActivitatiInDerulare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiActivitatiTerminate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_RaportCostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiFluxuri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiBuget As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiBugetComparativ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiActivitatiCeAuDepasitBugetul As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiResurseCeAuDepasitBugetul As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiListaMateriale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiListaManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiListaUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiListaTransporturi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmmiListaEchipamente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_mnuAjutor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_tsmiGhid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_DespreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This member is typed as a separator, not a menu item, even though its name follows the item
    ''' pattern.
    ''' </summary>
    Friend WithEvents cpm_ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cpm_PrinteazaFisierLogEroriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExportInMSPM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportPlanificareInSIGRIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#End Region

    Private forced As Boolean

    Private _filtrareCurenta As String

    Public afisareProcente As Boolean
    ''' <summary>
    ''' Each timer has a matching pair of flags below, downZI with onceZI and downZO with onceZO.
    ''' Tick handlers on these timers can bind through Handles because the fields are WithEvents.
    ''' </summary>
    Friend WithEvents timerZI As System.Windows.Forms.Timer
    Friend WithEvents timerZO As System.Windows.Forms.Timer

    ''' <summary>
    ''' Boolean fields start as False and Integer fields start at 0, so none of these flags is set
    ''' and both delays are zero until code assigns them.
    ''' </summary>
    Dim downZI As Boolean
    Dim downZO As Boolean
    Dim onceZI As Boolean
    Dim onceZO As Boolean
    Dim m_initdelay As Integer
    Dim m_repdelay As Integer

    ''' <summary>
    ''' This field is public, so code outside the form can read the document window it refers to or
    ''' replace it.
    ''' </summary>
    Public main As frmWinDocBase
    ' A reference to the single instance of the class.
    Private Shared m_Instance As frmPrincipal

    ' Flag indicating that CTRL key is pressed
    Dim CTRLapasat As Boolean
    Public ctrlResurse As ctrlListaResurse
    Private activata As Boolean

#Region "verificare data curenta"
    ''' <summary>
    ''' Aceasta valoare indica daca aplicatia 
    ''' va face verificarea datei curente
    ''' </summary>
    Private _validareDataCurenta As Boolean
#End Region

    ''' <summary>
    ''' Like any Integer field, this counter starts at 0 for each new form instance.
    ''' </summary>
    Private nrTry As Integer

    Private _setatiImprimanta As Printing.PageSettings

#Region "Metode cautare"
    Private cautare As frmCautare
#End Region

#Region "Export Excel"
    ''' <summary>
    ''' These are Office interop objects, so they refer to an Excel process outside the .NET
    ''' runtime. The oldCI field can hold a CultureInfo, and the four index fields keep starting
    ''' rows and columns named Antet and CapTabel.
    ''' </summary>
    Private appXLS As Excel.Application
    Private wbXLS As Excel.Workbook
    Private shXLS As Excel.Worksheet
    Private oldCI As System.Globalization.CultureInfo
    Private indexRowStartAntet As Integer
    Private indexColStartAntet As Integer
    Private indexColStartCapTabel As Integer
    Private indexRowStartCapTabel As Integer
#End Region

End Class
