' Holds the setup part of a form that shows reference data on nine tabs: euro rates, CAEN indices,
' ITPC, fuel and energy prices, average salary, work categories, CPV and coefficient sets. The
' constructor formats every grid, selects the requested tab and records whether a double-click
' should return a value. setup then removes every other tab in that return mode and loads the
' selected tab through fillIfEmpty. fillIfEmpty fills a page's tree and grid only on its first
' visit. Option Compare Text makes every tab-name comparison below case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.NumarAzi
Imports GarneTo.Utilitare.Mesaje
Imports GarneTo.Utilitare.DataGridViewExport
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports System.Collections.Generic
Imports Microsoft.Office.Interop

Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

#Region " Datatables specifice formularului "



    'datatables care vor fi completate in forma curenta
    '-------------------------------------------------------------------------------------------------------
    Private WithEvents _dtTreeCursEuro As New TreeViewSourceDataTable
    ''' <summary>
    ''' Most tabs pair a TreeViewSourceDataTable for the tree with a plain DataTable for the grid.
    ''' WithEvents lets this class handle their events.
    ''' </summary>
    Private WithEvents _dtCursEuro As New DataTable("CursEuro")


    Private WithEvents _dtTreeCAEN As New TreeViewSourceDataTable
    Private WithEvents _dtGridCAEN As New DataTable("dtGridCAEN")

    Private WithEvents _dtTreeITPC As New TreeViewSourceDataTable
    Private WithEvents _dtITPC As New DataTable("dtITPC")

    Private WithEvents _dtTreePretCarburant As New TreeViewSourceDataTable
    Private WithEvents _dtPretCarburant As New DataTable("dtPretCarburant")

    Private WithEvents _dtTreePretEnergie As New TreeViewSourceDataTable
    Private WithEvents _dtPretEnergie As New DataTable("PretEnergie")

    Private WithEvents _dtTreeSalariuMediu As New TreeViewSourceDataTable
    Private WithEvents _dtSalariuMediu As New DataTable("SalariuMediu")

    Private _dtCategoriiLucrari As New DataTable("CategoriiLucrari")

    Private _dtCPV As New DataTable("CPV")
    Private WithEvents _dtTreeSetCoeficienti As New TreeViewSourceDataTable
    Private WithEvents _dtSetCoeficienti As New DataTable("SetCoeficienti")

#End Region

#Region " Data View-uri specifice formularului "


    ''' <summary>
    ''' Each view wraps a table declared earlier in this file, so that table already exists when the
    ''' view is built; sorting and filtering through a view leave the table's rows untouched.
    ''' </summary>
    Private _dvwCursEuro As New DataView(_dtCursEuro)
    Private _dvwCAEN As New DataView(_dtGridCAEN)
    Private _dvwITPC As New DataView(_dtITPC)
    Private _dvwPretCarburant As New DataView(_dtPretCarburant)
    Private _dvwPretEnergie As New DataView(_dtPretEnergie)
    Private _dvwSalariuMediu As New DataView(_dtSalariuMediu)
    Private _dvwCategoriiLucrari As New DataView(_dtCategoriiLucrari)
    Private _dvwCPV As New DataView(_dtCPV)
    Private _dvwSetCoeficienti As New DataView(_dtSetCoeficienti)

    Private _listaDatePreturiDeSters As New List(Of Date)
#End Region

#Region " Proprietati "
    ''' <summary>
    ''' Filter texts start empty, so no filter applies until one is typed.
    ''' </summary>
    Private strFiltruDenumire As String = String.Empty
    Private strFiltruCuvCheie As String = String.Empty
    Private strFiltruValoare As String = String.Empty
    Friend _lunaExportDC As Boolean = False
#End Region


#Region " Taguri "

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because formatareGrid and the Pagina setter both use
    ''' designer controls. _returnValori keeps the flag for setup, which later prunes the tabs.
    ''' </summary>
    Public Sub New(ByVal paginaInitiala As frmComponenteVariabile.TipPagina, ByVal ResultOnDoubleClick As Boolean)

        ' Acest apel este cerut de Windows Form Designer.
        InitializeComponent()
        BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        formatareGrid()
        Pagina = paginaInitiala

        ' Adăugaţi orice cod de iniţializare după apelul InitializeComponent()
        _returnValori = ResultOnDoubleClick

        ' Retry marks a double-click as a value pick in return mode; None keeps the form open in
        ' normal browsing.
        If ResultOnDoubleClick Then
            DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry
        Else
            DialogResultOnDoubleClick = Windows.Forms.DialogResult.None
        End If

    End Sub

    ''' <summary>
    ''' Applies the shared export formatting to all nine grids, one call per tab.
    ''' </summary>
    Private Sub formatareGrid()
        SetariFormatare.FormateazaDataGridViewExport(dgvCursEuro)
        SetariFormatare.FormateazaDataGridViewExport(dgvIndiciCAEN)
        SetariFormatare.FormateazaDataGridViewExport(dgvITPC)
        SetariFormatare.FormateazaDataGridViewExport(dgvPretCarburant)
        SetariFormatare.FormateazaDataGridViewExport(dgvPretEnergie)
        SetariFormatare.FormateazaDataGridViewExport(dgvSalariuMediu)
        SetariFormatare.FormateazaDataGridViewExport(dgvCategoriiLucrari)
        SetariFormatare.FormateazaDataGridViewExport(dgvCpv)
        SetariFormatare.FormateazaDataGridViewExport(dgvSetCoeficienti)
    End Sub

    ''' <summary>
    ''' In return mode only the tab chosen through Pagina remains, so the caller cannot move to
    ''' another data set. Every page is cast to TabPageFilled, so each tab page must be of that
    ''' type.
    ''' </summary>
    Private Sub setup()
        If _returnValori Then
            Dim selectedPage As TabPageFilled = CType(TabControl1.SelectedTab, TabPageFilled)
            For Each pagina As TabPageFilled In TabControl1.TabPages
                If pagina IsNot selectedPage Then TabControl1.TabPages.Remove(pagina)
            Next
        End If
        ' Records the starting tab as the previously selected one before loading its data.
        _tabAnteriorSelectat = CType(TabControl1.SelectedTab, TabPageFilled)
        fillIfEmpty(CType(TabControl1.SelectedTab, TabPageFilled))

    End Sub

    ''' <summary>
    ''' The Filled flag makes loading lazy and one-time per page. The categories and CPV pages have
    ''' no tree. The coefficient-set page builds its tree with fillTreeSetCoeficienti instead of
    ''' fillTreeData. A page whose name matches no case is still marked filled.
    ''' </summary>
    Private Sub fillIfEmpty(ByRef pagina As TabPageFilled)
        If Not pagina.Filled Then
            Select Case pagina.Name
                Case tpCursEuro.Name
                    fillTreeData(trvCursEuro, "CursEuro", _dtTreeCursEuro)
                    fillCursEuro()
                Case tpICAEN.Name
                    fillTreeData(trvICAEN, "IndiceCAEN", _dtTreeCAEN)
                    fillGridICAEN()
                Case tpITPC.Name
                    fillTreeData(trvITPC, "IndiceTotal", _dtTreeITPC)
                    fillITPC()
                Case tpPretCarburant.Name
                    fillTreeData(trvPretCarburant, "PretCarburant", _dtTreePretCarburant)
                    fillPretCarburant()
                Case tpPretEnergie.Name
                    fillTreeData(trvPretEnergie, "PretEnergieElectrica", _dtTreePretEnergie)
                    fillPretEnergie()
                Case tpSalariuMediu.Name
                    fillTreeData(trvSalariuMediu, "SalariuMediu", _dtTreeSalariuMediu)
                    fillSalariuMediu()
                Case tpCategoriiLucrari.Name
                    fillCategoriiLucrari()
                Case tpCpv.Name
                    fillCPV()
                Case tpSetCoeficienti.Name
                    fillTreeSetCoeficienti(trvSetCoeficienti, "SetCoeficienti", _dtTreeSetCoeficienti)
                    fillSetCoeficienti()

            End Select

            ' The flag is set only after the fill calls return. If one of them throws, the page
            ' stays unfilled and is reloaded on its next visit.
            pagina.Filled = True
        End If
    End Sub

    ''' <summary>
    ''' The getter maps the selected tab's name back to the enum. If the name matches no case, the
    ''' getter ends without Return and yields the default TipPagina value.
    ''' </summary>
    Private Property Pagina() As TipPagina
        Get
            Select Case (TabControl1.SelectedTab.Name)
                Case tpCursEuro.Name
                    Return frmComponenteVariabile.TipPagina.CursEuro
                Case tpICAEN.Name
                    Return frmComponenteVariabile.TipPagina.ICAEN
                Case tpITPC.Name
                    Return frmComponenteVariabile.TipPagina.ITPC
                Case tpPretCarburant.Name
                    Return frmComponenteVariabile.TipPagina.PretCarburant
                Case tpPretEnergie.Name
                    Return frmComponenteVariabile.TipPagina.PretEnergie
                Case tpSalariuMediu.Name
                    Return frmComponenteVariabile.TipPagina.SalariuMediu
                Case tpCategoriiLucrari.Name
                    Return frmComponenteVariabile.TipPagina.CategoriiLucrari
                Case tpCpv.Name
                    Return frmComponenteVariabile.TipPagina.CPV
                Case tpSetCoeficienti.Name
                    Return frmComponenteVariabile.TipPagina.SetCoeficienti
            End Select
        End Get
        Set(ByVal value As TipPagina)
            ' A value outside the listed cases leaves the selected tab as it was.
            Select Case value
                Case TipPagina.CursEuro
                    TabControl1.SelectedTab = tpCursEuro
                Case TipPagina.ICAEN
                    TabControl1.SelectedTab = tpICAEN
                Case TipPagina.ITPC
                    TabControl1.SelectedTab = tpITPC
                Case TipPagina.PretCarburant
                    TabControl1.SelectedTab = tpPretCarburant
                Case TipPagina.PretEnergie
                    TabControl1.SelectedTab = tpPretEnergie
                Case TipPagina.SalariuMediu
                    TabControl1.SelectedTab = tpSalariuMediu
                Case TipPagina.CategoriiLucrari
                    TabControl1.SelectedTab = tpCategoriiLucrari
                Case TipPagina.CPV
                    TabControl1.SelectedTab = tpCpv
                Case TipPagina.SetCoeficienti
                    TabControl1.SelectedTab = tpSetCoeficienti
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Moves the date picker to (X, Y) but shifts it left and up when it would overflow the
    ''' parent's client area. Example: with parent width 300, picker width 120 and X 250, toX =
    ''' max(250 + 120 − 300, 0) = 70, so the picker lands at X 180 and its right edge sits at 300.
    ''' With X 100, toX is 0 and the position is unchanged. If the picker is wider than the parent,
    ''' the new X becomes negative.
    ''' </summary>
    Private Sub pozitionareDtp(ByVal X As Integer, ByVal Y As Integer, ByVal parentControl As Control)
        Dim toX As Integer = Math.Max(X + PanDateTimePicker1.Width - parentControl.Width, 0)
        Dim toY As Integer = Math.Max(Y + PanDateTimePicker1.Height - parentControl.Height, 0)
        PanDateTimePicker1.Location = New Point(X - toX, Y - toY)
    End Sub


End Class
