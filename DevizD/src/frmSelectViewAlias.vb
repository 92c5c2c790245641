' Shows the aliases stored for one resource, lets the user add, rename and delete them, and copies
' a chosen alias into the alternative name of the row it came from. A form is bound either to a
' price-list window (frmLista, mode 1) or to an estimate window (frmDeviz, mode 2), and a shared
' list keeps at most one registered form per owner window. MySetup reads the owner grid's current
' row and chooses the alias table and the resource code from the open tab, or from the row's Tip
' and Sursa. It then fills the grid through fillGrid, and it runs on construction, on every
' activation, after each edit and when stepping to another owner row. Window position and size are
' restored from and saved to registry values under "\Alias". Option Compare Text makes string
' comparisons here, such as Sursa = "A" or sqls <> "", ignore case.
Option Compare Text
Imports data = GarneTo.Utilitare.utilDB
Imports optim = GarneTo.Utilitare.Optim
Imports ux = GarneTo.FormatareControale.clsFormatareCheckBox
Imports GarneTo.Utilitare

Public Class frmSelectViewAlias

#Region "Folosit pentru a limita la o singura instanta pentru fiecare lista/deviz, pe langa control la coada"
    ''' <summary>
    ''' Registry of the forms made through getInstance; each one is removed again when it starts
    ''' closing, so the next request builds a new form. A form created directly with New is not
    ''' added. The list is Shared, so it spans every owner window in the process.
    ''' </summary>
    Private Shared ListafrmSelectViewAlias As New List(Of frmSelectViewAlias)

    ''' <summary>
    ''' Looks for a registered form whose owner is this exact list window, comparing references with
    ''' Is rather than contents, and creates and registers one when none is found. Two calls with
    ''' the same window therefore return the same form. Forms built for an estimate keep _lista as
    ''' Nothing, so a Nothing argument would match the first of those instead of creating a new
    ''' form.
    ''' </summary>
    Public Shared Function getInstance(ByRef m_lista As frmLista) As frmSelectViewAlias
        Dim m_SelectViewAlias As frmSelectViewAlias = Nothing
        For Each m_SelectAlias As frmSelectViewAlias In ListafrmSelectViewAlias
            If m_SelectAlias._lista Is m_lista Then
                m_SelectViewAlias = m_SelectAlias
                Exit For
            End If
        Next
        If m_SelectViewAlias Is Nothing Then
            m_SelectViewAlias = New frmSelectViewAlias(m_lista)
            ListafrmSelectViewAlias.Add(m_SelectViewAlias)
        End If
        Return m_SelectViewAlias
    End Function
    ''' <summary>
    ''' Same lookup-or-create as the list overload, matched on the estimate window; forms built for
    ''' a price list keep _deviz as Nothing, so a Nothing argument matches the first of them.
    ''' </summary>
    Public Shared Function getInstance(ByRef m_deviz As frmDeviz) As frmSelectViewAlias
        Dim m_SelectViewAlias As frmSelectViewAlias = Nothing
        For Each m_SelectAlias As frmSelectViewAlias In ListafrmSelectViewAlias
            If m_SelectAlias._deviz Is m_deviz Then
                m_SelectViewAlias = m_SelectAlias
                Exit For
            End If
        Next
        If m_SelectViewAlias Is Nothing Then
            m_SelectViewAlias = New frmSelectViewAlias(m_deviz)
            ListafrmSelectViewAlias.Add(m_SelectViewAlias)
        End If
        Return m_SelectViewAlias
    End Function
    ''' <summary>
    ''' Tells the caller whether a registered form already exists for this list window without
    ''' creating one, using the same reference test as getInstance.
    ''' </summary>
    Public Shared Function isInstanced(ByVal lista As frmLista) As Boolean
        For Each m_SelectAlias As frmSelectViewAlias In ListafrmSelectViewAlias
            If m_SelectAlias._lista Is lista Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Estimate counterpart of the check above; a form counts only while it stays in the shared
    ''' list, that is until its FormClosing handler has run.
    ''' </summary>
    Public Shared Function isInstanced(ByVal m_deviz As frmDeviz) As Boolean
        For Each m_SelectAlias As frmSelectViewAlias In ListafrmSelectViewAlias
            If m_SelectAlias._deviz Is m_deviz Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Builds a form in price-list mode. The mode flag, the empty DataTable and the owner reference
    ''' are set before MySetup, because MySetup reads the owner's tab and grid and fillGrid clears
    ''' and fills _dtAlias; calling MySetup first would hit Nothing. The owner's selected tab must
    ''' have a current grid row at this point, since MySetup reads CurrentRow without checking it.
    ''' </summary>
    Public Sub New(ByRef m_frmLista As frmLista)
        Me.InitializeComponent()
        editorDinCareSaApelat = 1
        _dtAlias = New DataTable
        _lista = m_frmLista
        ' Only the columns defined on the grid are shown; query columns such as codResursa and
        ' codAliasResursa stay in the bound rows for the edit and delete handlers even when no
        ' grid column displays them.
        dgvAlias.AutoGenerateColumns = False
        Me.MySetup()
    End Sub
    ''' <summary>
    ''' Builds a form in estimate mode with the same ordering rule as the list constructor; the
    ''' estimate grid dgvCorpDeviz must have a current row because MySetup reads it unchecked.
    ''' </summary>
    Public Sub New(ByRef m_frmDeviz As frmDeviz)
        Me.InitializeComponent()
        editorDinCareSaApelat = 2
        _dtAlias = New DataTable
        _deviz = m_frmDeviz
        dgvAlias.AutoGenerateColumns = False
        Me.MySetup()
    End Sub
#End Region
#Region "Proprietati"
    Public ReadOnly Property Lista() As frmLista
        Get
            Return _lista
        End Get
    End Property
    Public ReadOnly Property Devizul() As frmDeviz
        Get
            Return _deviz
        End Get
    End Property
    ''' <summary>
    ''' Alias row picked by getLinieSelectata from _dtAlias. It is Nothing until a pick is made, and
    ''' it keeps the previous pick when a later attempt finds no current alias row.
    ''' </summary>
    Public ReadOnly Property LinieSelectata() As DataRow
        Get
            Return _linieSelectata
        End Get
    End Property
#End Region
#Region "Variabile"
    Private _lista As frmLista
    Private _deviz As frmDeviz
    ''' <summary>
    ''' Owner grid whose current row is the resource being handled; set by MySetup and by the add
    ''' and edit handlers, and moved by the next and previous buttons.
    ''' </summary>
    Private _dgv As DataGridView
    ''' <summary>
    ''' Which price-list tab MySetup last loaded; getLinieSelectata and the step buttons use it to
    ''' choose the typed row to read or write, so MySetup has to have run for the current tab first.
    ''' </summary>
    Private _tipResursa As enum_tabDeschisListaResurse
    ''' <summary>
    ''' Resource code whose aliases are shown or edited. MySetup and the add handler set it to the
    ''' looked-up source code, the edit handler to the codResursa of the chosen alias row, and the
    ''' step buttons and getLinieSelectata to an owner row's codResursa.
    ''' </summary>
    Private _codSursa As Int64
    ''' <summary>
    ''' Single table reused for every load; fillGrid clears and refills it, and the alias grid is
    ''' bound to its DefaultView.
    ''' </summary>
    Private _dtAlias As DataTable
    Private _linieSelectata As DataRow
#End Region
#Region "Evenimente butoanae Ok si Cancel"
    ''' <summary>
    ''' Closes without touching the owner row; an alias already applied by a double-click stays
    ''' applied.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the current alias to the owner row before closing, and sets DialogResult to OK so a
    ''' caller that opened the form with ShowDialog can read LinieSelectata afterwards.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        getLinieSelectata()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region
#Region "Mai Multe Evenimente"
    ''' <summary>
    ''' Owner mode: 1 when built for a price list, 2 when built for an estimate. Most handlers
    ''' branch on it to decide which owner form, grid and typed row they use.
    ''' </summary>
    Private editorDinCareSaApelat As Integer = 1
    ''' <summary>
    ''' Public reload from the owner's current row, for callers that changed the owner selection
    ''' while the form stays open.
    ''' </summary>
    Public Sub incarcaDate()
        MySetup()
    End Sub
    ''' <summary>
    ''' Reloads the labels and the alias grid for the owner's current row. In list mode the selected
    ''' tab picks the grid, the resource kind and the alias table, and the row's codSursa is the
    ''' key. In estimate mode the row's Tip and Sursa pick the table, and the key comes from the row
    ''' itself or from a GrupResursa or Resursa lookup. fillGrid runs only when a query was built,
    ''' so a tab that matches none of the known pages leaves the previous rows in the grid.
    ''' </summary>
    Private Sub MySetup()
        Dim sqls As String = ""
        If editorDinCareSaApelat = 1 Then
            Dim nrTab As Integer
            ' SelectedIndex is compared with the position of each known tab page, so reordering
            ' the tabs does not change which branch runs.
            nrTab = _lista.tcListaResurse.SelectedIndex
            If nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabMateriale) Then
                _dgv = _lista.dgvListaPreturiMateriale
                _tipResursa = enum_tabDeschisListaResurse.materiale
                Dim rowMaterial As dsListaPreturi.MaterialeRow
                ' DataBoundItem is the DataRowView behind the grid row; the late-bound Row() call
                ' returns its DataRow, which is then converted to the typed materials row. A grid
                ' with no current row throws here.
                rowMaterial = _dgv.CurrentRow.DataBoundItem.Row()
                _codSursa = rowMaterial.codSursa
                ' Grouping by Alias shows each alias text once, and MAX picks one resource code
                ' and the highest alias code for that text. Example: AliasMateriale rows (7, 42,
                ' 'Ciment') and (9, 42, 'Ciment') give one grid row with codResursa 42 and
                ' codAliasResursa 9. That is the code the edit and delete handlers act on.
                sqls = "SELECT MAX(codMaterial) AS codResursa, MAX(codAliasMaterial) AS codAliasResursa, Alias FROM AliasMateriale" & vbCrLf & _
                "       WHERE codMaterial=" & _codSursa & " GROUP BY Alias"
                ' The top label shows the catalogue name. The second shows the alternative name
                ' when one is set and otherwise repeats the catalogue name, so both labels match
                ' for a resource with no alias applied.
                If rowMaterial.DenumireAlternativa.ToString = "" Then
                    lblDenumireOriginala.Text = rowMaterial.Denumire.ToString.Trim
                    lblDenumireCurenta.Text = rowMaterial.Denumire.ToString.Trim
                Else
                    lblDenumireOriginala.Text = rowMaterial.Denumire.ToString.Trim
                    lblDenumireCurenta.Text = rowMaterial.DenumireAlternativa.ToString.Trim
                End If
            ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabManopera) Then
                ' Same steps as the materials branch, against the labour grid and AliasManopera.
                _dgv = _lista.dgvListaPreturiManopera
                _tipResursa = enum_tabDeschisListaResurse.manopera
                Dim rowManopera As dsListaPreturi.ManoperaRow
                rowManopera = _dgv.CurrentRow.DataBoundItem.Row()
                _codSursa = rowManopera.codSursa
                sqls = "SELECT MAX(codManopera) AS codResursa, MAX(codAliasManopera) AS codAliasResursa, Alias FROM AliasManopera" & vbCrLf & _
                "       WHERE codManopera=" & _codSursa & " GROUP BY Alias"
                If rowManopera.DenumireAlternativa.ToString = "" Then
                    lblDenumireOriginala.Text = rowManopera.Denumire.ToString.Trim
                    lblDenumireCurenta.Text = rowManopera.Denumire.ToString.Trim
                Else
                    lblDenumireOriginala.Text = rowManopera.Denumire.ToString.Trim
                    lblDenumireCurenta.Text = rowManopera.DenumireAlternativa.ToString.Trim
                End If
            ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj) Then
                ' Same steps against the equipment grid and AliasUtilaj.
                _dgv = _lista.dgvListaPreturiUtilaj
                _tipResursa = enum_tabDeschisListaResurse.utilaj
                Dim rowUtilaj As dsListaPreturi.UtilajRow
                rowUtilaj = _dgv.CurrentRow.DataBoundItem.Row()
                _codSursa = rowUtilaj.codSursa
                sqls = "SELECT MAX(codUtilaj) AS codResursa, MAX(codAliasUtilaj) AS codAliasResursa, Alias FROM AliasUtilaj " & vbCrLf & _
                       "       WHERE codUtilaj=" & _codSursa & " GROUP BY Alias"
                If rowUtilaj.DenumireAlternativa.ToString = "" Then
                    lblDenumireOriginala.Text = rowUtilaj.Denumire.ToString.Trim
                    lblDenumireCurenta.Text = rowUtilaj.Denumire.ToString.Trim
                Else
                    lblDenumireOriginala.Text = rowUtilaj.Denumire.ToString.Trim
                    lblDenumireCurenta.Text = rowUtilaj.DenumireAlternativa.ToString.Trim
                End If
            ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabTransport) Then
                ' Same steps against the transport grid and AliasTransport.
                _dgv = _lista.dgvListaPreturiTransport
                _tipResursa = enum_tabDeschisListaResurse.transport
                Dim rowTransport As dsListaPreturi.TransportRow
                rowTransport = _dgv.CurrentRow.DataBoundItem.Row()
                _codSursa = rowTransport.codSursa
                sqls = "SELECT MAX(codTransport) AS codResursa, MAX(codAliasTransport) AS codAliasResursa, Alias FROM AliasTransport " & vbCrLf & _
                       "       WHERE codTransport=" & _codSursa & " GROUP BY Alias"
                If rowTransport.DenumireAlternativa.ToString = "" Then
                    lblDenumireOriginala.Text = rowTransport.Denumire.ToString.Trim
                    lblDenumireCurenta.Text = rowTransport.Denumire.ToString.Trim
                Else
                    lblDenumireOriginala.Text = rowTransport.Denumire.ToString.Trim
                    lblDenumireCurenta.Text = rowTransport.DenumireAlternativa.ToString.Trim
                End If
            ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabFraht) Then
                ' The tabFraht page has no alias query here: the grid and both labels are emptied
                ' and sqls stays empty.
                _dtAlias.Clear()
                lblDenumireOriginala.Text = ""
                lblDenumireCurenta.Text = ""
            End If
            ' Skips the database call when the tab matched none of the pages that build a query.
            If sqls <> "" Then
                Call fillGrid(sqls)
            End If
        ElseIf editorDinCareSaApelat = 2 Then
            ' Estimate mode sets the labels from the corpDeviz row first, then lets Tip and Sursa
            ' choose the source. Tip 0 with Sursa "A" reads AliasVariante; Tip 0 with "D" and Tip
            ' 1 read AliasMateriale; 2 reads AliasManopera, 3 AliasUtilaj, 4 AliasTransport and 5
            ' AliasListeResurse. Any other Tip only empties the grid.
            _dgv = _deviz.dgvCorpDeviz
            Dim rowdgvCorpDeviz As dsDeviz.corpDevizRow = _dgv.CurrentRow.DataBoundItem.Row()
            Dim codTip As Int64 = rowdgvCorpDeviz.Tip
            Dim codSursa As String = rowdgvCorpDeviz.Sursa
            If rowdgvCorpDeviz.DenumireAlternativa.ToString = "" Then
                lblDenumireOriginala.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
                lblDenumireCurenta.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
            Else
                lblDenumireOriginala.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
                lblDenumireCurenta.Text = rowdgvCorpDeviz.DenumireAlternativa.ToString.Trim
            End If
            ' For a Tip 0 row the source code is read from GrupResursa by group code, estimate
            ' code, type letter and the row's Poz_0 value. Example: a row with codGrupResursa 12,
            ' codDeviz 3 and Poz_0 5 runs SELECT codSursa FROM GrupResursa WHERE codGrupResursa=12
            ' AND codDeviz=3 AND Tip='A' AND PozitieInDeviz=5.
            If codTip = 0 And codSursa = "A" Then
                ' codGrupResursa is read through the untyped column indexer and converted with
                ' getLongValue, unlike the typed properties used in the other branches.
                Dim codVariante As Int64 = optim.getLongValue(rowdgvCorpDeviz("codGrupResursa"))
                Dim codDeviz As Int64 = optim.getLongValue(rowdgvCorpDeviz.codDeviz)
                _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM GrupResursa WHERE codGrupResursa=" & codVariante & " AND codDeviz=" & codDeviz & " AND Tip='A' AND PozitieInDeviz=" & rowdgvCorpDeviz.Poz_0))
                sqls = "SELECT MAX(codVarianta) AS codResursa, MAX(codAliasVarianta) AS codAliasResursa, Alias FROM AliasVariante " & vbCrLf & _
                       "       WHERE codVarianta=" & _codSursa & " GROUP BY Alias"
                Call fillGrid(sqls)
            ElseIf codTip = 0 And codSursa = "D" Then
                Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM GrupResursa WHERE codGrupResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz & " AND Tip='D' AND PozitieInDeviz=" & rowdgvCorpDeviz.Poz_0))
                sqls = "SELECT MAX(codMaterial) AS codResursa, MAX(codAliasMaterial) AS codAliasResursa, Alias FROM AliasMateriale " & vbCrLf & _
                       "       WHERE codMaterial=" & _codSursa & " GROUP BY Alias"
                Call fillGrid(sqls)
            ElseIf codTip = 5 Then
                ' Tip 5 rows carry the list code themselves in codLista, so no lookup is needed.
                _codSursa = rowdgvCorpDeviz.codLista
                sqls = "SELECT MAX(codListaResurse) AS codResursa, MAX(codAliasListaResurse) AS codAliasResursa, Alias FROM AliasListeResurse " & vbCrLf & _
                       "       WHERE codListaResurse=" & _codSursa & " GROUP BY Alias"
                Call fillGrid(sqls)
            ElseIf codTip = 1 Then
                Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM Resursa WHERE codResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz))
                sqls = "SELECT MAX(codMaterial) AS codResursa, MAX(codAliasMaterial) AS codAliasResursa, Alias FROM AliasMateriale " & vbCrLf & _
                       "       WHERE codMaterial=" & _codSursa & " GROUP BY Alias"
                Call fillGrid(sqls)
            ElseIf codTip = 2 Then
                Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM Resursa WHERE codResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz))
                sqls = "SELECT MAX(codManopera) AS codResursa, MAX(codAliasManopera) AS codAliasResursa, Alias FROM AliasManopera " & vbCrLf & _
                       "       WHERE codManopera=" & _codSursa & " GROUP BY Alias"
                Call fillGrid(sqls)
            ElseIf codTip = 3 Then
                Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM Resursa WHERE codResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz))
                sqls = "SELECT MAX(codUtilaj) AS codResursa, MAX(codAliasUtilaj) AS codAliasResursa, Alias FROM AliasUtilaj " & vbCrLf & _
                       "       WHERE codUtilaj=" & _codSursa & " GROUP BY Alias"
                Call fillGrid(sqls)
            ElseIf codTip = 4 Then
                Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM Resursa WHERE codResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz))
                sqls = "SELECT MAX(codTransport) AS codResursa, MAX(codAliasTransport) AS codAliasResursa, Alias FROM AliasTransport " & vbCrLf & _
                       "       WHERE codTransport=" & _codSursa & " GROUP BY Alias"
                Call fillGrid(sqls)
            Else
                ' Any other Tip has no alias table: the grid is emptied while the labels keep the
                ' row's names set above.
                _dtAlias.Clear()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs an alias query into the shared table, with a new connection and adapter for each call;
    ''' SqlDataAdapter.Fill opens a closed connection and closes it again afterwards. The table is
    ''' cleared first because Fill adds to the rows already there. The first fill creates the
    ''' codResursa, codAliasResursa and Alias columns that the other handlers read by name.
    ''' </summary>
    Private Sub fillGrid(ByVal sqls As String)
        Dim cnDateBase As New SqlClient.SqlConnection(data.dataBaseConnectionString)
        Dim todosDtAdapter As New SqlClient.SqlDataAdapter(sqls, cnDateBase)
        _dtAlias.Clear()
        todosDtAdapter.Fill(_dtAlias)
        dgvAlias.DataSource = _dtAlias.DefaultView
        ' The counter is taken from the grid's rows after binding, not from a separate count
        ' query.
        lblNumarLinii.Text = dgvAlias.Rows.Count.ToString
    End Sub
    ''' <summary>
    ''' Stores the current alias row and writes its Alias text into DenumireAlternativa of the owner
    ''' grid's current row; no SQL is run here. With no current alias row it returns at once,
    ''' leaving LinieSelectata and the owner row unchanged.
    ''' </summary>
    Private Sub getLinieSelectata()
        Dim miscRow As DataRow
        If IsNothing(dgvAlias.CurrentRow) Then Exit Sub
        If IsNothing(dgvAlias.CurrentRow) = False AndAlso dgvAlias.CurrentRow.Index > -1 Then
            miscRow = dgvAlias.CurrentRow.DataBoundItem.Row()
            _linieSelectata = miscRow
        End If
        ' The owner row is taken again from _dgv.CurrentRow, so it is the row the owner shows now.
        ' That can differ from the row MySetup loaded if the owner selection moved without a
        ' reload.
        If _dgv.CurrentRow.Index >= 0 Then
            If editorDinCareSaApelat = 1 Then
                ' _tipResursa, set by MySetup, chooses which typed row to convert to; the frat
                ' value is handled with the materials row type.
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.materiale
                        Dim rowMaterial As dsListaPreturi.MaterialeRow
                        rowMaterial = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowMaterial.codResursa
                        ' The alias text replaces DenumireAlternativa on the typed row, so the
                        ' next MySetup shows it in the second label.
                        rowMaterial.DenumireAlternativa = _linieSelectata.Item("Alias").ToString
                    Case enum_tabDeschisListaResurse.manopera
                        Dim rowManopera As dsListaPreturi.ManoperaRow
                        rowManopera = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowManopera.codResursa
                        rowManopera.DenumireAlternativa = _linieSelectata.Item("Alias").ToString
                    Case enum_tabDeschisListaResurse.utilaj
                        Dim rowUtilaj As dsListaPreturi.UtilajRow
                        rowUtilaj = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowUtilaj.codResursa
                        rowUtilaj.DenumireAlternativa = _linieSelectata.Item("Alias").ToString
                    Case enum_tabDeschisListaResurse.transport
                        Dim rowTransport As dsListaPreturi.TransportRow
                        rowTransport = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowTransport.codResursa
                        rowTransport.DenumireAlternativa = _linieSelectata.Item("Alias").ToString
                    Case enum_tabDeschisListaResurse.frat
                        Dim rowMaterial As dsListaPreturi.MaterialeRow
                        rowMaterial = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowMaterial.codResursa
                        rowMaterial.DenumireAlternativa = _linieSelectata.Item("Alias").ToString
                End Select
            ElseIf editorDinCareSaApelat = 2 Then
                ' In estimate mode every Tip goes through the same corpDeviz row type, with no
                ' branch on Tip.
                Dim rowdgvCorpDeviz As dsDeviz.corpDevizRow = _dgv.CurrentRow.DataBoundItem.Row()
                _codSursa = rowdgvCorpDeviz.codResursa
                rowdgvCorpDeviz.DenumireAlternativa = _linieSelectata.Item("Alias").ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Double-click applies the alias without closing the form. It reads the grid's current row
    ''' rather than e.RowIndex, so a double-click on a header still applies whichever row is
    ''' current.
    ''' </summary>
    Private Sub dgvAlias_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAlias.CellDoubleClick
        getLinieSelectata()
    End Sub

    ''' <summary>
    ''' Moves the owner grid to the next row in the same column and reloads the aliases for it.
    ''' Setting CurrentCell is what moves CurrentRow, so it must come before MySetup reads the row.
    ''' In list mode the move stops at the last row. In estimate mode there is no bound check: on
    ''' the last row the out-of-range index raises an exception that the empty Catch discards, so
    ''' the button does nothing.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If _dgv Is Nothing Then Exit Sub
        If editorDinCareSaApelat = 1 Then
            If (_dgv.CurrentRow.Index < _dgv.RowCount - 1) Then
                _dgv.CurrentCell = _dgv.Rows(_dgv.CurrentRow.Index + 1).Cells(_dgv.CurrentCell.ColumnIndex)
                _dgv.CurrentRow.Selected = True
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.materiale
                        Dim rowMaterial As dsListaPreturi.MaterialeRow
                        rowMaterial = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowMaterial.codResursa
                    Case enum_tabDeschisListaResurse.manopera
                        Dim rowManopera As dsListaPreturi.ManoperaRow
                        rowManopera = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowManopera.codResursa
                    Case enum_tabDeschisListaResurse.utilaj
                        Dim rowUtilaj As dsListaPreturi.UtilajRow
                        rowUtilaj = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowUtilaj.codResursa
                    Case enum_tabDeschisListaResurse.transport
                        Dim rowTransport As dsListaPreturi.TransportRow
                        rowTransport = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowTransport.codResursa
                    Case enum_tabDeschisListaResurse.frat
                        Dim rowTransport As dsListaPreturi.TransportRow
                        rowTransport = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowTransport.codResursa
                End Select
                Call MySetup()
            End If
        ElseIf editorDinCareSaApelat = 2 Then
            Try
                _dgv.CurrentCell = _dgv.Rows(_dgv.CurrentRow.Index + 1).Cells(_dgv.CurrentCell.ColumnIndex)
                _dgv.CurrentRow.Selected = True
                Dim rowdgvCorpDeviz As dsDeviz.corpDevizRow = _dgv.CurrentRow.DataBoundItem.Row()
                _codSursa = rowdgvCorpDeviz.codResursa
                Call MySetup()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Steps the owner grid back one row and reloads. Row 0 is the lower bound in both modes, so on
    ''' the first row nothing changes.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        If _dgv Is Nothing Then Exit Sub
        If (_dgv.CurrentRow.Index > 0) Then
            _dgv.CurrentCell = _dgv.Rows(_dgv.CurrentRow.Index - 1).Cells(_dgv.CurrentCell.ColumnIndex)
            _dgv.CurrentRow.Selected = True
            If editorDinCareSaApelat = 1 Then
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.materiale
                        Dim rowMaterial As dsListaPreturi.MaterialeRow
                        rowMaterial = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowMaterial.codResursa
                    Case enum_tabDeschisListaResurse.manopera
                        Dim rowManopera As dsListaPreturi.ManoperaRow
                        rowManopera = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowManopera.codResursa
                    Case enum_tabDeschisListaResurse.utilaj
                        Dim rowUtilaj As dsListaPreturi.UtilajRow
                        rowUtilaj = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowUtilaj.codResursa
                    Case enum_tabDeschisListaResurse.transport
                        Dim rowTransport As dsListaPreturi.TransportRow
                        rowTransport = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowTransport.codResursa
                    Case enum_tabDeschisListaResurse.frat
                        Dim rowTransport As dsListaPreturi.TransportRow
                        rowTransport = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowTransport.codResursa
                End Select
                Call MySetup()
            ElseIf editorDinCareSaApelat = 2 Then
                Dim rowdgvCorpDeviz As dsDeviz.corpDevizRow = _dgv.CurrentRow.DataBoundItem.Row()
                _codSursa = rowdgvCorpDeviz.codResursa
                Call MySetup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores the saved window position, then the size. Any failure while reading or converting
    ''' the position is swallowed, leaving the designer location.
    ''' </summary>
    Private Sub frmSelectViewAlias_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dreptunghi As Drawing.Rectangle
        Try
            Me.Location = New Point(optim.getLongValue(ux.regKey_DevizD_Value("\Alias", "Pozitie Start X"), Location.X), optim.getLongValue(ux.regKey_DevizD_Value("\Alias", "Pozitie Start Y"), Location.Y))
        Catch ex As Exception
        End Try
        ' The working area is taken for the screen containing the restored point, so the check
        ' below uses that monitor's edges.
        dreptunghi = Screen.GetWorkingArea(New Point(Me.Location.X, Me.Location.Y))
        ' A saved position beyond the working area's right or bottom edge would place the window off
        ' screen, so it is moved to the top-left corner.
        If Me.Location.X > dreptunghi.Right OrElse Me.Location.Y > dreptunghi.Bottom Then
            Me.Location = New Point(1, 1)
        End If

        ' The size keys are read outside the Try, after the off-screen check, which looks only at
        ' the top-left corner. Their names, including the spelling Dimensuine X, must stay
        ' identical to those written in FormClosing so the value read is the one saved.
        Me.Width = optim.getLongValue(ux.regKey_DevizD_Value("\Alias", "Dimensuine X"), Me.Width)
        Me.Height = optim.getLongValue(ux.regKey_DevizD_Value("\Alias", "Dimensiune Y"), Me.Height)

    End Sub
    ''' <summary>
    ''' Unregisters the form first, so getInstance and isInstanced stop returning it. It then asks
    ''' the window list form to refresh and saves position and size under the same keys Load reads.
    ''' </summary>
    Private Sub frmInchidere_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListafrmSelectViewAlias.Remove(Me)
        frmWinDoc.getUniqueInstance().refreshWindowList()
        ' Geometry is written after unregistering, so a failure while saving it cannot leave a
        ' closing form in the shared list.
        ux.regKey_DevizD_Value("\Alias", "Pozitie Start X") = Me.Location.X
        ux.regKey_DevizD_Value("\Alias", "Pozitie Start Y") = Me.Location.Y

        ux.regKey_DevizD_Value("\Alias", "Dimensuine X") = Me.Size.Width
        ux.regKey_DevizD_Value("\Alias", "Dimensiune Y") = Me.Size.Height
    End Sub

#End Region

    ''' <summary>
    ''' Reloads each time the form gains focus, so returning from the owner after selecting another
    ''' row shows that row's aliases; the alias grid then takes keyboard focus. This also runs when
    ''' the form is reactivated after the input dialogs of the add and edit handlers close.
    ''' </summary>
    Private Sub frmSelectViewAlias_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Call MySetup()
        dgvAlias.Select()
    End Sub

    ''' <summary>
    ''' Adds a new alias for the owner's current resource. Always-on-top is turned off while the
    ''' input dialog is open so this form cannot cover it, and it is restored at the end. The input
    ''' starts with the current name from the label. In list mode the tab decides the table; in
    ''' estimate mode the source code is looked up as in MySetup. Each insert takes its alias code
    ''' from clsGetCod(table, column).getCodMax() and stores the text as a Unicode literal after
    ''' data.OptimizareStrForSql.
    ''' </summary>
    Private Sub AdaugaAliasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugaAliasToolStripMenuItem.Click
        Dim chkAlwaysOnTopVal As Boolean = chkAlwaysOnTop.Checked
        If chkAlwaysOnTopVal Then chkAlwaysOnTop.Checked = False
        Dim tdi As New ImputDenumire("alias")
        tdi.lblMesaj.Text = "Introduceti aliasul"
        tdi.txtInput.Text = Me.lblDenumireCurenta.Text
        tdi.txtInput.WordWrap = True
        Dim sqls As String
        Try
            If tdi.ShowDialog = Windows.Forms.DialogResult.OK Then
                sqls = ""
                Dim aliasVal As String = tdi.txtInput.Text.ToString()
                If editorDinCareSaApelat = 1 Then
                    Dim nrTab As Integer
                    nrTab = _lista.tcListaResurse.SelectedIndex
                    If nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabMateriale) Then
                        _dgv = _lista.dgvListaPreturiMateriale
                        _tipResursa = enum_tabDeschisListaResurse.materiale
                        Dim rowMaterial As dsListaPreturi.MaterialeRow
                        rowMaterial = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowMaterial.codSursa
                        Dim codAliasReuseTemp As Int64 = New clsGetCod("AliasMateriale", "codAliasMaterial").getCodMax()
                        sqls = "INSERT INTO AliasMateriale(codAliasMaterial, codMaterial, Alias) Values (" & _
                               codAliasReuseTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                    ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabManopera) Then
                        _dgv = _lista.dgvListaPreturiManopera
                        _tipResursa = enum_tabDeschisListaResurse.manopera
                        Dim rowManopera As dsListaPreturi.ManoperaRow
                        rowManopera = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowManopera.codSursa
                        Dim codAliasManoperaTemp As Int64 = New clsGetCod("AliasManopera", "codAliasManopera").getCodMax()
                        sqls = "INSERT INTO AliasManopera(codAliasManopera, codManopera, Alias) Values (" & _
                               codAliasManoperaTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                    ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj) Then
                        _dgv = _lista.dgvListaPreturiUtilaj
                        _tipResursa = enum_tabDeschisListaResurse.utilaj
                        Dim rowUtilaj As dsListaPreturi.UtilajRow
                        rowUtilaj = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowUtilaj.codSursa
                        Dim codAliasUtilajTemp As Int64 = New clsGetCod("AliasUtilaj", "codAliasUtilaj").getCodMax()
                        sqls = "INSERT INTO AliasUtilaj(codAliasUtilaj, codUtilaj, Alias) Values (" & _
                               codAliasUtilajTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                    ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabTransport) Then
                        _dgv = _lista.dgvListaPreturiTransport
                        _tipResursa = enum_tabDeschisListaResurse.transport
                        Dim rowTransport As dsListaPreturi.TransportRow
                        rowTransport = _dgv.CurrentRow.DataBoundItem.Row()
                        _codSursa = rowTransport.codSursa
                        Dim codAliasTransportTemp As Int64 = New clsGetCod("AliasTransport", "codAliasTransport").getCodMax()
                        sqls = "INSERT INTO AliasTransport(codAliasTransport, codTransport, Alias) Values (" & _
                               codAliasTransportTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                    ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabFraht) Then

                    End If
                    ' For the tabFraht page no statement is built, so nothing is inserted.
                    If sqls <> "" Then
                        data.executeNonQuery(sqls)
                    End If
                ElseIf editorDinCareSaApelat = 2 Then
                    _dgv = _deviz.dgvCorpDeviz
                    Dim rowdgvCorpDeviz As dsDeviz.corpDevizRow = _dgv.CurrentRow.DataBoundItem.Row()
                    Dim codTip As Int64 = rowdgvCorpDeviz.Tip
                    Dim codSursa As String = rowdgvCorpDeviz.Sursa
                    If rowdgvCorpDeviz.DenumireAlternativa.ToString = "" Then
                        lblDenumireOriginala.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
                        lblDenumireCurenta.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
                    Else
                        lblDenumireOriginala.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
                        lblDenumireCurenta.Text = rowdgvCorpDeviz.DenumireAlternativa.ToString.Trim
                    End If
                    If codTip = 0 And codSursa = "A" Then
                        Dim codVariante As Int64 = optim.getLongValue(rowdgvCorpDeviz("codGrupResursa"))
                        Dim codDeviz As Int64 = optim.getLongValue(rowdgvCorpDeviz.codDeviz)
                        _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM GrupResursa WHERE codGrupResursa=" & codVariante & " AND codDeviz=" & codDeviz & " AND Tip='A' AND PozitieInDeviz=" & rowdgvCorpDeviz.Poz_0))
                        Dim codAliasVariantTemp As Int64 = New clsGetCod("AliasVariante", "codAliasVarianta").getCodMax()
                        sqls = "INSERT INTO AliasVariante(codAliasVarianta, codVarianta, Alias) Values (" & _
                               codAliasVariantTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                        Call data.executeNonQuery(sqls)
                    ElseIf codTip = 0 And codSursa = "D" Then
                        Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                        _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM GrupResursa WHERE codGrupResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz & " AND Tip='D' AND PozitieInDeviz=" & rowdgvCorpDeviz.Poz_0))
                        Dim codAliasMaterialTemp As Int64 = New clsGetCod("AliasMateriale", "codAliasMaterial").getCodMax()
                        sqls = "INSERT INTO AliasMateriale(codAliasMaterial, codMaterial, Alias) Values (" & _
                               codAliasMaterialTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                        Call data.executeNonQuery(sqls)
                    ElseIf codTip = 5 Then
                        _codSursa = rowdgvCorpDeviz.codLista
                        Dim codAliasListeResurseTemp As Int64 = New clsGetCod("AliasListeResurse", "codAliasListaResurse").getCodMax()
                        sqls = "INSERT INTO AliasListeResurse(codAliasListaResurse, codListaResurse, Alias) Values (" & _
                               codAliasListeResurseTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                        Call data.executeNonQuery(sqls)
                    ElseIf codTip = 1 Then
                        Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                        _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM Resursa WHERE codResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz))
                        Dim codAliasMaterialTemp As Int64 = New clsGetCod("AliasMateriale", "codAliasMaterial").getCodMax()
                        sqls = "INSERT INTO AliasMateriale(codAliasMaterial, codMaterial, Alias) Values (" & _
                               codAliasMaterialTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                        Call data.executeNonQuery(sqls)
                    ElseIf codTip = 2 Then
                        Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                        _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM Resursa WHERE codResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz))
                        Dim codAliasManoperaTemp As Int64 = New clsGetCod("AliasManopera", "codAliasManopera").getCodMax()
                        sqls = "INSERT INTO AliasManopera(codAliasManopera, codManopera, Alias) Values (" & _
                               codAliasManoperaTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                        Call data.executeNonQuery(sqls)
                    ElseIf codTip = 3 Then
                        Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                        _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM Resursa WHERE codResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz))
                        Dim codAliasUtilajTemp As Int64 = New clsGetCod("AliasUtilaj", "codAliasUtilaj").getCodMax()
                        sqls = "INSERT INTO AliasUtilaj(codAliasUtilaj, codUtilaj, Alias) Values (" & _
                               codAliasUtilajTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                        Call data.executeNonQuery(sqls)
                    ElseIf codTip = 4 Then
                        Dim codResursa As Int64 = rowdgvCorpDeviz.codResursa
                        _codSursa = optim.getLongValue(data.executeScalar("SELECT codSursa FROM Resursa WHERE codResursa=" & codResursa & " AND codDeviz=" & rowdgvCorpDeviz.codDeviz))
                        Dim codAliasTransportTemp As Int64 = New clsGetCod("AliasTransport", "codAliasTransport").getCodMax()
                        sqls = "INSERT INTO AliasTransport(codAliasTransport, codTransport, Alias) Values (" & _
                               codAliasTransportTemp & ", " & _codSursa & ", N'" & data.OptimizareStrForSql(aliasVal, True) & "')"
                        Call data.executeNonQuery(sqls)
                    Else
                        _dtAlias.Clear()
                    End If
                    ' The estimate is flagged as needing save whenever the dialog was confirmed in
                    ' estimate mode, even on the branch that inserts nothing.
                    _deviz.SetSaveRequired = True
                End If
            End If
        Catch ex As Exception
            ' Any exception raised after the dialog, whether from a lookup, code generation or the
            ' insert, ends here with a single message; the reload and the always-on-top restore
            ' below still run.
            MessageBox.Show("Resursa nu exista in surse pentru ai putea adauga alias, solutia ar fi editarea directa in tabel")
        End Try
        Call MySetup()
        If chkAlwaysOnTopVal Then chkAlwaysOnTop.Checked = True
    End Sub

    ''' <summary>
    ''' Renames the alias in the current grid row. The resource code and alias code come from that
    ''' grouped row, so the UPDATE targets exactly one stored alias. For the row in the MySetup
    ''' example it becomes UPDATE AliasMateriale SET Alias=N'...' WHERE codAliasMaterial=9 AND
    ''' codMaterial=42, and a duplicate stored under code 7 keeps the old text. The table is chosen
    ''' by tab or by Tip and Sursa, but no lookup is repeated.
    ''' </summary>
    Private Sub ModificareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificareToolStripMenuItem.Click
        Dim rowAlias As DataRow
        Dim chkAlwaysOnTopVal As Boolean = chkAlwaysOnTop.Checked
        Dim codAliasReuse As Int64
        ' Without a current alias row the handler returns before always-on-top is touched, so
        ' there is nothing to restore.
        If IsNothing(dgvAlias.CurrentRow) Then Exit Sub
        If chkAlwaysOnTopVal Then chkAlwaysOnTop.Checked = False
        rowAlias = dgvAlias.CurrentRow.DataBoundItem.Row()
        Dim tdi As New ImputDenumire("alias")
        tdi.lblMesaj.Text = "Modificare alias"
        tdi.Text = "Alias"
        tdi.txtInput.Text = rowAlias.Item("Alias").ToString()

        ' These conversions run before the Try, so an error here does not reach the message below.
        _codSursa = CLng(rowAlias.Item("codResursa").ToString())
        codAliasReuse = CLng(rowAlias.Item("codAliasResursa").ToString())
        Dim sqls As String
        Try
            If tdi.ShowDialog = Windows.Forms.DialogResult.OK Then
                sqls = ""
                Dim aliasVal As String = tdi.txtInput.Text.ToString()
                If editorDinCareSaApelat = 1 Then
                    Dim nrTab As Integer
                    nrTab = _lista.tcListaResurse.SelectedIndex
                    If nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabMateriale) Then
                        _tipResursa = enum_tabDeschisListaResurse.materiale
                        sqls = " UPDATE AliasMateriale SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasMaterial=" & codAliasReuse & " AND codMaterial=" & _codSursa
                    ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabManopera) Then
                        _tipResursa = enum_tabDeschisListaResurse.manopera
                        sqls = " UPDATE AliasManopera SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasManopera=" & codAliasReuse & " AND codManopera=" & _codSursa
                    ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj) Then
                        _tipResursa = enum_tabDeschisListaResurse.utilaj
                        sqls = " UPDATE AliasUtilaj SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasUtilaj=" & codAliasReuse & " AND codUtilaj=" & _codSursa
                    ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabTransport) Then
                        _tipResursa = enum_tabDeschisListaResurse.transport
                        sqls = " UPDATE AliasTransport SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasTransport=" & codAliasReuse & " AND codTransport=" & _codSursa
                    ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabFraht) Then
                    End If
                    If sqls <> "" Then
                        data.executeNonQuery(sqls)
                    End If
                ElseIf editorDinCareSaApelat = 2 Then
                    ' The estimate labels are refreshed from the current corpDeviz row before the
                    ' update; the branch choice follows the same Tip and Sursa mapping as MySetup.
                    _dgv = _deviz.dgvCorpDeviz
                    Dim rowdgvCorpDeviz As dsDeviz.corpDevizRow = _dgv.CurrentRow.DataBoundItem.Row()
                    Dim codTip As Int64 = rowdgvCorpDeviz.Tip
                    Dim codSursa As String = rowdgvCorpDeviz.Sursa
                    If rowdgvCorpDeviz.DenumireAlternativa.ToString = "" Then
                        lblDenumireOriginala.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
                        lblDenumireCurenta.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
                    Else
                        lblDenumireOriginala.Text = rowdgvCorpDeviz.Denumire.ToString.Trim
                        lblDenumireCurenta.Text = rowdgvCorpDeviz.DenumireAlternativa.ToString.Trim
                    End If
                    If codTip = 0 And codSursa = "A" Then
                        sqls = " UPDATE AliasVariante SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasVarianta=" & codAliasReuse & " AND codVarianta=" & _codSursa
                    ElseIf codTip = 0 And codSursa = "D" Then
                        sqls = " UPDATE AliasMateriale SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasMaterial=" & codAliasReuse & " AND codMaterial=" & _codSursa
                    ElseIf codTip = 5 Then
                        sqls = " UPDATE AliasListeResurse SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasListaResurse=" & codAliasReuse & " AND codListaResurse=" & _codSursa
                    ElseIf codTip = 1 Then
                        sqls = " UPDATE AliasMateriale SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasMaterial=" & codAliasReuse & " AND codMaterial=" & _codSursa
                    ElseIf codTip = 2 Then
                        sqls = " UPDATE AliasManopera SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasManopera=" & codAliasReuse & " AND codManopera=" & _codSursa
                    ElseIf codTip = 3 Then
                        sqls = " UPDATE AliasUtilaj SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasUtilaj=" & codAliasReuse & " AND codUtilaj=" & _codSursa
                    ElseIf codTip = 4 Then
                        sqls = " UPDATE AliasTransport SET Alias= N'" & data.OptimizareStrForSql(aliasVal, True) & "' WHERE codAliasTransport=" & codAliasReuse & " AND codTransport=" & _codSursa
                    Else
                        _dtAlias.Clear()
                    End If
                    If sqls <> "" Then
                        data.executeNonQuery(sqls)
                    End If
                    ' As in the add handler, the estimate is marked as needing save once the
                    ' dialog is confirmed, whether or not a statement was built.
                    _deviz.SetSaveRequired = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Resursa nu exista in surse pentru ai putea adauga alias, solutia ar fi editarea directa in tabel")
        End Try
        Call MySetup()
        If chkAlwaysOnTopVal Then chkAlwaysOnTop.Checked = True
    End Sub

    ''' <summary>
    ''' Deletes the selected aliases, with no confirmation prompt. With no selected rows, the row of
    ''' the current cell is selected, so a single clicked cell is enough. With no current cell a
    ''' message is shown, the code list stays empty and nothing is deleted.
    ''' </summary>
    Private Sub StergereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StergereToolStripMenuItem.Click
        Dim rowAlias As DataRow
        Dim lisCodResurse As String = ""
        If dgvAlias.SelectedRows.Count = 0 Then
            If Not IsNothing(dgvAlias.CurrentCell) Then
                dgvAlias.CurrentCell.OwningRow.Selected = True
            Else
                MessageBox.Show("Selectati minim o linie pentru a executa sterea")
            End If
        End If
        ' Collects alias codes as a leading-comma list: codes 7 and 9 give ", 7, 9", which is
        ' passed to optim.stergeVirgulaInitiala before being placed inside IN(...).
        For Each dr As DataGridViewRow In dgvAlias.SelectedRows
            rowAlias = dr.DataBoundItem.Row()
            lisCodResurse = lisCodResurse & ", " & rowAlias.Item("codAliasResursa").ToString()
        Next
        optim.stergeVirgulaInitiala(lisCodResurse)
        Dim sqls As String
        ' Only the alias code shown in each grouped row is deleted. If the same text was stored
        ' under several codes, the reload shows that text again with its next highest code.
        If lisCodResurse <> "" Then
            ' List mode deletes from the table of the open tab and flags nothing for saving; any
            ' other tab deletes nothing.
            If editorDinCareSaApelat = 1 Then
                Dim nrTab As Integer
                nrTab = _lista.tcListaResurse.SelectedIndex
                If nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabMateriale) Then
                    sqls = "DELETE FROM AliasMateriale WHERE codAliasMaterial IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabManopera) Then
                    sqls = "DELETE FROM AliasManopera WHERE codAliasManopera IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj) Then
                    sqls = "DELETE FROM AliasUtilaj WHERE codAliasUtilaj IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                ElseIf nrTab = _lista.tcListaResurse.TabPages.IndexOf(_lista.tabTransport) Then
                    sqls = "DELETE FROM AliasTransport WHERE codAliasTransport IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                End If
            ElseIf editorDinCareSaApelat = 2 Then
                ' Estimate mode takes the table choice from the owner's current row. Tip 0 with
                ' Sursa "D" shares the AliasMateriale branch with Tip 1, and Tip 0 with any other
                ' Sursa matches no branch.
                _dgv = _deviz.dgvCorpDeviz
                Dim rowdgvCorpDeviz As dsDeviz.corpDevizRow = _dgv.CurrentRow.DataBoundItem.Row()
                Dim codTip As Int64 = rowdgvCorpDeviz.Tip
                Dim codSursa As String = rowdgvCorpDeviz.Sursa
                If codTip = 0 And codSursa = "A" Then
                    sqls = "DELETE FROM AliasVariante WHERE codAliasVarianta IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                ElseIf codTip = 5 Then
                    sqls = "DELETE FROM AliasListeResurse WHERE codAliasListaResurse IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                ElseIf codTip = 1 OrElse (codTip = 0 And codSursa = "D") Then
                    sqls = "DELETE FROM AliasMateriale WHERE codAliasMaterial IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                ElseIf codTip = 2 Then
                    sqls = "DELETE FROM AliasManopera WHERE codAliasManopera IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                ElseIf codTip = 3 Then
                    sqls = "DELETE FROM AliasUtilaj WHERE codAliasUtilaj IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                ElseIf codTip = 4 Then
                    sqls = "DELETE FROM AliasTransport WHERE codAliasTransport IN(" & lisCodResurse & ")"
                    data.executeNonQuery(sqls)
                End If
                ' The save flag is set for every estimate-mode delete, including one that matched
                ' no branch.
                _deviz.SetSaveRequired = True
            End If
        End If
        ' Reloading shows the table after the change, whichever branch ran.
        Call MySetup()
    End Sub

    ''' <summary>
    ''' TopMost follows the checkbox; the add and edit handlers clear and restore it around their
    ''' dialogs, which raises this handler each time.
    ''' </summary>
    Private Sub chkAlwaysOnTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlwaysOnTop.CheckedChanged
        Me.TopMost = chkAlwaysOnTop.Checked
    End Sub

End Class
