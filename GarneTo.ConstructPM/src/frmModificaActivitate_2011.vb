' A partial form class that declares the form's child controls as WithEvents fields, the Dispose
' override and the private state the rest of the class works on. That state covers an activity
' object, a dataset, three DataTables with their columns, start and end dates, a list of activity
' ids with a current position, and row and column indexes. Two Shared fields hold one cell and one
' id for every instance of the form at once. GetFocus binds to the user32 function, which returns
' the handle of the window holding keyboard focus for the calling thread, or zero if none.
Imports System.Runtime.InteropServices
Imports GarneTo.Utilitare
Imports GarneTo.PMClase
Imports GarneTo.FormatareControale
Imports System.ComponentModel

Partial Public Class frmModificaActivitate_2011
    Inherits System.Windows.Forms.Form
#Region "Declarari Windows Form Designer"
    ''' <summary>
    ''' Container for designer-created components; it can stay Nothing when the form has none, which
    ''' Dispose checks before releasing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class bind to each control's
    ''' events, and rebinds them if the field is reassigned.
    ''' </summary>
    Friend WithEvents cbProc As System.Windows.Forms.CheckBox
    Friend WithEvents cmbAleg As System.Windows.Forms.ComboBox
    Friend WithEvents txtDurata As System.Windows.Forms.TextBox
    Friend WithEvents btnGetDurata As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dudProcent As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtpDataInceput As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDataInceput As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtTotalOreManoperaNecesare As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtNumarMuncitoriNecesar As System.Windows.Forms.TextBox
    Friend WithEvents cbDataFixa As System.Windows.Forms.CheckBox
    Friend WithEvents cbMilestone As System.Windows.Forms.CheckBox
    Friend WithEvents btnGetNumarMuncitoriNecesar As System.Windows.Forms.Button
    Friend WithEvents lblDurata As System.Windows.Forms.Label
    Friend WithEvents cbDS As System.Windows.Forms.CheckBox
    Friend WithEvents dtpDataSfarsit As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDataSfarsit As System.Windows.Forms.Label
    Friend WithEvents cbMan As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbMunc As System.Windows.Forms.CheckBox
    Friend WithEvents lblUM As System.Windows.Forms.Label
    Friend WithEvents cbUM As System.Windows.Forms.CheckBox
    Friend WithEvents txtUM As System.Windows.Forms.TextBox
    Friend WithEvents lblCantitate As System.Windows.Forms.Label
    Friend WithEvents cbCantitate As System.Windows.Forms.CheckBox
    Friend WithEvents txtCantitate As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The attribute makes the debugger step over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose call, where disposing is
        ' True, not when the finalizer runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the form's own window handle and resources are
        ' freed.
        MyBase.Dispose(disposing)
    End Sub

#End Region

	Private _idActivitate As Long
	Private act As GarneTo.PMClase.Activitate
	Private _ds As GarneTo.PMDatasets.pmDataSet
	Private _idParinte As Integer
	Private _dtText As DataTable
	Private _dtNumeric As DataTable
	Private _dtData As DataTable
	'campurile pentru tabelul DataTable _dtText
	Private _dtColumnDen1, _dtColumnDen2, _dtColumnDen3 As DataColumn
	Private _dtColumnCamp1, _dtColumnCamp2, _dtColumnCamp3 As DataColumn
	Private _dtColumnVal1, _dtColumnVal2, _dtColumnVal3 As DataColumn

	Private dataInceput As DateTime
	Private dataSfarsit As DateTime
    Private eUna As Boolean


    Private _lstIdActivitati As List(Of Long)
    Private _frmAct As frmActivitati
    Private pozitieCurenta As Integer

    Private _actComp As Activitate
    Private currentRow As Integer
    Private currentColumn As Integer
    ''' <summary>
    ''' Shared, so a value set by one open instance is seen by every other instance and survives
    ''' after that form is closed.
    ''' </summary>
    Public Shared celulaCurenta As PlexityHide.GTP.Cell
    Public Shared idActCurent As Long 'retine id-activitate care se modifica

    ''' <summary>
    ''' The Declare statement binds to user32 at first call; the IntPtr return keeps the handle the
    ''' right width in both 32-bit and 64-bit processes.
    ''' </summary>
    Public Declare Function GetFocus Lib "user32.dll" () As IntPtr
End Class
