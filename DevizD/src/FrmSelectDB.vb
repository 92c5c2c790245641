' Option Compare Text makes every string comparison in this file case-insensitive; the rest is the
' designer's half of a form, declaring its grid columns, toolbar buttons, menu items, panel and
' labels as WithEvents fields, disposing the designer's component container, and holding private
' flags, a path string, a progress table and fixed text constants.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.CommonControls
Imports GarneTo.DataSourceComponents
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no components, hence the check, and it
        ' is released only on an explicit dispose, not when the finalizer calls with disposing
        ' False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form call runs in every case, so the form's own resources are freed even when
        ' there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the form's handlers attach through Handles clauses, and assigning a new
    ''' object to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dsCertificat1 As DevizD.dsCertificat
    Friend WithEvents ConectatDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SelectatDeleteDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PozitieDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodDBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DenumireDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriereDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CaleDBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DimensiuneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VersiuneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipBaza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsbDescriere As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiDescriere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlImportWinDoc As System.Windows.Forms.Panel
    Friend WithEvents dgvImportWinDoc As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgc_ColPasImport_Pas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_ColPasImport_Valoare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsbtnConfigurareSalvareAutomataSQLServer As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEroriBackupAutomat As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnUtilizatoriSQL As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiDetasareGarneto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblVersiuneActualaDB As System.Windows.Forms.Label
    Friend WithEvents lblLicentaUSB As System.Windows.Forms.Label
    Friend WithEvents tsbtnConfigurareSalvareAutomataServiciu As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopiere As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiCopiere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDetasare As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' The Boolean fields start False and the String field starts Nothing until assigned.
    ''' </summary>
    Private _dreptDeAdministrator As Boolean
    Private _caleServer As String
    ''' <summary>
    ''' Public constants can be read by other code as FrmSelectDB.DenumireTemplateFull without
    ''' creating the form.
    ''' </summary>
    Public Const DenumireTemplateFull As String = "ISDP_Full"
    Public Const DenumireTemplateGratuit As String = "ISDP_Gratuit"
    Private _FolderDBValid As Boolean

    ''' <summary>
    ''' Starts as Nothing, so there is no table until one is assigned.
    ''' </summary>
    Private _dtProgress As DSDate.ProgressBarSourceDataTable

    ''' <summary>
    ''' Private constants are fixed at compile time and hidden from other classes; each separator is
    ''' a single character.
    ''' </summary>
    Private Const _extensieFisierSalvare As String = "ismdf"
    Private Const _prefixDenumireSalvare As String = "S"
    Private Const _separatorNumarsalvare_Data As String = "-"
    Private Const _separatorElementeData As String = "."

End Class
