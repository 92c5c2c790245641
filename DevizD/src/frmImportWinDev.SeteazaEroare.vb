' Holds the import form's constructor, which opens the tab matching the import type, plus a result
' flag, a helper that flags a file row as failed, and fixed column positions for reading text
' lines.
#Region " Imports "

Option Explicit On

Imports System.Data.OleDb

Imports Ionic.Zip

Imports CarlosAg.ExcelXmlWriter

#End Region

Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

#Region "Membri"

    Private _dtStructuraDecontare As New DataTable("Structura")
    Public arrDevize As New ArrayList
    Private _raspunsErrImportWinDev As Boolean = False

#End Region

#Region "Constructor"

    Public Sub New(ByVal codStructura As Long, ByVal tipImport As frmImportWinDev.tipImportWinDev)
        InitializeComponent()
        _codStructura = codStructura
        _tipImport = tipImport
        ' Any import type other than the two handled cases leaves the tab control on its designer
        ' default.
        Select Case _tipImport
            Case frmImportWinDev.tipImportWinDev.oferte
                tabImportWinDev.SelectedTab = pagImportDevizeOferte
            Case frmImportWinDev.tipImportWinDev.situatiiplata
                tabImportWinDev.SelectedTab = pagImportSituatiiPlata
        End Select
    End Sub

#End Region

#Region "Proprietati"

    Public Property raspunsErrImportWinDev() As Boolean
        Get
            Return _raspunsErrImportWinDev
        End Get
        Set(ByVal value As Boolean)
            _raspunsErrImportWinDev = value
        End Set
    End Property

#End Region

#Region "Metode"

    Private Sub seteazaEroare(ByRef row As dsImportWinDev.FisierRow, ByVal mesaj As String)
        ' The message goes into RowError, and the Eroare column is set inside BeginEdit/EndEdit so
        ' the change is committed as one edit.
        row.RowError = mesaj
        row.BeginEdit()
        row.Item("Eroare") = True
        row.EndEdit()
    End Sub

#End Region

#Region "Variabile Globale"

    Private _matDinLista_confISDP As Boolean = True
    Private _dtResurseAdaugate As New dsImportWinDev.ResursaAdaugataDataTable

    Private _index As PozitieElement = New PozitieElement(5, 3)
    Private _simbol As PozitieElement = New PozitieElement(12, 13)
    Private _colectia As PozitieElement = New PozitieElement(25, 2)
    Private _um As PozitieElement = New PozitieElement(34, 7)
    Private _cantitate As PozitieElement = New PozitieElement(41, 12)
    Private _pu As PozitieElement = New PozitieElement(53, 14)
    Private _material As PozitieElement = New PozitieElement(68, 14)
    Private _manopera As PozitieElement = New PozitieElement(82, 12)
    Private _utilaj As PozitieElement = New PozitieElement(94, 13)
    Private _transport As PozitieElement = New PozitieElement(107, 12)
    Private _total As PozitieElement = New PozitieElement(119, 13)

    ''' <summary>
    ''' The name spans from the index start to the end of the quantity field, for example start 5
    ''' and length 41 + 12 - 5 = 48.
    ''' </summary>
    Private _denumire As PozitieElement = New PozitieElement(_index.IndexInceput, _cantitate.IndexInceput + _cantitate.Lungime - _index.IndexInceput)
    ''' <summary>
    ''' The chapter name starts at 34 + 7 - 2 = 39, two characters before the unit field ends, and
    ''' is given length -1.
    ''' </summary>
    Private _denumireCapitol As PozitieElement = New PozitieElement(_um.IndexInceput + _um.Lungime - 2, -1)

    Private htblInvImportate As New Hashtable
    ''' <summary>
    ''' Both "previous" markers start at -1 until the code sets them.
    ''' </summary>
    Private _poz_SF_Anterior As Int64 = -1
    Private _codDevizAnterior As Long = -1

#End Region

End Class
