' Declares shared fields on the form class, so one flag and two lists are held by the class itself
' and seen by every form instance.
Imports System
Imports PMClase
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class frmModificaActivitate
    Inherits System.Windows.Forms.Form

    Public Shared deplasat As Boolean = False
    ''' <summary>
    ''' Both lists are untyped ArrayLists, so their items come back as Object and callers must cast
    ''' them.
    ''' </summary>
    Public Shared idActModificate As ArrayList = New ArrayList()
    Public Shared celuleModificate As ArrayList = New ArrayList()

End Class
