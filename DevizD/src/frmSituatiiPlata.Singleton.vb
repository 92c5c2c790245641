' Holds the form's shared instance list and its own deviz and attached-equipment tables.
#Region "Imports"
Imports System.ComponentModel
Imports System.Data
Imports GarneTo.Utilitare

Imports GarneTo.Utilitare.General

Imports System.Collections.Generic
Imports GarneTo.ConstanteBackupAutomat
#End Region

Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

#Region " Singleton "

    ''' <summary>
    ''' Shared by every form instance and starts empty.
    ''' </summary>
    Private Shared _mInstances As New List(Of frmSituatiiPlata)

    ''' <summary>
    ''' WithEvents lets this class handle the table's events through Handles clauses.
    ''' </summary>
    Private WithEvents _dtGridDeviz As New dsDeviz.corpDevizDataTable
    Private WithEvents _dtEchipamenteAtasate As New dsEchipamente.EchipamenteAtasateDataTable

#End Region

End Class
