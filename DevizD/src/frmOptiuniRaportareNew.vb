Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare.DataGridViewExport
Imports System.Windows.Forms

Partial Public Class frmOptiuniRaportareNew

    ' pentru popularea tabelulelor

    ' defineste structura
    Private _codStructura As Long

    Private _dtOptiuniPrototip As DataTable

    ' tabelul implicit

    ' constante
    Public Const ExtensieRap As String = "'.rpt','.xls'"

    ' care opotiune e selectata
    Private _Opt As OptiuniStructura

    ' componenta curent lucrata

    ' daca e modificare interna in dgvPrototip

    Public _fReportViewer As Garneto.ReportTools.frmReportViewer

    ''' <summary>
    ''' same prefix the dgvOptiuniAntet column names carry, e.g. dgcolVizibil
    ''' </summary>
    Private Const PrefixCol As String = "dgcol"

    ''' <summary>
    ''' private, so only this class can raise or handle it
    ''' </summary>
    Private Event activareBtnApply As activareBtnApplyEventHandler

End Class
