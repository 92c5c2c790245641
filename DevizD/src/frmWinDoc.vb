' Holds the state of the document window form, with behaviour inherited from frmWinDocBase: shared
' fields common to every instance plus private per-form fields; Option Compare Text makes string
' comparisons here case-insensitive.
Option Compare Text

Imports System.ComponentModel

Imports System.Data.SqlClient
Imports GarneTo.Drawing
Imports System.Security.Cryptography
Imports GarneTo.Crystal
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Reflection.Assembly
Imports GarneTo.Utilitare
Imports GarneTo.ConstructPM


Partial Public Class frmWinDoc


  Inherits GarneTo.Utilitare.frmWinDocBase

#Region "Itemi PUBLICI"

  ''' <summary>
  ''' Shared, so one value serves every instance; it starts False.
  ''' </summary>
  Public Shared _PornescUpdateLaInchidere As Boolean = False

  Private ModulDeschis As enum_ModululFerestrei

  Private Shared _InfoUser As Hashtable
  Private Shared singleUniqueInstance As frmWinDoc

  ''' <summary>
  ''' Data pretului de referinta
  ''' </summary>
  ''' <remarks></remarks>
  Public Shared DataPretRef As Date


#End Region

#Region "Itemi PRIVATI"


  ''' <summary>
  ''' Shared with nPas across all instances, not kept per form.
  ''' </summary>
  Public Shared pas As String
  Public Shared nPas As Integer

#End Region

#Region "BackgroundWorker"
  Private princ As GarneTo.ConstructPM.frmPrincipal

#End Region

#Region "Tick"

#End Region

End Class
