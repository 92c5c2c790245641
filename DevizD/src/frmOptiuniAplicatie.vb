' Declares the designer-generated part of a Windows form: its control fields, two private
' DataTable fields and a Dispose override that releases the component container before the base
' form cleans up.
Imports System.Data.Odbc
Imports GarneTo.Utilitare

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptiuniAplicatie
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit dispose, not from a finalizer, and it
            ' may be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this is in Finally, base cleanup still runs if releasing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents chkBifaDataEchipamente As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTipStergereAG As System.Windows.Forms.ComboBox
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbZecCurs As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents panPermiteSimboluriAlfanumerice As System.Windows.Forms.Panel
    Friend WithEvents cbPermiteSimboluriAlfanumerice As System.Windows.Forms.CheckBox
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents pretImportPanel As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents chkAddArt_Provenienta_Art_NC As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dispose above does not release either table.
    ''' </summary>
    Private _dtFurnizori As DataTable
    Private _dtFurnizoriEchipamente As DataTable

End Class
