' Holds state shared by all parts of this class: an index expression, the parent code for cloned
' structures and one shared column table per resource kind.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Interaction
Imports DataSourceComponents
Imports FormatareControale

Partial Public Class utilListePreturi_2012
    ''' <summary>
    ''' Yields 1 if any of the four indices is null or zero, else the CAEN ratio over the total
    ''' ratio; e.g. CAEN 100→110, total 100→105 give 1.1/1.05 ≈ 1.048.
    ''' </summary>
    Private Const ExpresieIndiceActualizareCAENSetataDinCod As String = "IIF((Decontare_IndiceTotalOferta IS NULL OR Decontare_IndiceTotalOferta=0) OR (Decontare_IndiceCAENOferta IS NULL OR Decontare_IndiceCAENOferta=0) OR (Decontare_IndiceTotalDecont IS NULL OR Decontare_IndiceTotalDecont=0) OR (Decontare_IndiceCAENDecont IS NULL OR Decontare_IndiceCAENDecont=0);1; (Decontare_IndiceCAENDecont/Decontare_IndiceCAENOferta)/(Decontare_IndiceTotalDecont/Decontare_IndiceTotalOferta))"
    Private Const versiuneXMLMeniuBazaPretCompatibil As String = "387"
    ''' <summary>
    ''' DuplicareStructura passes this as the parent code of every clone.
    ''' </summary>
    Public Const codParinteStructuriClonate As Long = -50000000
    Private Shared _dtTabele As New dsLista_2012.TabeleDataTable
    Private Shared dtColoaneMaterial As New dsLista_2012.MeniuListaResDataTable
    Private Shared dtColoaneManopera As New dsLista_2012.MeniuListaResDataTable
    Private Shared dtColoaneUtilaj As New dsLista_2012.MeniuListaResDataTable
    Private Shared dtColoaneTransport As New dsLista_2012.MeniuListaResDataTable
    Private Shared dtColoaneFraht As New dsLista_2012.MeniuListaResDataTable
    Private Shared dtColoaneBeneficiar As New dsLista_2012.MeniuListaResDataTable
End Class
