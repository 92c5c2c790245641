Option Compare Text
Option Strict Off
Option Explicit On

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utils_Rapoarte
Imports GarneTo.Utilitare.utilsInformatii
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare.utilsMasuratori
Imports GarneTo.PMClase

Imports GarneTo.Utilitare.msgBox
Imports GarneTo.Utilitare.MyFileFolderDialogs
Imports GarneTo.Utilitare.Localization
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
Imports GarneTo.PMClase.utilsDocumente
Imports GarneTo.DataSourceComponents.DataSourceFunctions
Imports GarneTo.Utilitare.WFA.MyEnums

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDosarRaportare1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False the call comes from the finalizer, where other managed objects may
        ' already be finalized, so the component container is released only on an explicit
        ' Dispose. The container is Nothing when the designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form always gets to release its window handle.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cbDevize As System.Windows.Forms.CheckBox
    Friend WithEvents cbListeEchipamente As System.Windows.Forms.CheckBox
    Friend WithEvents cbDeconturi As System.Windows.Forms.CheckBox
    Friend WithEvents cbExtraseResurseSP As System.Windows.Forms.CheckBox
    Friend WithEvents cbOfertari As System.Windows.Forms.CheckBox
    Friend WithEvents cbInterval As System.Windows.Forms.CheckBox
    Friend WithEvents dtpDataInceput As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataSfarsit As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCeSaContina As System.Windows.Forms.Label
    Friend WithEvents btnRefreshDate As System.Windows.Forms.Button
    Friend WithEvents tsmiTipareste As System.Windows.Forms.ToolStripMenuItem

#Region "variabile"

    ''' <summary>
    ''' Progress events are heard only from the instance currently held in this field.
    ''' </summary>
    Private WithEvents _progres As msgProgres

    Private objDeschrap As clsOpenRapoarteDosarRaportare


    Private _doarInCitire As Boolean

    Private _err_Print_Calcul As Exception

    Const countFixedMenuItems As Integer = 0

    ''' <summary>
    ''' This is a public field rather than a property, so any caller can assign it at any time and
    ''' no code runs on the change.
    ''' </summary>
    Public _tipFereastra As enum_TipFereastraInvestitii

    Dim _demo As Boolean

    Dim _nivel As enum_NivelStructuri

    Private _permitSchimbareEnabled As Boolean
    ' The button's own state as SalvareEnabled last set it (the designer leaves it enabled): under
    ' Mono a dialog disables and enables the window, which raises btnSalvare's EnabledChanged.
    Private _salvareEnabledSetat As Boolean = True

    ''' <summary>
    ''' None of these codes appears in the deviz lists, so each code falls in only one of the two
    ''' groups.
    ''' </summary>
    Private Const inCoduriFisiereAM As String = "25,26,27,28,29,56,57"

    Private Const inCoduriFisiereDeviz As String = "4,5,6,7,8,9,10,11,33,34,35,44,45,47,48,58,59,61"
    ''' <summary>
    ''' This holds the deviz codes in the same order with 12 and 32 appended. A code added to the
    ''' deviz list has to be added here as well, or the two lists drift apart.
    ''' </summary>
    Private Const inCoduriFisiereDevizCentralizat As String = "4,5,6,7,8,9,10,11,33,34,35,44,45,47,48,58,59,61,12,32"
    ''' <summary>
    ''' Every code here also appears in the deviz list; it leaves out 10, 11, 34, 35, 48 and 61.
    ''' </summary>
    Private Const inCoduriFisiereDecont As String = "4,5,6,7,8,9,33,44,45,47,58,59"
    ''' <summary>
    ''' All four codes are also in the deviz list, and none of them is in the decont list.
    ''' </summary>
    Private Const inCoduriFisiereListeEchipamente As String = "10,11,34,35"
    ''' <summary>
    ''' Both codes also appear in the AM list, the same way the plain equipment-list codes sit
    ''' inside the deviz list.
    ''' </summary>
    Private Const inCoduriFisiereListeEchipamenteAM As String = "56,57"
    ''' <summary>
    ''' This shares 4 to 9 and 33 with the deviz list, but 49 appears in no other list here.
    ''' </summary>
    Private Const inCoduriFisiereCSP As String = "4,5,6,7,8,9,33,49"

    Private nodSelectatPentruMenuContext As DataSourceTreeNode


    ''' <summary>
    ''' Renumerotare.
    ''' Sa creasca un flag la selectarea / deselectarea / selectarea unor rapoarte sau capitole sau sterger rapoarte. 
    ''' Daca acest flag este true, la selectarea fisierelor sa se recalculeze paginile si sa se renumeroteze simultan, dar nu
    ''' pot recalcula direct in selectare deoarece se buclează.
    ''' </summary>
    ''' <remarks></remarks>
    Private _renumerotarePagini As Boolean

#End Region

End Class
