Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports GarneTo.Utilitare
Imports ConstanteAplicatie
Imports DevizD.Constante
Imports System.Exception
Imports System.Math
Imports TreeSort
Imports System.Security.Cryptography
Imports DevizD.ConstantePath
Imports DevizD.ConstanteReportDeviz
Imports DevizD.ConstanteMesaje
Imports System.ComponentModel
Imports System.Threading.Thread
Imports DevizD.UserPermission
Imports Microsoft.Office.Core
Imports DevizD.UserControl_Cautare
Imports DevizD.ConstantaExceptii
Imports System.Diagnostics.Process
Imports DevizD.ConstanteTipDecont
Imports ConstructPM.Clase.Interfete
Imports DevizD.clsGeneralDeviz
Imports DevizD.Constante_CAEN
Imports GarneTo.Utilitare.TextBoxCurrency
Imports DevizD.Constante_Grafic
Imports System.ComponentModel.TypeDescriptor
Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Designer"

    'Decont Actualizari

#End Region


End Class
