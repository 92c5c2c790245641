' Declares part of a Windows Forms form: the designer's Dispose override, five WithEvents menu
' item fields, the form's state fields, and string constants. The state covers a progress window,
' a read-only flag, a string of selected codes, a stored exception and a page-renumbering flag.
' The constants are short codes, labels and comma-separated lists of numeric codes. Option Compare
' Text makes Visual Basic string comparisons in this file case-insensitive, so a comparison with
' "NC" also matches "nc".
Option Compare Text

Imports GarneTo.Utilitare.clsRapoartePoz
Imports GarneTo.Utilitare
Imports System.String
Imports GarneTo.Utilitare.clsFunctiiGenerice

Imports Microsoft.Office.Interop.Word
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Word.WdStatistic
Imports Microsoft.Reporting.WinForms
Imports Microsoft.SqlServer.Management.Smo

Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Checksums
Imports System.Diagnostics
Imports Ionic.Zip
Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing.Printing
Imports GarneTo.Utilitare.frmBaraFiltreDataGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDosarRaportare_2012

    Inherits System.Windows.Forms.Form

#Region " Cod generat de Windows Form Designer "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing True), because during
        ' finalization they may already have been collected; components stays Nothing if the
        ' designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the form's own window handle and resources are still
        ' freed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsmiSalvareDimensiuneColoane As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCuprinsLaInceput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCuprinsLaSfarsit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCuprinsBaraLaInceput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCuprinsBaraLaSfarsit As System.Windows.Forms.ToolStripMenuItem

#End Region

#Region " Constructori si variabile globale "
    ''' <summary>
    ''' WithEvents lets methods of this form handle events raised by the progress window through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents _progres As msgProgres
    Private objDeschrap As clsOpenRapoarteDosarRaportare
    Private _doarInCitire As Boolean
    Private _coduriSituatiiPlataSelectate As String
    Private _err_Print_Calcul As Exception

    Private Const countFixedMenuItems As Integer = 0
    Public _tipFereastra As GarneTo.Utilitare.enum_TipFereastraInvestitii
    Private _demo As Boolean
    Private _nivel As GarneTo.Utilitare.enum_NivelStructuri

    ' Liste si constante pentru Tipuri rapoarte
    Private Const NC As String = "NC"
    Private Const CO As String = "CO"
    Private Const CP As String = "CP"
    Private Const SP As String = "SP"
    Private Const R As String = "R"
    Private Const NCS As String = "NCS"
    Private Const NR As String = "NR"
    Private Const RR As String = "RR"

    Private Const Defalcat As String = "Defalcat"
    Private Const Cumulat As String = "Cumulat"

    Private Const C1C4C11F3F6DPU As String = "C1,C4-C11/F3-F6/DPU"
    Private Const Centralizatoare As String = "Centralizatoare"
    Private Const RapoarteGarneto As String = "Rapoarte Garneto"

    Private Const OFF As String = "OF"
    Private Const DEC As String = "DEC"

    Private _permitSchimbareEnabled As Boolean

#End Region

#Region " Selectii Raport Tip "

    Const inCoduriFisiereAM As String = "25,26,27,28,29,56,57"
    Const inCoduriFisiereDeviz As String = "4,5,6,7,8,9,10,11,33,34,35,44,45,47,48,58,59,61"
    ''' <summary>
    ''' Same list as inCoduriFisiereDeviz with 12 and 32 added at the end.
    ''' </summary>
    Const inCoduriFisiereDevizCentralizat As String = "4,5,6,7,8,9,10,11,33,34,35,44,45,47,48,58,59,61,12,32"
    ''' <summary>
    ''' Both codes, 56 and 57, also appear in inCoduriFisiereAM.
    ''' </summary>
    Const inCoduriFisiereListeEchipamenteAM As String = "56,57"
    Const inCoduriFisiereCSP As String = "4,5,6,7,8,9,33,49"

#End Region

#Region " Selectii Raport Lista "

    Private nodSelectatPentruMenuContext As GarneTo.DataSourceComponents.DataSourceTreeNode

#End Region

#Region " Dosar Renumerotare """

    Private _renumerotarePagini As Boolean

#End Region

End Class
