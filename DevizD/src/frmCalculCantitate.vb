' Declares the Windows Forms designer's control fields and its disposal logic, plus the constants
' and private state fields that the form's other code reads and updates. Option Compare Text makes
' the file's string comparisons and Like matches case-insensitive.
Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCalculCantitate
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' components container throws.
        Try
            ' components stays Nothing until the designer adds a component that needs it. When
            ' disposing is False, the call comes from the finalizer, so managed objects are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents chkFaraSirCalcul As System.Windows.Forms.CheckBox
    Friend WithEvents chkCuSirCalcul As System.Windows.Forms.CheckBox
    Friend WithEvents btnOptiuniRotunjire As System.Windows.Forms.Button
    Friend WithEvents chkStructuraCompleta As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents pnlACAD As System.Windows.Forms.Panel
    Friend WithEvents tbPagini As System.Windows.Forms.TabControl
    Friend WithEvents tbCalcul As System.Windows.Forms.TabPage
    Friend WithEvents tbAcad As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tsmiConvertesteLiniiIn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConvertesteLiniiIn_Plus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConvertesteLiniiIn_Minus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConvertesteLiniiIn_Text As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkToateInvestitiile As System.Windows.Forms.CheckBox
#End Region

    ''' <summary>
    ''' Being Public Const, its value is compiled into any code that references it.
    ''' </summary>
    Public Const _LUNGIME_LINIE As Integer = 100
#Region "Variabile"
    Public _tipCalcul As TipCalcul

    Private _dtSiruri As DataTable
    Private _ultimeleValori As ArrayList
    Private _pozitieCaret As Integer
    Private _fin0 As String
    Private _fin1 As String
    Private _fin2 As String
    Private _codGrupResursa As Long
    Private _codDeviz As Long
    Private _codDevizSursa As Long
    Private _codDecont As Long
    Private _codInvestitie As Long
    Private _pozitieInDeviz As Long
    Private _den As String

    Private _CantROT As Decimal
    Private _EditorDeviz As frmDeviz

    Private calc As frmConsolaInput
    Private _tipRandAdaugat As TipCalcul
#End Region

    Public _indexRand As Integer
    Public _indexColoana As Integer
    Private _randNou As Boolean

    Private _ultimaValoare As String

    ''' <summary>
    ''' Holds the row, column and area found by a DataGridView.HitTest call.
    ''' </summary>
    Private _pozitieLovitaInGrid As DataGridView.HitTestInfo

    ''' <summary>
    ''' 256 (hex 0100) is the Windows message number for WM_KEYDOWN.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = 256
    Private Const InceputComentariu As Char = "<"c
    Private Const SfarsitComentariu As Char = ">"c

End Class
