' Declares the controls, working state and cleanup of a Windows Forms dialog as fields of a
' partial Form class. Every control field is WithEvents, so methods with Handles clauses on those
' fields are attached and detached automatically. Private fields hold per-instance state, while
' two Shared fields hold one value common to every instance. GetFocus is imported from user32, and
' Dispose releases the components container before the base Form is disposed.
Imports PlexityHide.GTP
Imports System.ComponentModel
Imports GarneTo.Utilitare

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmModificaActivitate
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to one of these WithEvents fields moves its Handles-bound handlers
    ''' from the old control to the new one. Setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtEchipa As System.Windows.Forms.TextBox
    Friend WithEvents pnlI As System.Windows.Forms.Panel
    Friend WithEvents cmbAleg As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dudProcentII As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtpDataInceputII As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlIII As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dudProcentIII As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtpDataInceputIII As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtIndiceI As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtTotalManoperaI As System.Windows.Forms.TextBox
    Friend WithEvents txtEchipeI As System.Windows.Forms.TextBox
    Friend WithEvents txtEchipaI As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents bGet As System.Windows.Forms.Button
    Friend WithEvents tbRezultat As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tbRezultat1 As System.Windows.Forms.TextBox
    Friend WithEvents bGet1 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbAleg2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAleg1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbProc As System.Windows.Forms.CheckBox
    Friend WithEvents cbDurata As System.Windows.Forms.CheckBox
    Friend WithEvents cbDS As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbProc2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbProc1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMan As System.Windows.Forms.CheckBox
    Friend WithEvents cbI1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbEchipe1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbEchipe As System.Windows.Forms.CheckBox
    Friend WithEvents cbMunc As System.Windows.Forms.CheckBox
    Friend WithEvents cbI As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents btnInainte As System.Windows.Forms.Button
    Friend WithEvents btnInapoi As System.Windows.Forms.Button
    Friend WithEvents cbOpen As System.Windows.Forms.CheckBox
    Friend WithEvents dtcCod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcDenumireResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcTipResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcCantitateResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbMultipla As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tbNrAct As System.Windows.Forms.TextBox
    Friend WithEvents cbMilestone As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so that handler must not
    ''' touch the form's controls directly. ProgressChanged and RunWorkerCompleted come back on the
    ''' UI thread when RunWorkerAsync was called from it. Calling RunWorkerAsync while IsBusy is
    ''' True throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents bgwSalvare As System.ComponentModel.BackgroundWorker
    Friend WithEvents cbDataFixa As System.Windows.Forms.CheckBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button

    ''' <summary>
    ''' Fields without an initializer start at their defaults. Long, Integer and Decimal fields
    ''' start at zero, Boolean flags at False, DateTime fields at DateTime.MinValue, and object
    ''' fields such as act, ds and lsAct at Nothing until assigned.
    ''' </summary>
    Private idAct As Long
    Private act As PMClase.Activitate
    Private ds As PMDatasets.pmDataSet
    Private idParinte As Integer
    Private muncitori As Integer
    Private totalman As Decimal
    Private nrEchipe As Decimal
    Private indiceRandament As Decimal
    Private _dtText As DataTable
    Private _dtNumeric As DataTable
    Private _dtData As DataTable
    ''' <summary>
    ''' The nine DataColumn fields form three series, each numbered 1 to 3. Like the three
    ''' DataTables, they are Nothing until assigned.
    ''' </summary>
    Private _dtColumnDen1 As DataColumn
    Private _dtColumnDen2 As DataColumn
    Private _dtColumnDen3 As DataColumn
    Private _dtColumnCamp1 As DataColumn
    Private _dtColumnCamp2 As DataColumn
    Private _dtColumnCamp3 As DataColumn
    Private _dtColumnVal1 As DataColumn
    Private _dtColumnVal2 As DataColumn
    Private _dtColumnVal3 As DataColumn

    Private dataInceput As DateTime
    Private dataSfarsit As DateTime
    Private eUna As Boolean
    Private lsAct As List(Of Long)
    Private princ As frmActivitati
    ''' <summary>
    ''' listaID and listaCELULE are created with the instance, so they are never Nothing once the
    ''' form exists. listaCELULE is an untyped ArrayList, so its items come back as Object and need
    ''' a cast.
    ''' </summary>
    Private listaID As New List(Of Long)
    Private listaCELULE As New ArrayList
    Private pozitieCurenta As Integer
    Private adaugare As Boolean
    Private actComp As PMClase.Activitate
    Private eInserare As Boolean
    Private refacSimbol As Boolean
    Private inchid As Boolean
    Private blocatDeNumUpDown As Boolean
    Private amFocusDataInceput As Boolean
    Private amFocusDataSfarsit As Boolean
    Private currentRow As Integer
    Private currentColumn As Integer

    ''' <summary>
    ''' Shared fields belong to the class rather than to one form. They keep their value after a
    ''' form closes, and every open instance reads and overwrites the same value.
    ''' </summary>
    Public Shared celulaCurenta As PlexityHide.GTP.Cell
    Public Shared idActCurent As Long
    Private valid As Boolean
    ''' <summary>
    ''' With the default string comparer, keys match case-sensitively. Add throws on a duplicate
    ''' key, whereas assigning through the indexer replaces the existing value.
    ''' </summary>
    Private dictionar As New Dictionary(Of String, Object)

    ''' <summary>
    ''' GetFocus returns the handle of the focused window only when that window belongs to the
    ''' calling thread's message queue, and IntPtr.Zero otherwise.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetFocus")> _
    Public Shared Function GetFocus() As IntPtr
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from the finalizer, where other managed objects
        ' must not be touched. So the container is disposed only on an explicit Dispose, and the
        ' Nothing check covers a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form is disposed last, after the container's components are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
