' Declares the designer controls and the private state fields of a partial Windows Forms class. No
' methods appear here, so how each field is filled and read is decided elsewhere in the class.
' Option Compare Text makes string =, <>, Like and InStr comparisons in this file ignore case, so
' text matches written here are not case-sensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports DevizGeneral
Imports system.data.oledb
Imports ConstructPM
Imports System.io
Imports GarneTo.FormatareControale

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on each control lets methods in the class attach handlers with Handles clauses.
    ''' Assigning a new control to one of these fields moves those handlers from the old control to
    ''' the new one.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tbConsumUtOferta As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents txtFraht As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblFraht As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cboMonedaFraht As System.Windows.Forms.ComboBox
    Friend WithEvents lblMonedaFraht As System.Windows.Forms.Label
    Friend WithEvents cboGrupeMateriale As System.Windows.Forms.ComboBox
    Friend WithEvents lblGrupaMateriale As System.Windows.Forms.Label
    Friend WithEvents cbModificaSurse As System.Windows.Forms.CheckBox
    Friend WithEvents ckbVagonabil As System.Windows.Forms.CheckBox
    Friend WithEvents txtSimbolEchipament As System.Windows.Forms.TextBox
    Friend WithEvents lblSimbol As System.Windows.Forms.Label

#Region "Declaratii generale"

    Private _sursa As enum_Sursa

    Private _sursaEditor As enum_SursaEditorResurse

#End Region

#Region "Proprietati"




    ' pentru utilaje

    Private _tblFisaTehnica As DataTable
    Private _tblUM As DataTable
    Private _tblFurnizori As DataTable
    Private _tblCOR As DataTable
    Private _tblCOR2 As DataTable
    Private _tblTipAuto As DataTable

    ''' <summary>
    ''' A typed table from the dsEchipamente dataset, so its rows expose the EchipamenteAtasate
    ''' columns as typed members instead of being looked up by column name.
    ''' </summary>
    Private _dtEchip As dsEchipamente.EchipamenteAtasateDataTable

    Private _poz As Long

    ''' <summary>
    ''' As a field, this keeps a reference to the frmResurse instance for as long as this form
    ''' lives.
    ''' </summary>
    Private parinte As frmResurse

#End Region
    'Determina daca sa se preia preturile noi la update

    Friend Const MesajCodExDuplicat As String = "Codul ales exista in baza de date. Continuam cu acest cod? " & vbCrLf & _
                                                "Puteti alege alt cod cu ajutorul butonului de sugestie."

#Region "EVENIMENTE SI DELEGATURI"


#Region "Preluare echipamente"

    Private _denumireEchipamentInitiala As String
    Private _umEchipamentInitial As String
    Private _denumireFurnizorEchipamentInitial As String
    Private _frmEchipamenteAtasate As frmAtasareEchipamente
#End Region


#Region "Utilaje"
    ''' <summary>
    ''' Long fields read 0 until assigned, so code reading these indexes and codes sees 0 before any
    ''' value is set.
    ''' </summary>
    Private _indexPretRefUt As Long
    Private _codUtilaj As Long

#End Region



    ''' <summary>
    ''' The price is held as a String rather than a number, so any arithmetic on it must parse it
    ''' first.
    ''' </summary>
    Private _pret As String
    Private _monedaM As String

    Private _tblListeAnexe As DataTable
    Private _tblCAEN As DataTable
    Private _tblCategUtilaje As DataTable
    Private _tblCategTransport As DataTable
    Private _tblCategEchipamente As DataTable
    Private _tblCategMijTransport As DataTable


#Region "Manopera"

    Private _indexPretReferintaMan As Long
    Private _codManopera As Long

#End Region

#Region "Transport"

    Private _codTransport As Long
    Private _indexPretReferintaTransport As Long

#End Region

#End Region

End Class
