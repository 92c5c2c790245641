#Region "Imports"
Imports System.Data.SqlClient
Imports System.Object
Imports DevizGeneral
Imports System.IO.Path
Imports Microsoft.Office.Interop
Imports ClipboardValues.ClipboardValues
Imports GarneTo.PreturiConstructii
Imports GarneTo.Extensions.ControlExtensions
#End Region

Partial Public Class frmLista_2012
	Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

End Class
