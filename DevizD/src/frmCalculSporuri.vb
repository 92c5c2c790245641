' Declares this form's designer-side members and its disposal: four panels and a checkbox, four
' clsImputValoriCalculSporuri holders, and a TipSporireValori field; string comparisons in this
' file ignore case.
Option Compare Text

Imports DevizD.clsPreturi
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.StringOps
Imports GarneTo.Utilitare.RootPath

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCalculSporuri
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, not from the finalizer,
            ' and only if a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlTotal As System.Windows.Forms.Panel
    Friend WithEvents pnlTransportDetaliat As System.Windows.Forms.Panel
    Friend WithEvents pnlPreturiResurse As System.Windows.Forms.Panel
    Friend WithEvents pnlBife As System.Windows.Forms.Panel
    Friend WithEvents ckbPretInitial_dif_PretFinal As System.Windows.Forms.CheckBox

#Region "Variabile"
    ''' <summary>
    ''' These four holders cover each pairing of CuResrusa/FaraResrusa with FaraRecap/CuRecap.
    ''' </summary>
    Private _valoareCuResrusaListaFaraRecap As clsImputValoriCalculSporuri
    Private _valoareFaraResrusaListaFaraRecap As clsImputValoriCalculSporuri

    Private _valoareCuResrusaListaCuRecap As clsImputValoriCalculSporuri
    Private _valoareFaraResrusaListaCuRecap As clsImputValoriCalculSporuri

    Private _tipSporire As TipSporireValori

#End Region
End Class
