' Gives every grid on the form's pages (units of measure, recap indices, partners, technical
' sheets, external documents, transport categories, footnotes, search keys, filter criteria,
' parameters, reports) a shared look, and moves between those pages through the PaginaInitiala
' enum. The constructor builds the designer controls, styles them in formatareGrid, then stores
' the start page and the return-values flag. FereastraSelectata maps the selected tab to an enum
' value and back, and the fields below hold per-page tables and row lists. Option Compare Text
' makes string "=" case-insensitive, which includes the tab-name checks in FereastraSelectata.
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so there is one flag for every instance of the form; each new form resets it to
    ''' False in formatareGrid, and that also changes the value seen by any form already open.
    ''' </summary>
    Private Shared _aratDialog As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first because formatareGrid reads the designer-created grids
    ''' and columns, which are Nothing before it runs.
    ''' </summary>
    Public Sub New(ByVal paginaStart As PaginaInitiala, ByVal cuReturnValori As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Formatting runs before the start page and flag are stored, so those assignments do not
        ' depend on styling.
        formatareGrid()
        _lastWindowVisited = paginaStart
        _returnValori = cuReturnValori
    End Sub

    ''' <summary>
    ''' For each page, the grid first gets the common FormateazaDataGridViewExport formatting, then
    ''' chosen columns get CuloareFundalTabeleEditabil as their own back colour; dgvParametrii gets
    ''' only the common formatting. In DataGridView style inheritance a column's DefaultCellStyle
    ''' overrides the grid default but is overridden by row and alternating-row styles.
    ''' </summary>
    Private Sub formatareGrid()

        ' Reset on every construction, not only on the first.
        _aratDialog = False

        '#Region "Fisiere - Unitati de masura"

        BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        ' This must come before the column colours so that a grid-level style it applies cannot be
        ' taken for the column-level setting.
        SetariFormatare.FormateazaDataGridViewExport(dgvUM)
        dgcolDenumireUM.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolSimbolUM.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        'End Region

        '#Region "Fisiere - Indici recapitulatie"

        SetariFormatare.FormateazaDataGridViewExport(dgvIndiciRecapitulatie)
        ' For the indices grid, the value column and the six Aplicat columns get the highlight
        ' colour.
        dgcolValoareIndiceRecapitulatie.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        dgcolAplicatMaterial.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAplicatManopera.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAplicatUtilaj.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAplicatTransport.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAplicatGreutateMateriale.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAplicatOreManopera.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        'End Region

        '#Region "Fisiere - Parteneri"
        SetariFormatare.FormateazaDataGridViewExport(dgvParteneri)
        dgcolDenumirePartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAdresaPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAtributePartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolBancaPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolCNPContactPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolCodFiscalPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolCodPostalPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolContPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolContactPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolEmailPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolFaxPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolLocalitatePartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolMobilPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolRegComPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolTelefonPartener.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        'End Region

        '#Region "Fisiere - Fise tehnice"
        SetariFormatare.FormateazaDataGridViewExport(dgvFiseTehnice)
        dgcolcodColectieFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolDenumireFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAlteFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolAltePrFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolConditiiGFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolConditiiGPrFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolConditiiSFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolConditiiSPrFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolParametriiFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolParametriiPrFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolSpecificatiiFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolSpecificatiiPrFisa.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        'End Region

        '#Region "Fisiere - Documente externe"
        SetariFormatare.FormateazaDataGridViewExport(dgvDocumenteExterne)
        dgcolcodColectieDocument.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolTitluDocument.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolCaleDocument.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        'End Region

        '#Region "Fisiere - Categorie mijloace de transport"
        SetariFormatare.FormateazaDataGridViewExport(dgvCategMijlTr)
        dgcolDenumireAuto.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        'End Region

        '#Region "Fisiere - Note subsol"
        SetariFormatare.FormateazaDataGridViewExport(dgvNoteSubsol)
        dgcolDenumireNota.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        ' The note text box beside the footnote grid gets the same colour and the table font, so
        ' it matches the grid cells.
        rtbNota.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        rtbNota.Font = SetariFormatare.FontTabele

        'End Region

        '#Region "Fisiere - Chei cautare"
        SetariFormatare.FormateazaDataGridViewExport(dgvCheiCautare)
        dgcolCheieCautare.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        'End Region

        '#Region "Fisiere - Criterii filtrare"
        SetariFormatare.FormateazaDataGridViewExport(dgvCriteriiFiltrare)
        dgcolNumeFiltrare.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        'End Region

        '#Region "Fisiere - Parametrii"
        SetariFormatare.FormateazaDataGridViewExport(dgvParametrii)
        'End Region

        ' #Region "Fisiere - Rapoarte"
        SetariFormatare.FormateazaDataGridViewExport(dgvRapoarte)
        dgcolDescriereRapoarte.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        ' #End Region

    End Sub

#Region "Pe EDIT"

    ''' <summary>
    ''' Declared WithEvents, so any "Handles _gridSelectat.*" handler follows whichever grid is
    ''' assigned here; while it is Nothing, no such handler fires.
    ''' </summary>
    Private WithEvents _gridSelectat As DataGridView

#End Region

#Region "IdentificareDevizSelectat"

    ''' <summary>
    ''' Plain Object pass-through with no checks; any value, Nothing included, is stored and
    ''' returned unchanged.
    ''' </summary>
    Public Property codFisaTehnica() As Object
        Get
            Return _codFisatehnica
        End Get
        Set(ByVal Value As Object)
            _codFisatehnica = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pass-through pattern as codFisaTehnica: it stores any Object with no conversion.
    ''' </summary>
    Public Property Partener() As Object
        Get
            Return _partener
        End Get
        Set(ByVal Value As Object)
            _partener = Value
        End Set
    End Property

#End Region

#Region "PaginaInitiala"

    ''' <summary>
    ''' Each member matches one tab in both the getter and the setter of FereastraSelectata; a
    ''' member or tab added without a branch in both makes them throw.
    ''' </summary>
    Public Enum PaginaInitiala
        UM
        IndiciRecapitulatii
        Parteneri
        FiseTehnice
        DocumenteExterne
        CategMijlTr
        NoteSubsol
        CheiCautare
        CriteriiFiltrare
        Parametrii
        Rapoarte
    End Enum
    ''' <summary>
    ''' The getter compares the selected tab's Name with each page's Name. The setter records the
    ''' value in FereastraAnterioara, clears the selection, then selects the matching page.
    ''' </summary>
    Private Property FereastraSelectata() As PaginaInitiala
        Get
            ' An empty selection reads as UM, and that includes the moment inside the setter after
            ' the selection is cleared and before the new tab is set.
            If IsNothing(TabControl1.SelectedTab) Then
                Return PaginaInitiala.UM
            Else
                Dim NumeTab As String = TabControl1.SelectedTab.Name
                If NumeTab = tpUM.Name Then
                    Return PaginaInitiala.UM
                ElseIf NumeTab = tpParteneri.Name Then
                    Return PaginaInitiala.Parteneri
                ElseIf NumeTab = tpIndiciRecapitulatie.Name Then
                    Return PaginaInitiala.IndiciRecapitulatii
                ElseIf NumeTab = tpFiseTehnice.Name Then
                    Return PaginaInitiala.FiseTehnice
                ElseIf NumeTab = tpDocumenteExterne.Name Then
                    Return PaginaInitiala.DocumenteExterne
                ElseIf NumeTab = tpCategMijlTr.Name Then
                    Return PaginaInitiala.CategMijlTr
                ElseIf NumeTab = tpNoteSubsol.Name Then
                    Return PaginaInitiala.NoteSubsol
                ElseIf NumeTab = tpCheiCautare.Name Then
                    Return PaginaInitiala.CheiCautare
                ElseIf NumeTab = tpCriteriiFiltrare.Name Then
                    Return PaginaInitiala.CriteriiFiltrare
                ElseIf NumeTab = tpParametrii.Name Then
                    Return PaginaInitiala.Parametrii
                ElseIf NumeTab = tpRapoarte.Name Then
                    Return PaginaInitiala.Rapoarte
                Else
                    ' Reached for a tab page on TabControl1 that has no branch above.
                    Throw New Exception("Tab neprevazut: " & TabControl1.SelectedTab.Name)
                End If
            End If
        End Get
        Set(ByVal Value As PaginaInitiala)
            ' Recorded before the tab changes, so it holds the requested value even when the
            ' Select Case below throws.
            FereastraAnterioara = Value
            ' Clearing the selection first means the assignment below always changes the selected
            ' tab. Selection handlers therefore run even when the requested page was already
            ' selected. Mono hides the page left only when another is selected, not when the
            ' selection is cleared, so that page is hidden first (Control.Hide: Mono's
            ' TabPage.Visible does nothing); it shows again if it is the one selected below.
            If TabControl1.SelectedTab IsNot Nothing Then TabControl1.SelectedTab.Hide()
            TabControl1.SelectedTab = Nothing

            Select Case Value
                Case PaginaInitiala.UM
                    TabControl1.SelectedTab = tpUM
                Case PaginaInitiala.IndiciRecapitulatii
                    TabControl1.SelectedTab = tpIndiciRecapitulatie
                Case PaginaInitiala.Parteneri
                    TabControl1.SelectedTab = tpParteneri
                Case PaginaInitiala.FiseTehnice
                    TabControl1.SelectedTab = tpFiseTehnice
                Case PaginaInitiala.DocumenteExterne
                    TabControl1.SelectedTab = tpDocumenteExterne
                Case PaginaInitiala.CategMijlTr
                    TabControl1.SelectedTab = tpCategMijlTr
                Case PaginaInitiala.NoteSubsol
                    TabControl1.SelectedTab = tpNoteSubsol
                Case PaginaInitiala.CheiCautare
                    TabControl1.SelectedTab = tpCheiCautare
                Case PaginaInitiala.CriteriiFiltrare
                    TabControl1.SelectedTab = tpCriteriiFiltrare
                Case PaginaInitiala.Parametrii
                    TabControl1.SelectedTab = tpParametrii
                Case PaginaInitiala.Rapoarte
                    TabControl1.SelectedTab = tpRapoarte
                Case Else
                    ' For a value outside the enum the previous tab has already been hidden and
                    ' the selection cleared, so no tab stays selected. Enum.ToString gives the
                    ' number for an undefined value: CType(42, PaginaInitiala) yields "Valoare
                    ' necunoscuta: 42".
                    Throw New Exception("Valoare necunoscuta: " & CType(Value, [Enum]).ToString)
            End Select
        End Set
    End Property

#End Region

#Region "Dataset-uri"

    ''' <summary>
    ''' Each page has a pair of tables: a tree source table and a content table. Indices and
    ''' parameters use typed tables, the other pages use plain DataTable, and reports have no tree
    ''' table. Field initializers run before the constructor body, so all of them exist before
    ''' InitializeComponent.
    ''' </summary>
    Dim dtTreeUm As New TreeViewSourceDataTable
    Dim dtUM As New DataTable

    Dim dtTreeIndiciRecapitulatie As New TreeViewSourceDataTable
    Dim dtIndiciRecapitulatie As New dsIndiciRecapitulatii.IndiciRecapitulatiiDataTable

    Dim dtTreeParteneri As New TreeViewSourceDataTable
    Dim dtParteneri As New DataTable

    Dim dtTreeFiseTehnice As New TreeViewSourceDataTable
    Dim dtFiseTehnice As New DataTable

    Dim dtTreeDocumenteExterne As New TreeViewSourceDataTable
    Dim dtDocumenteExterne As New DataTable

    Dim dtTreeCategMijlTr As New TreeViewSourceDataTable
    Dim dtCategMijlTr As New DataTable

    Dim dtTreeNoteSubsol As New TreeViewSourceDataTable
    Dim dtNoteSubsol As New DataTable

    Dim dtTreeCheiCautare As New TreeViewSourceDataTable
    Dim dtCheiCautare As New DataTable

    Dim dtTreeCriteriiFiltrare As New TreeViewSourceDataTable
    Dim dtCriteriiFiltrare As New DataTable

    Dim dtTreeParametri As New TreeViewSourceDataTable
    Dim dtParametri As New dsNormeCompuse.ParametriiNCDataTable

    Dim dtRapoarte As New DataTable

#End Region

#Region "Tabela Unitati de Masura"


#End Region

#Region "Tabela Indici recapitulatie - START"
    ''' <summary>
    ''' Worked out once per instance when the form is built, with Demo always passed. The subfolder
    ''' text is appended directly with no separator, so a parent folder of "D:\Baze\" gives
    ''' "D:\Baze\GarneTo-Date\Alte fisiere", and the parent must end with "\".
    ''' </summary>
    Dim DirectorFisiere As String = FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(clsDrepturiAplicatie.drepturiAplicatie.Demo) & "GarneTo-Date\Alte fisiere"

    ''' <summary>
    ''' Starts empty for each new form; Friend, so other code in the same assembly can read and
    ''' change it.
    ''' </summary>
    Friend _coduriIndiciAdaugati As String = String.Empty
    ''' <summary>
    ''' Starts at -1 rather than 0 for each new form.
    ''' </summary>
    Friend _NivelTreeIndiciRecapitulatie As Int64 = -1

    ''' <summary>
    ''' Holds typed index rows, not copies of their values, so the rows stay tied to the table they
    ''' came from.
    ''' </summary>
    Friend lstDetaliiIndice As New List(Of dsIndiciRecapitulatii.IndiciRecapitulatiiRow)

    ''' <summary>
    ''' Three row lists: typed index rows, untyped DataRow items for technical sheets, and typed
    ''' parameter rows. Each starts empty per instance.
    ''' </summary>
    Dim clbIR As New List(Of dsIndiciRecapitulatii.IndiciRecapitulatiiRow)
    Dim clbFT As New List(Of DataRow)
    Dim clbP As New List(Of dsNormeCompuse.ParametriiNCRow)

#End Region


#Region "Tabela Parametrii - START"

    ''' <summary>
    ''' Starts empty for each new form; it is the parameters counterpart of _coduriIndiciAdaugati.
    ''' </summary>
    Dim _parametriAdaugati As String = String.Empty
#End Region

End Class
