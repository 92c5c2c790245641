' Declares the shared fields, constants and context-menu item references of a Windows Forms form,
' and frees its designer component container when the form is disposed. Option Compare Text makes
' every string comparison written in this file ignore letter case.
Option Compare Text
Option Strict Off
Option Explicit On
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents
Imports GarneTo.DefinireFormulare
Imports GarneTo.Constructii
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.ComparativInvestitii
Imports GarneTo.PreturiMateriale.ClipboardValues


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAtasareEchipamente
    Inherits Form
    Public Const LANSAT As Boolean = True
    Private components As System.ComponentModel.IContainer
    Private _codStructura As Long
    Dim fontNodCuEchipamente As Font
    Dim fontNodFaraEchipamente As Font
    Public _tipFereastra As GarneTo.Utilitare.enum_TipFereastraInvestitii
    Private Const countCmsAntetItems As Integer = 1
    Dim _doarInCitire As Boolean
    Dim _coduriListeDeschise As String
    Public _listaPozitiiDeSelectat As List(Of Long)
    Private _editorSP As frmSituatiiPlata
    Public Const locatieRegistriSetari As String = "\EditorListaEchipamente"
    ''' <summary>
    ''' Declared WithEvents so that handlers bound with Handles clauses follow these fields whenever
    ''' they are assigned a new menu item.
    ''' </summary>
    Friend WithEvents tsmiPretMaximOferte As ToolStripMenuItem
    Friend WithEvents tsmiPretMinimOferte As ToolStripMenuItem
    Friend WithEvents tsmiPretActualInvestitii As ToolStripMenuItem
    Friend WithEvents tsmiPretMaximInvestitii As ToolStripMenuItem
    Friend WithEvents tsmiPretMinimInvestitii As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents tsmiReindexarePozitii As ToolStripMenuItem
    Private codStructuraDecont As Long
    Friend WithEvents cmsFormular As ContextMenuStrip
    Friend WithEvents SalvareToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents tsmiSalvareEchipamente As ToolStripMenuItem
    Const SimbolDenumireUM As String = "simbol, denumire si um"
    Const SimbolUM As String = "simbol si um"

    ''' <summary>
    ''' Marked so the debugger steps over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, because a finalizer call passes
        ' False, and components stays Nothing when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs unconditionally so the Form base class frees its own resources even when no
        ' container existed.
        MyBase.Dispose(disposing)
    End Sub
End Class
