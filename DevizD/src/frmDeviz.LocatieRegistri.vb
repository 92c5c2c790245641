' Gives each editor type the sub-path under which its totals are kept, and gives read-only access
' to the form's settings location. Its shared fields hold one state for every frmDeviz form.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports DevizGeneral
Imports ProprietatiFormSetariFormula
Imports ProprietatiFormImportCladiri
Imports ProprietatiValuta
Imports DevizD.m
Imports ExprParser.ExpressionParser
Imports FormatareControale.NumberTextBox
Imports System.Data.DataTable
Imports System.Drawing.Printing
Imports FormatareControale.formule
Imports ProprietatiFormEditConstanteDevizGeneral
Imports ICSharpCode.SharpZipLib.Zip
Imports ComparativInvestitii
Imports DevizD.ProprietatiDeviz
Imports FormatareControale.CalculTotaluriDVZ
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports FormatareControale
Imports ProprietatiFormResursa
Imports CommonControls
Imports CarlosAg.ExcelXmlWriter
Imports DevizD.ProprietatiRubrica
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Valuta
Imports DevizD.m.ConstructieDeviz
Imports SDU = DevizD.SetariDeviz.SetariUtilizator
Imports frs = DevizD.frmSelectareGridFisiereImportCladiri

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "variabile"

    ''' <summary>
    ''' Shared list of form instances, one list for all frmDeviz forms.
    ''' </summary>
    Shared _mInstances As List(Of frmDeviz) = New List(Of frmDeviz)

    ''' <summary>
    ''' Created once when the type loads, so every form sees the same table.
    ''' </summary>
    Public Shared _dtCapTabel As New DataTable

    ''' <summary>
    ''' Assigning Nothing to a Date gives Date.MinValue.
    ''' </summary>
    Private Shared _dataDeschidereAnterioaraRaport As Date = Nothing

#End Region

    Public Shared ReadOnly Property getLocatieRegistriTotaluri(ByVal tip As enum_TipEditor) As String
        Get
            ' Each suffix begins with a backslash so it can be appended to a base path; Deviz and
            ' Ofertare share one, so Deviz returns "\Totaluri Ofertare".
            Select Case tip
                Case enum_TipEditor.Antemasuratoare
                    Return "\Totaluri Antemasuratoare"
                Case enum_TipEditor.Ofertare, enum_TipEditor.Deviz
                    Return "\Totaluri Ofertare"
                Case enum_TipEditor.Decontare
                    Return "\Totaluri Decontare"
                Case enum_TipEditor.BazaDePret
                    Return "\Totaluri Baza de pret"
            End Select
            ' Any value with no Case falls through the Select and throws, naming that value in the
            ' message.
            Throw New Exception("tip necunoscut: " & tip.ToString())
        End Get
    End Property

    ''' <summary>
    ''' Read-only, so callers cannot change the location through this property.
    ''' </summary>
    Public ReadOnly Property LocatieRegistriSetari() As String
        Get
            Return _locatieRegistriSetari
        End Get
    End Property

End Class
