' Declares the designer-held fields of a Windows Forms form, its Dispose override, and a few
' private fields that carry import state. The controls include grids of the DataGridViewExport
' type, two tree views, a CheckedListBox, nested tab controls, a progress bar, an error provider
' and three BackgroundWorker components. Disposal releases the designer component container first
' and then the base form. Option Compare Text makes the =, <>, Like and similar string comparisons
' written in this file ignore case, so "abc" and "ABC" compare equal.
Option Compare Text
Imports GarneTo.Utilitare
Imports Microsoft.Office.Interop
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call. When disposing is False the
        ' call comes from finalization, where other managed objects may already be finalized and
        ' must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so the form's controls and handle are released after the
        ' container's components; skipping it would leave them undisposed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents hooks handlers declared with Handles on this field, and moves them whenever the
    ''' field is reassigned.
    ''' </summary>
    Friend WithEvents dgvWinDev As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnIncarcaFisier As System.Windows.Forms.Button
    ''' <summary>
    ''' dsImportWD and DsStructImport are two separate instances of the same typed DataSet, so rows
    ''' filled into one are not seen through the other.
    ''' </summary>
    Friend WithEvents dsImportWD As DevizD.dsImportWinDev
    Friend WithEvents dlgFisier As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnAfiseazaErori As System.Windows.Forms.Button
    Friend WithEvents btnAfiseazaTot As System.Windows.Forms.Button
    Friend WithEvents codLinie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lungime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codDeviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pozitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codInvestitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codObiect As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Linie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPopuleazaDevize As System.Windows.Forms.Button
    Friend WithEvents btnVizualizeaza As System.Windows.Forms.Button
    Friend WithEvents chklstColoane As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BifeazaToateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebifeazaToateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Each BackgroundWorker runs DoWork on a pool thread. ProgressChanged and RunWorkerCompleted
    ''' go through the synchronization context captured at RunWorkerAsync, normally the UI thread,
    ''' so controls should be touched only from those two events.
    ''' </summary>
    Friend WithEvents bwPrelucrareFisWinDev As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents trvDevize1 As System.Windows.Forms.TreeView
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents bwImportOferteWinDev As System.ComponentModel.BackgroundWorker
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BifeazaTotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents DsStructImport As DevizD.dsImportWinDev
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnImportaDevizeSelectate As System.Windows.Forms.Button
    Friend WithEvents btnPopuleazaDevizeSelectate As System.Windows.Forms.Button
    Friend WithEvents btnIncarcaFisiere As System.Windows.Forms.Button
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents trvDevize As System.Windows.Forms.TreeView
    Friend WithEvents txtExplicatii As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tabImportWinDev As System.Windows.Forms.TabControl
    Friend WithEvents pagImportDevizeOferte As System.Windows.Forms.TabPage
    Friend WithEvents pagImportSituatiiPlata As System.Windows.Forms.TabPage
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents dgvOferteSituatiiPlata As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cmsOperatiiSitPlata As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TransferToateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnulareTransferToateSituatiileDePlataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlOptiuniImportSitPlata As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDataSitPlata As System.Windows.Forms.DateTimePicker
    Friend WithEvents colDenumireISDP As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicks on this button column raise no Button.Click; they arrive through the grid's
    ''' CellContentClick event with this column's index.
    ''' </summary>
    Friend WithEvents colImporta As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colDenumireWinDev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bwImportSitPlataWinDev As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The ErrorProvider shows an icon beside a control once SetError is given message text, until
    ''' that text is cleared.
    ''' </summary>
    Friend WithEvents errSitPlata As System.Windows.Forms.ErrorProvider

    ''' <summary>
    ''' Class-level Dim fields are private and start at their defaults, so the structure code is 0
    ''' and the name is Nothing until assigned.
    ''' </summary>
    Dim _codStructura As Long
    Dim _tipImport As tipImportWinDev
    Dim _numeSitPlata As String
    'Fisier articole
    Dim _sporMaterial As PozitieElement
    ''' <summary>
    ''' None of these position fields is initialized here, so each holds its type's default value
    ''' until assigned.
    ''' </summary>
    Dim _simbolResReteta As PozitieElement
    Dim _denumireResReteta As PozitieElement
    Dim _puResReteta As PozitieElement
    Dim _consumResReteta As PozitieElement
    Dim _umResReteta As PozitieElement
    Dim _valoareResReteta As PozitieElement
    'Fisier material
    Dim _indexFisMat As PozitieElement
    Dim _simbolFisMat As PozitieElement
    Dim _consumFisMat As PozitieElement
    Dim _greutateFisMat As PozitieElement
    'Tipuri 
    'Locatii
    Private Const _locHeader As String = "LocatieHeader"
    ''' <summary>
    ''' Being Const, these names are fixed at compile time, and comparisons against them written in
    ''' this file ignore case because of Option Compare Text.
    ''' </summary>
    Private Const _locContinut As String = "LocatieContinut"
    Private Const _locFooter As String = "LocatieFooter"

    ''' <summary>
    ''' Holds a reference to another form. It is Nothing until assigned, and the Dispose override
    ''' above does not release it.
    ''' </summary>
    Private _frmImpExp As frmImportExportNew2

End Class
