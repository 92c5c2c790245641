' Holds the designer half of a Windows Forms form: a split container with a data-source tree view
' and an exportable grid, whose first column edits dates with a date-time picker and whose other
' columns are text boxes. It also holds the form's class-level fields and constants. Dispose
' releases the designer's component container before the base form cleans up. Option Compare Text
' makes string comparisons in this file ignore case.
Option Compare Text

Imports System.Data
Imports GarneTo.Utilitare
Imports Microsoft.Win32
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports System.Timers
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws, so the form's own resources are still released.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True). The
            ' Nothing check covers a form that has no non-control components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' The designer adds non-control components to this container, and Dispose releases them
    ''' together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents scSetCoeficienti As System.Windows.Forms.SplitContainer
    Friend WithEvents trvSetCoeficienti As GarneTo.DataSourceComponents.dataSourceTreeView
    Friend WithEvents dgvSetCoeficienti As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgcolDataSetCoef As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents dgcolDenumireSetCoef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSporMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSporManopera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSporUtilaj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSporTRA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSporFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSporSantier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDataITPC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolCodIndiceTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolValoareITPC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolValoareCarburantITPC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolValoareEnergieITPC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDataPretCarburant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolPretCarburant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDataPretEnergie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolPretEnergie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDataSalariu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSalariu As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Variabile nivel Clasa"

    Private _tabAnteriorSelectat As GarneTo.Utilitare.TabPageFilled
    Public DialogResultOnDoubleClick As DialogResult
    ''' <summary>
    ''' Fixed to DialogResult.Retry and public, so code outside the form can compare a result
    ''' against the same value.
    ''' </summary>
    Public Const ValoareDialogResDblClick = Windows.Forms.DialogResult.Retry
    Private _returnValori As Boolean
    ''' <summary>
    ''' The path and value name are constants, so every read or write of this setting uses the same
    ''' key.
    ''' </summary>
    Private Const caleRegistru As String = "\Diverse\ComponenteVariabile\"
    Private Const numeRegistru As String = "dontshow"
    Private Const _denDenumire As String = "Denumire"
    Private Const _cuvCheie As String = "Cuvinte cheie"
    Private Const _denValoare As String = "Valoare"
    ''' <summary>
    ''' Filter expression text that matches rows whose codNodLuna equals 0.
    ''' </summary>
    Private Const _filtruTotal As String = "codNodLuna = 0"
    Private _dataConstructDataIndice As DateTime
#End Region

End Class
