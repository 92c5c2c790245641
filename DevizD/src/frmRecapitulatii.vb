' A dialog for editing collections of recapitulations and, for each recapitulation, its ordered
' list of coefficient indices grouped into levels, previewed in dgvExemplu using six sample values
' typed into text boxes. A three-level tree, bound to _dtTreeColectii, holds the root at level 0,
' collections at level 1 and recapitulations at level 2. Collection and recapitulation codes share
' one node key space by adding fixed offsets. Every edit changes only in-memory DataTables: the
' tree table and the CoeficientiRecapitulatie, IndiciCoeficienti and Niveluri tables of
' DsIndiciRecapitulatii1. SaveAll turns the pending row states into SQL inside one transaction and
' then accepts them, so the copy, cut, paste and duplicate actions and the OK button save before
' they touch the database or reload. Option Compare Text makes the string comparisons in Select
' Case, including the dispatch on menu captions, ignore case.
Option Compare Text
Imports System.ComponentModel
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale

Public Class frmRecapitulatii

#Region "Atribute"
    ''' <summary>
    ''' Added to codColectie to build the tree key of a collection node, so collection 5 becomes
    ''' node 100000005; the properties below and SaveAll subtract it again to get the database code
    ''' back.
    ''' </summary>
    Private Const indexColectii As Integer = 100000000
    ''' <summary>
    ''' Added to codRecapitulatie to build the tree key of a recapitulation node, so recapitulation
    ''' 42 becomes node 200000042; any key above this value is treated as a recapitulation.
    ''' </summary>
    Public Const indexRecapitulatii As Integer = 200000000
    ''' <summary>
    ''' Backing table of the tree: one root row, the collection rows and the recapitulation rows.
    ''' The Added, Modified and Deleted states of its rows are what SaveAll writes back.
    ''' </summary>
    Private _dtTreeColectii As New TreeViewSourceDataTable()
    ''' <summary>
    ''' Menu captions. The click handlers decide what to do by comparing the item's current Text
    ''' with these constants, so setMeniuri must set exactly these strings; the generic tAdd, tMod
    ''' and tDel captions match no handler case.
    ''' </summary>
    Private Const tAdd As String = "Adaugare"
    Private Const tMod As String = "Redenumire"
    Private Const tDel As String = "Stergere"
    Private Const tAddColectie As String = "Adaugare colectie"
    Private Const tModColectie As String = "Redenumire colectie"
    Private Const tDelColectie As String = "Stergere colectie"
    Private Const tAddRecap As String = "Adaugare recapitulatie"
    Private Const tModRecap As String = "Redenumire recapitulatie"
    Private Const tDelRecap As String = "Stergere recapitulatie"
#End Region

#Region "Proprietati"

    ''' <summary>
    ''' Intoarce codul recapitulatiei selectata in treeView. Daca selectia nu e valida, se intoarce -1
    ''' </summary>
    Public ReadOnly Property codRecapitulatieSelectata() As Long
        Get
            ' Only level 2 nodes are recapitulations. The node key loses its offset, so 200000042
            ' gives 42; any other selection gives -1, which callers test with "> -1".
            If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) AndAlso _
                trvColectiiRecapitulatii.SelectedNode.Level = 2 Then
                Return trvColectiiRecapitulatii.SelectedDataSourceNode.codNod - indexRecapitulatii
            End If
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Reads the parent node of the selected recapitulation, so a parent key of 100000005 gives
    ''' collection 5; with no level 2 node selected the result is -1.
    ''' </summary>
    Private ReadOnly Property codColectieRecapitulatieSelectata() As Long
        Get
            If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) AndAlso _
                trvColectiiRecapitulatii.SelectedNode.Level = 2 Then
                Return CType(trvColectiiRecapitulatii.SelectedNode.Parent, DataSourceTreeNode).codNod - indexColectii
            End If
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Gives a collection code only while a level 1 node is selected; it is the destination used by
    ''' paste.
    ''' </summary>
    Private ReadOnly Property codColectieSelectata() As Long
        Get
            If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) AndAlso _
                                trvColectiiRecapitulatii.SelectedNode.Level = 1 Then
                Return CType(trvColectiiRecapitulatii.SelectedNode, DataSourceTreeNode).codNod - indexColectii
            End If
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Builds a DataTable.Select filter such as "codRecapitulatie = 42"; with no recapitulation
    ''' selected the filter names code -1.
    ''' </summary>
    Private Function conditieSqlRecapitulatie() As String
        Return DsIndiciRecapitulatii1.CoeficientiRecapitulatie.codRecapitulatieColumn.ColumnName & _
                                " = " & codRecapitulatieSelectata
    End Function
#End Region

    ''' <summary>
    ''' Only styles the grid and the six sample-value boxes. No data is loaded here; loading waits
    ''' for the Shown event, which calls MySetup.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetariFormatare.FormateazaDataGridView(dgvExemplu)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtValMat.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtValMan.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtValUt.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtValTra.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtValGM.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtValOM.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub


#Region "Functii DB"
    ''' <summary>
    ''' Reloads the tree and three dataset tables from the database. Each fill clears its table
    ''' first, so any change not yet written by SaveAll is lost, which is why the clone and paste
    ''' paths save before they reload. Niveluri is not reloaded here.
    ''' </summary>
    Private Sub fillDataSets()
        fillTreeColectii()
        fillTblIndiciRecapitulatie()
        fillTblCoeficientiRecapitulatie()
        fillTblIndiciCoeficienti()
    End Sub

    Private Sub fillTblCoeficientiRecapitulatie()
        Dim cmd As String
        Try
            ' Loads the links of all recapitulations, not only the selected one. PozitieBD is the
            ' stored integer, and Pozitie is its display form: hundreds, a dot, then the
            ' remainder, so 203 is shown as "2. 3".
            cmd = "SELECT     Link_Recapitulatii_IndiciRecapitulatii.codRecapitulatie, IndiciRecapitulatii.CodIndice, " & vbCrLf _
                & "		IndiciRecapitulatii.Denumire, " & vbCrLf _
                & "		Link_Recapitulatii_IndiciRecapitulatii.Pozitie AS PozitieBD, " & vbCrLf _
                & "		CAST( FLOOR(Link_Recapitulatii_IndiciRecapitulatii.Pozitie / 100 ) AS Varchar)  " & vbCrLf _
                & "			    + '. ' + CAST(Link_Recapitulatii_IndiciRecapitulatii.Pozitie - " & vbCrLf _
                & "				FLOOR(Link_Recapitulatii_IndiciRecapitulatii.Pozitie / 100 ) * 100 AS varchar) AS Pozitie,  " & vbCrLf _
                & "		Link_Recapitulatii_IndiciRecapitulatii.Valoare, " & vbCrLf _
                & "            Link_Recapitulatii_IndiciRecapitulatii.TipValoare" & vbCrLf _
                & "FROM         Link_Recapitulatii_IndiciRecapitulatii INNER JOIN" & vbCrLf _
                & "                      IndiciRecapitulatii ON Link_Recapitulatii_IndiciRecapitulatii.CodIndice = IndiciRecapitulatii.CodIndice" & vbCrLf _
                & "ORDER BY Link_Recapitulatii_IndiciRecapitulatii.Pozitie"
            Dim da As New SqlDataAdapter(cmd, utilDB.dataBaseConnectionString)
            ' Clearing first keeps rows that were removed from the database from surviving the
            ' reload.
            DsIndiciRecapitulatii1.CoeficientiRecapitulatie.Clear()
            da.Fill(DsIndiciRecapitulatii1.CoeficientiRecapitulatie)
        Catch ex As Exception
            ' A failed load is only reported, so the table may stay empty and the form keeps
            ' running.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillTblIndiciRecapitulatie()
        Dim cmd As String
        Try
            DsIndiciRecapitulatii1.IndiciRecapitulatii.Clear()
            ' The Aplicat text holds digits 1 to 6. Each CASE turns the presence of one digit into
            ' a 0/1 flag, so '135' gives Material, Utilaj and Greutate set to 1 and the rest 0. A
            ' NULL Aplicat makes CHARINDEX return NULL, so no WHEN matches and the flag is NULL.
            cmd = "SELECT IndiciRecapitulatii.CodIndice,  " & vbCrLf _
                & "   " & vbCrLf _
                & "	" & vbCrLf _
                & "   IndiciRecapitulatii.Tip," & vbCrLf _
                & "	IndiciRecapitulatii.Denumire, " & vbCrLf _
                & "    CASE  " & vbCrLf _
                & "		WHEN CHARINDEX('1', Aplicat) = 0 THEN 0  " & vbCrLf _
                & "		WHEN CHARINDEX('1', Aplicat) > 0 THEN 1  " & vbCrLf _
                & "	END AS Material,  " & vbCrLf _
                & "	CASE  " & vbCrLf _
                & "		WHEN CHARINDEX('2', Aplicat) = 0 THEN 0  " & vbCrLf _
                & "		WHEN CHARINDEX('2', Aplicat) > 0 THEN 1  " & vbCrLf _
                & "	END AS Manopera,  " & vbCrLf _
                & "	CASE  " & vbCrLf _
                & "		WHEN CHARINDEX('3', Aplicat) = 0 THEN 0  " & vbCrLf _
                & "		WHEN CHARINDEX('3', Aplicat) > 0 THEN 1  " & vbCrLf _
                & "	END AS Utilaj,  " & vbCrLf _
                & "	CASE  " & vbCrLf _
                & "		WHEN CHARINDEX('4', Aplicat) = 0 THEN 0  " & vbCrLf _
                & "		WHEN CHARINDEX('4', Aplicat) > 0 THEN 1  " & vbCrLf _
                & "	END AS Transport,  " & vbCrLf _
                & "    CASE  " & vbCrLf _
                & "		WHEN CHARINDEX('5', Aplicat) = 0 THEN 0  " & vbCrLf _
                & "		WHEN CHARINDEX('5', Aplicat) > 0 THEN 1  " & vbCrLf _
                & "	END AS Greutate,  " & vbCrLf _
                & "	CASE  " & vbCrLf _
                & "		WHEN CHARINDEX('6', Aplicat) = 0 THEN 0  " & vbCrLf _
                & "		WHEN CHARINDEX('6', Aplicat) > 0 THEN 1  " & vbCrLf _
                & "	END AS OreManopera " & vbCrLf _
                & "FROM IndiciRecapitulatii" & vbCrLf _
                & "" & vbCrLf _
                & "" & vbCrLf _
                & "" & vbCrLf _
                & "ORDER BY IndiciRecapitulatii.Denumire"
            Dim da As New SqlDataAdapter(cmd, utilDB.dataBaseConnectionString)
            da.Fill(DsIndiciRecapitulatii1.IndiciRecapitulatii)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the rows that dgvExemplu.Setup consumes: one row per link, with the level taken from
    ''' the hundreds of Pozitie, the display position, the value and the six application flags.
    ''' There is no Try here, so a database error propagates to the caller.
    ''' </summary>
    Private Sub fillTblIndiciCoeficienti()
        Dim cmd As String
        DsIndiciRecapitulatii1.IndiciCoeficienti.Clear()
        ' Nivel is the hundreds part of Pozitie as text: a stored 305 gives Nivel "3" and Pozitie
        ' "3. 5".
        cmd = "SELECT     Link_Recapitulatii_IndiciRecapitulatii.CodRecapitulatie, " & vbCrLf _
            & "		IndiciRecapitulatii.CodIndice, " & vbCrLf _
            & "		CAST(FLOOR(Link_Recapitulatii_IndiciRecapitulatii.Pozitie / 100) AS Varchar) AS Nivel, " & vbCrLf _
            & "		CAST(FLOOR(Link_Recapitulatii_IndiciRecapitulatii.Pozitie / 100) AS Varchar) + '. ' + " & vbCrLf _
            & "			CAST(Link_Recapitulatii_IndiciRecapitulatii.Pozitie - " & vbCrLf _
            & "			FLOOR(Link_Recapitulatii_IndiciRecapitulatii.Pozitie / 100) * 100 AS varchar) AS Pozitie, " & vbCrLf _
            & "            IndiciRecapitulatii.Denumire, " & vbCrLf _
            & "		Link_Recapitulatii_IndiciRecapitulatii.Valoare, " & vbCrLf _
            & "		Link_Recapitulatii_IndiciRecapitulatii.TipValoare, " & vbCrLf _
            & "		CASE WHEN CHARINDEX('1', Aplicat) = 0 THEN 0 WHEN CHARINDEX('1', Aplicat) > 0 THEN 1 END AS AplicatMaterial, " & vbCrLf _
            & "		CASE WHEN CHARINDEX('2', Aplicat) = 0 THEN 0 WHEN CHARINDEX('2', Aplicat) > 0 THEN 1 END AS AplicatManopera, " & vbCrLf _
            & "		CASE WHEN CHARINDEX('3', Aplicat) = 0 THEN 0 WHEN CHARINDEX('3', Aplicat) > 0 THEN 1 END AS AplicatUtilaj, " & vbCrLf _
            & "            CASE WHEN CHARINDEX('4', Aplicat) = 0 THEN 0 WHEN CHARINDEX('4', Aplicat) > 0 THEN 1 END AS AplicatTransport, " & vbCrLf _
            & "		CASE WHEN CHARINDEX('5', Aplicat) = 0 THEN 0 WHEN CHARINDEX('5', Aplicat) > 0 THEN 1 END AS AplicatGreutateMaterial, " & vbCrLf _
            & "		CASE WHEN CHARINDEX('6', Aplicat) = 0 THEN 0 WHEN CHARINDEX('6', Aplicat) > 0 THEN 1 END AS AplicatOreManopera" & vbCrLf _
            & "FROM         IndiciRecapitulatii INNER JOIN" & vbCrLf _
            & "                      Link_Recapitulatii_IndiciRecapitulatii ON IndiciRecapitulatii.CodIndice = Link_Recapitulatii_IndiciRecapitulatii.CodIndice" & vbCrLf _
            & "ORDER BY Link_Recapitulatii_IndiciRecapitulatii.Pozitie"
        Dim da As New SqlDataAdapter(cmd, utilDB.dataBaseConnectionString)
        da.Fill(DsIndiciRecapitulatii1.IndiciCoeficienti)
        da.Dispose()
    End Sub

    ''' <summary>
    ''' Makes sure the level rows exist, then rebuilds the preview of one recapitulation from
    ''' IndiciCoeficienti and Niveluri. CDec throws on text that is not numeric, so the six boxes
    ''' are expected to have passed textBoxCorect, which replaces bad input with "100".
    ''' </summary>
    Private Sub fillGridExemplu(ByVal codRecapitulatie As Long)
        FillNiveluriRecapitulatii(codRecapitulatie)
        dgvExemplu.Setup(Me.DsIndiciRecapitulatii1.IndiciCoeficienti, Me.DsIndiciRecapitulatii1.Niveluri, _
                                codRecapitulatie, CDec(txtValMat.Text), _
                                CDec(txtValMan.Text), _
                                CDec(txtValUt.Text), _
                                CDec(txtValTra.Text), _
                                CDec(txtValGM.Text), _
                                CDec(txtValOM.Text))
    End Sub

    ''' <summary>
    ''' Runs the body only the first time a recapitulation is shown in this session; later calls
    ''' find rows and keep any level names already edited. Levels 1 to 3 get fixed names, and levels
    ''' 4 to 6 come from NiveluriCoeficienti or from defaults.
    ''' </summary>
    Private Sub FillNiveluriRecapitulatii(ByVal codRecapitulatie As Long)
        Dim rows() As DataRow = DsIndiciRecapitulatii1.Niveluri.Select(DsIndiciRecapitulatii1.Niveluri.codRecapitulatieColumn.ColumnName & " = " & codRecapitulatie)
        If rows.Length = 0 Then
            DsIndiciRecapitulatii1.Niveluri.AddNiveluriRow(codRecapitulatie, 1, "Cheltuieli directe", True)
            DsIndiciRecapitulatii1.Niveluri.AddNiveluriRow(codRecapitulatie, 2, "Cheltuieli indirecte", True)
            DsIndiciRecapitulatii1.Niveluri.AddNiveluriRow(codRecapitulatie, 3, "Beneficiu", True)
            ' Accepting here leaves the three fixed levels Unchanged, so SaveAll never sees them;
            ' the rows filled from the database next are also Unchanged, because the adapter
            ' accepts them during Fill.
            DsIndiciRecapitulatii1.Niveluri.AcceptChanges()
            ' Only levels from 4 up are stored in the database; the recapitulation code is
            ' concatenated into the text.
            Dim cmd As String = "SELECT codRecapitulatie, Nivel, Denumire, 'True' AS Expanded" & vbCrLf _
                                & "FROM NiveluriCoeficienti" & vbCrLf _
                                & "WHERE codRecapitulatie = " & codRecapitulatie & " AND Nivel >=4"
            Dim da As New SqlDataAdapter(cmd, utilDB.dataBaseConnectionString)
            da.Fill(DsIndiciRecapitulatii1.Niveluri)
            da.Dispose()
            ' Defaults are added only for missing levels. If the database holds only level 4,
            ' levels 5 and 6 are added as Added rows, and SaveAll then inserts them into
            ' NiveluriCoeficienti.
            If IsNothing(DsIndiciRecapitulatii1.Niveluri.FindBycodRecapitulatieNivel(codRecapitulatie, 4)) Then
                DsIndiciRecapitulatii1.Niveluri.AddNiveluriRow(codRecapitulatie, 4, "Diverse cheltuieli 1", True)
            End If
            If IsNothing(DsIndiciRecapitulatii1.Niveluri.FindBycodRecapitulatieNivel(codRecapitulatie, 5)) Then
                DsIndiciRecapitulatii1.Niveluri.AddNiveluriRow(codRecapitulatie, 5, "Diverse cheltuieli 2", True)
            End If
            If IsNothing(DsIndiciRecapitulatii1.Niveluri.FindBycodRecapitulatieNivel(codRecapitulatie, 6)) Then
                DsIndiciRecapitulatii1.Niveluri.AddNiveluriRow(codRecapitulatie, 6, "Diverse cheltuieli 3", True)
            End If
        End If
    End Sub
#End Region

#Region "Functii BindingSource"

    ''' <summary>
    ''' Loads all data, then binds the grid to the default view of _dtExemplu, so the RowFilter set
    ''' on tree selection decides which preview rows appear.
    ''' </summary>
    Private Sub MySetup()
        fillDataSets()
        fillTreeColectii()
        dgvExemplu.DataSource = dgvExemplu._dtExemplu.DefaultView
    End Sub

#End Region

#Region "Treeview Functions"

    ''' <summary>
    ''' Asks clsGetCod for a new node key. It is given the tree table, the filter "codNod &lt;
    ''' 200000000" and bounds from 150000000 to 200000000. The new row hangs under the root (parent
    ''' 0) and stays Added until SaveAll inserts it, with the offset removed: key 150000007 is
    ''' stored as codColectie 50000007.
    ''' </summary>
    Private Sub adaugareColectie()
        Dim cod As Long
        Dim getCodColectie As New clsGetCod("ColectiiRecapitulatii", "codColectie", _dtTreeColectii, "codNod", "codNod < " & indexRecapitulatii)
        getCodColectie.ValoareMinima = 150000000
        getCodColectie.ValoareMaxima = 200 * 1000 * 1000
        cod = getCodColectie.getCod()
        _dtTreeColectii.AddTreeViewSourceRow(cod, 0, "Colectie noua", "Colectie noua", "Black", 0, 0, False, 0, String.Empty, False, 0, False, False, 0, String.Empty, 0, 0, 0, False, "", Today, Today, Today, False, 0)
        trvColectiiRecapitulatii.selectNod(cod, True)
        trvColectiiRecapitulatii.SelectedNode.BeginEdit()
    End Sub

    ''' <summary>
    ''' Starts label editing on the selected node; the new text is stored by AfterLabelEdit, and the
    ''' root is refused in both label-edit handlers.
    ''' </summary>
    Private Sub modificareColectie()
        If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) Then
            trvColectiiRecapitulatii.SelectedNode.BeginEdit()
        End If
    End Sub

    ''' <summary>
    ''' A collection can be deleted only when its node has no child recapitulations; the row is only
    ''' marked Deleted, and SaveAll later issues the DELETE. With three children the message reports
    ''' "3 recapitulatii" and nothing changes.
    ''' </summary>
    Private Sub stergereColectie()
        If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) AndAlso trvColectiiRecapitulatii.SelectedNode.Level = 1 Then
            Dim nrRecapitulatii As Integer = trvColectiiRecapitulatii.SelectedNode.Nodes.Count
            If nrRecapitulatii = 0 Then
                Dim nodSelectat As TreeViewSourceRow = _dtTreeColectii.FindBycodNod(trvColectiiRecapitulatii.SelectedDataSourceNode.codNod)
                nodSelectat.Delete()
            Else
                MessageBox.Show("Nu puteti sterge aceasta colectie deoarece contine " & _
                                nrRecapitulatii & " recapitulatii", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gets a recapitulation key from clsGetCod within 250000000 to 300000000, filtered on "codNod
    ''' &gt;= 200000000". The parent depends on the selected level: a collection receives a child,
    ''' while a selected recapitulation receives a sibling in the same collection.
    ''' </summary>
    Private Sub adaugareRecapitulatie()
        Dim cod As Long
        Dim codParinte As Long
        If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) Then
            Dim clsNewCod As New clsGetCod("Recapitulatii", "codRecapitulatie", _dtTreeColectii, "codNod", "codNod >= " & indexRecapitulatii)
            clsNewCod.ValoareMinima = 250000000
            clsNewCod.ValoareMaxima = 300000000
            cod = clsNewCod.getCod()
            Select Case trvColectiiRecapitulatii.SelectedNode.Level
                ' With the root selected the method reports a message and exits before any row is
                ' added.
                Case 0 'radacina treeView
                    MsgBox("Nu e normal sa se poata adauga colectii atunci cand este selectata radacina")
                    Exit Sub
                Case 1 'suntem in nodul de colectie si adaugam o recapitulatie
                    codParinte = trvColectiiRecapitulatii.SelectedDataSourceNode.DataSource.codNod
                Case 2 ' suntem in nodul de recapitulatie. trebuie adaugata o frate (la fel in colectia parinte)
                    codParinte = trvColectiiRecapitulatii.SelectedDataSourceNode.DataSource.codParinte
            End Select
            ' SaveAll inserts this row with both offsets removed: key 250000003 under parent
            ' 100000005 becomes CodRecapitulatie 50000003 in collection 5.
            _dtTreeColectii.AddTreeViewSourceRow(cod, codParinte, "Recapitulatie noua", "Recapitulatie noua", "Black", 0, 0, False, 0, String.Empty, False, 0, False, False, 0, String.Empty, 0, 0, 0, False, "", Today, Today, Today, False, 0)
            trvColectiiRecapitulatii.selectNod(cod, True)
            trvColectiiRecapitulatii.SelectedNode.BeginEdit()
        End If
    End Sub

    Private Sub modificareRecapitulatie()
        If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) AndAlso trvColectiiRecapitulatii.SelectedNode.Level = 2 Then
            trvColectiiRecapitulatii.SelectedNode.BeginEdit()
        End If
    End Sub

    ''' <summary>
    ''' Marks the tree row and all its link rows Deleted in memory after a Yes answer; SaveAll later
    ''' deletes the database rows, the tree row first and then the links. The dialog caption is the
    ''' generic tDel text.
    ''' </summary>
    Private Sub stergereRecapitulatie()
        If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) AndAlso trvColectiiRecapitulatii.SelectedNode.Level = 2 Then
            Try
                If MessageBox.Show("Stergeti recapitulatia selectata?", tDel, MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                        = Windows.Forms.DialogResult.Yes Then
                    ' The filter is built from the selection before the tree row is deleted, so it
                    ' names the recapitulation being removed whatever the tree does with its nodes
                    ' afterwards.
                    Dim strCodRecapitulatie As String = "codRecapitulatie=" & codRecapitulatieSelectata
                    trvColectiiRecapitulatii.SelectedDataSourceNode.DataSource.Delete()
                    For Each indiceLink As dsIndiciRecapitulatii.CoeficientiRecapitulatieRow _
                        In DsIndiciRecapitulatii1.CoeficientiRecapitulatie.Select(strCodRecapitulatie)
                        indiceLink.Delete()
                    Next
                    ' Rebuilds the preview for whatever codRecapitulatieSelectata returns once the
                    ' deletion is done.
                    fillGridExemplu(codRecapitulatieSelectata)
                End If
            Catch ex As Exception
                MessageBox.Show("Eroare baza de date : " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Clones the selected recapitulation through the stored procedure clonareRecapitulatie,
    ''' passing a code from clsGetCod for the clone, the source code and its collection, then
    ''' reloads everything on success.
    ''' </summary>
    Private Sub clonareRecapitulatie()
        If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) AndAlso trvColectiiRecapitulatii.SelectedNode.Level = 2 Then
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim cmd As SqlCommand = utilDB.createSProcCommand("clonareRecapitulatie", cnn)
            cmd.Parameters.Add("@codRecapitulatieClona", SqlDbType.BigInt).Value = New clsGetCod("Recapitulatie", "codRecapitulatie").getCod()
            cmd.Parameters.AddWithValue("@codRecapitulatie", codRecapitulatieSelectata)
            cmd.Parameters.AddWithValue("@codColectie", codColectieRecapitulatieSelectata)
            Try
                cmd.Connection.Open()
                clsGetCod.SalvareCod()
                cmd.ExecuteNonQuery()
                fillDataSets()
            Catch ex As Exception
                MessageBox.Show("Eroare baza de date :" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' The Finally block closes the connection whether the procedure succeeded or
                ' threw.
                cmd.Connection.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves pending edits first, then copies the source recapitulation into the destination
    ''' collection inside a separate transaction. SaveAll opens and commits its own connection, so a
    ''' rollback here does not undo what SaveAll already wrote.
    ''' </summary>
    Private Sub clonareRecapitulatieNonSP(ByVal codRecapitulatieSursa As Long, _
                                          ByVal codColectieDestinatie As Long)
        If Not IsNothing(trvColectiiRecapitulatii.SelectedNode) Then
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            ' The code generation and both INSERTs run on this connection and transaction, so the
            ' clone either fully appears or is rolled back.
            Dim tran As SqlTransaction = cnn.BeginTransaction()
            Try
                SaveAll()
                clonareRecapitulatieFostSP(codRecapitulatieSursa, codColectieDestinatie, cnn, tran)
                clsGetCod.SalvareCod()
                tran.Commit()
            Catch ex As Exception
                tran.Rollback()
                MessageBox.Show("Eroare baza de date :" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            cnn.Close()
            ' The reload runs after success or failure, so the tree shows either the new clone or
            ' the state left by the rollback.
            fillDataSets()
        End If
    End Sub

    ''' <summary>
    ''' Copies one Recapitulatii row under a new code and collection, with "Clona " prefixed to its
    ''' name, then copies all its link rows with the same positions, value types and values. It
    ''' returns the clone's code. All codes here are database codes, not tree keys: cloning 42 into
    ''' collection 5 with a new code of 77 inserts (5, 'Clona ' + Denumire, Tip, 77).
    ''' </summary>
    Private Shared Function clonareRecapitulatieFostSP(ByVal codRecapitulatie As Long, _
                                                       ByVal codColectieNou As Long, _
                                                       ByVal cnn As SqlConnection, _
                                                       ByVal tran As SqlTransaction) As Long
        ' clsGetCod receives the open connection and transaction, so its lookup runs inside the
        ' same transaction as the inserts.
        Dim codClona = New clsGetCod("Recapitulatii", "codRecapitulatie", cnn, tran).getCod()

        Dim cmd As String = "INSERT INTO Recapitulatii" & vbCrLf _
                                & "                      (codColectie, Denumire, Tip, CodRecapitulatie)" & vbCrLf _
                                & "SELECT     " & codColectieNou & ", 'Clona ' + Denumire, Tip, " & codClona & " AS CodRecapitulatie" & vbCrLf _
                                & "FROM         Recapitulatii AS RecapitulatiiSursa" & vbCrLf _
                                & "WHERE     (CodRecapitulatie = " & codRecapitulatie & ")"
        utilDB.executeNonQuery(cmd, cnn, tran)

        ' Copying Pozitie unchanged keeps the clone's indices in the same levels and order as the
        ' source.
        cmd = "INSERT INTO Link_Recapitulatii_IndiciRecapitulatii" & vbCrLf _
                & "                      (CodIndice, CodRecapitulatie, Pozitie, TipValoare, Valoare)" & vbCrLf _
                & "SELECT     CodIndice, " & codClona & " AS CodRecapitulatie, Pozitie, TipValoare, Valoare" & vbCrLf _
                & "FROM         Link_Recapitulatii_IndiciRecapitulatii AS Link_Recapitulatii_IndiciRecapitulatii_1" & vbCrLf _
                & "WHERE     (CodRecapitulatie = " & codRecapitulatie & ")"
        utilDB.executeNonQuery(cmd, cnn, tran)

        Return codClona
    End Function

    ''' <summary>
    ''' Writes every pending change of the tree table, CoeficientiRecapitulatie and Niveluri in one
    ''' transaction. Tree rows go to ColectiiRecapitulatii or Recapitulatii depending on the key
    ''' range; link rows are inserted, updated or deleted; level rows are written to
    ''' NiveluriCoeficienti. If any statement fails, everything is rolled back and the changes stay
    ''' pending in memory.
    ''' </summary>
    Private Sub SaveAll()
        Dim cnn As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlTransaction = cnn.BeginTransaction()
        Dim cmd As String
        Try
            ' GetChanges returns Nothing when no row is pending, and otherwise a copy holding only
            ' the changed rows with their RowState kept.
            If Not IsNothing(_dtTreeColectii.GetChanges()) Then
                Dim nod As TreeViewSourceRow
                For Each nod In _dtTreeColectii.GetChanges().Rows
                    Select Case nod.RowState
                        Case DataRowState.Added
                            ' Keys strictly between the two offsets are collections, and keys
                            ' above 200000000 are recapitulations; the root key 0 matches neither
                            ' branch, so it is never written. Key 100000005 is inserted as
                            ' codColectie 5.
                            If nod.codNod > indexColectii AndAlso nod.codNod < indexRecapitulatii Then
                                cmd = "INSERT INTO ColectiiRecapitulatii" & vbCrLf _
                                        & "                      (codColectie, Denumire)" & vbCrLf _
                                        & "VALUES     (" & nod.codNod - indexColectii & ",'" & utilDB.OptimizareStrForSql(nod.Denumire, True) & "')"
                                utilDB.executeNonQuery(cmd, cnn, tran)
                            ElseIf nod.codNod > indexRecapitulatii Then
                                cmd = "INSERT INTO Recapitulatii" & vbCrLf _
                                        & "                      (CodRecapitulatie, codColectie, Denumire)" & vbCrLf _
                                        & "VALUES     (" & nod.codNod - indexRecapitulatii & "," & nod.codParinte - indexColectii & ",'" & utilDB.OptimizareStrForSql(nod.Item("Denumire").ToString, True) & "')"
                                utilDB.executeNonQuery(cmd, cnn, tran)
                            End If

                        Case DataRowState.Modified
                            If nod.codNod > indexColectii AndAlso nod.codNod < indexRecapitulatii Then
                                cmd = "UPDATE    ColectiiRecapitulatii" & vbCrLf _
                                        & "SET              Denumire ='" & utilDB.OptimizareStrForSql(nod.Denumire, True) & "'" & vbCrLf _
                                        & "WHERE     (codColectie = " & nod.codNod - indexColectii & ")"
                                utilDB.executeNonQuery(cmd, cnn, tran)
                            ElseIf nod.codNod > indexRecapitulatii Then
                                cmd = "UPDATE    Recapitulatii" & vbCrLf _
                                        & "SET              Denumire = '" & utilDB.OptimizareStrForSql(nod.Item("Denumire").ToString(), True) & "'" & vbCrLf _
                                        & "WHERE     (CodRecapitulatie = " & nod.codNod - indexRecapitulatii & ")"
                                utilDB.executeNonQuery(cmd, cnn, tran)
                            End If

                        Case DataRowState.Deleted
                            ' A Deleted row throws when its current values are read, so its key is
                            ' taken from the Original version.
                            If nod.Item("codNod", DataRowVersion.Original) > indexColectii AndAlso nod.Item("codNod", DataRowVersion.Original) < indexRecapitulatii Then
                                cmd = "DELETE FROM ColectiiRecapitulatii" & vbCrLf _
                                    & "WHERE     (codColectie = " & CStr(nod.Item("codNod", DataRowVersion.Original).ToString - indexColectii) & ")"
                                utilDB.executeNonQuery(cmd, cnn, tran)
                            ElseIf nod.Item("codNod", DataRowVersion.Original) > indexRecapitulatii Then
                                cmd = "DELETE FROM Recapitulatii" & vbCrLf _
                                    & "WHERE     (CodRecapitulatie = " & CStr(nod.Item("codNod", DataRowVersion.Original).ToString - indexRecapitulatii) & ")"
                                utilDB.executeNonQuery(cmd, cnn, tran)
                            End If

                    End Select
                Next ' nod in modificate
            End If

            'Salvare Link _dtLinkIndiciRecapitulatii	
            If Not IsNothing(DsIndiciRecapitulatii1.CoeficientiRecapitulatie.GetChanges()) Then
                Dim linkIndiceRecapitulatie As dsIndiciRecapitulatii.CoeficientiRecapitulatieRow
                For Each linkIndiceRecapitulatie In DsIndiciRecapitulatii1.CoeficientiRecapitulatie.GetChanges.Rows
                    Select Case linkIndiceRecapitulatie.RowState
                        Case DataRowState.Added
                            ' TipValoare is sent as a SQL parameter, while the index,
                            ' recapitulation, position and value are concatenated into the text.
                            cmd = "INSERT INTO Link_Recapitulatii_IndiciRecapitulatii" & vbCrLf _
                                & "                      (CodIndice, CodRecapitulatie, Pozitie, TipValoare, Valoare)" & vbCrLf _
                                & "VALUES     (" & linkIndiceRecapitulatie.CodIndice & "," & _
                                linkIndiceRecapitulatie.codRecapitulatie & "," & _
                                linkIndiceRecapitulatie.PozitieBD & ",@TipValoare," & _
                                utilDB.VirgulaInPunctDec(linkIndiceRecapitulatie.Valoare) & ")"
                            Using cmdLink As New SqlCommand(cmd, cnn, tran)
                                cmdLink.Parameters.AddWithValue("@TipValoare", linkIndiceRecapitulatie.TipValoare)
                                cmdLink.ExecuteNonQuery()
                            End Using
                        Case DataRowState.Modified
                            ' Updates are keyed on CodIndice plus CodRecapitulatie, and Pozitie is
                            ' rewritten every time, so renumbering done by tsmiStergere_Click
                            ' reaches the database.
                            cmd = "UPDATE    Link_Recapitulatii_IndiciRecapitulatii" & vbCrLf _
                                & "SET              Pozitie =" & linkIndiceRecapitulatie.PozitieBD & ", TipValoare =@TipValoare, Valoare = " & _
                                utilDB.VirgulaInPunctDec(linkIndiceRecapitulatie.Valoare) & vbCrLf _
                                & "WHERE     (CodIndice = " & linkIndiceRecapitulatie.CodIndice & ") AND (CodRecapitulatie = " & _
                                linkIndiceRecapitulatie.codRecapitulatie & ")"
                            Using cmdLink As New SqlCommand(cmd, cnn, tran)
                                cmdLink.Parameters.AddWithValue("@TipValoare", linkIndiceRecapitulatie.TipValoare)
                                cmdLink.ExecuteNonQuery()
                            End Using
                        Case DataRowState.Deleted
                            ' The key of a deleted link is read from its Original version, for the
                            ' same reason as the tree rows.
                            cmd = "DELETE FROM Link_Recapitulatii_IndiciRecapitulatii" & vbCrLf _
                                        & "WHERE     (CodRecapitulatie = " & linkIndiceRecapitulatie("codRecapitulatie", DataRowVersion.Original).ToString & " AND " & vbCrLf _
                                        & "CodIndice = " & linkIndiceRecapitulatie("CodIndice", DataRowVersion.Original).ToString & ")"
                            utilDB.executeNonQuery(cmd, cnn, tran)
                    End Select
                Next ' indice in modificate

            End If

            ' Salvare Niveluri (Nivel >=4 si Denumire modificata)
            If Not IsNothing(DsIndiciRecapitulatii1.Niveluri.GetChanges) Then
                Dim nivel As dsIndiciRecapitulatii.NiveluriRow
                For Each nivel In DsIndiciRecapitulatii1.Niveluri.GetChanges().Rows
                    Select Case nivel.RowState
                        Case DataRowState.Added
                            ' Added or modified levels below 4 are skipped, matching the fixed
                            ' levels 1 to 3 that exist only in memory; deletions are not filtered
                            ' by level.
                            If nivel.Nivel >= 4 Then
                                cmd = "INSERT INTO NiveluriCoeficienti" & vbCrLf _
                                    & "                      (codRecapitulatie, Nivel, Denumire)" & vbCrLf _
                                    & "VALUES     (" & nivel.codRecapitulatie & "," & nivel.Nivel & ",'" & _
                                    utilDB.OptimizareStrForSql(nivel.Denumire, True) & "')"
                                utilDB.executeNonQuery(cmd, cnn, tran)
                            End If
                        Case DataRowState.Modified
                            If nivel.Nivel >= 4 Then
                                cmd = "UPDATE    NiveluriCoeficienti" & vbCrLf _
                                    & "SET              Denumire = '" & utilDB.OptimizareStrForSql(nivel.Denumire, True) & "'" & vbCrLf _
                                    & "WHERE     (codRecapitulatie = " & nivel.codRecapitulatie & ") AND (Nivel = " & nivel.Nivel & ")"
                                utilDB.executeNonQuery(cmd, cnn, tran)
                            End If
                        Case DataRowState.Deleted
                            cmd = "DELETE FROM NiveluriCoeficienti" & vbCrLf _
                                & "WHERE     (codRecapitulatie = " & nivel("codRecapitulatie", DataRowVersion.Original).ToString & ") AND (Nivel = " & nivel("Nivel", DataRowVersion.Original).ToString & ")"
                            utilDB.executeNonQuery(cmd, cnn, tran)
                    End Select
                Next
            End If
            ' This call runs before Commit, so an exception from it rolls back every statement
            ' above as well.
            clsGetCod.SalvareCod()
            tran.Commit()
            ' Accepting after the commit clears the pending changes so the next SaveAll does not
            ' repeat these statements.
            _dtTreeColectii.AcceptChanges()
            DsIndiciRecapitulatii1.CoeficientiRecapitulatie.AcceptChanges()
            DsIndiciRecapitulatii1.Niveluri.AcceptChanges()
        Catch ex As Exception
            ' After a rollback, AcceptChanges was never reached, so the same pending rows will be
            ' retried by the next SaveAll.
            tran.Rollback()
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        cnn.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch. The root row (key 0, parent -1) is accepted at once so
    ''' SaveAll never sees it. Collections come in under parent 0 with the collection offset, and
    ''' recapitulations come in under their collection's key with both offsets. Rows added by Fill
    ''' are Unchanged, so only later edits become pending.
    ''' </summary>
    Private Sub fillTreeColectii()
        _dtTreeColectii.Clear()
        _dtTreeColectii.AddTreeViewSourceRow(0, -1, "Recapitulatii", "Recapitulatii", "Black", 0, 0, True, 0, "", False, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, 0)
        _dtTreeColectii.AcceptChanges()
        Dim cmd As String = "SELECT codColectie + " & indexColectii & " AS codNod, 0 AS codParinte, Denumire, Denumire AS ToolTip, 'Black' AS CuloareFont, 0 AS ImageIndex, " & vbCrLf _
            & "0 AS SelectedImageIndex, 'True' AS Expanded FROM ColectiiRecapitulatii"
        Dim da As New SqlDataAdapter(cmd, utilDB.dataBaseConnectionString)
        da.Fill(_dtTreeColectii)

        cmd = "SELECT codRecapitulatie + " & indexRecapitulatii & " AS codNod, " & vbCrLf _
            & "codColectie + " & indexColectii & " AS codParinte, Denumire, Denumire AS ToolTip, 'Black' AS CuloareFont, 0 AS ImageIndex, " & vbCrLf _
            & "0 AS SelectedImageIndex, 'False' AS Expanded FROM Recapitulatii"
        ' The same adapter is reused with new command text; the second Fill appends the
        ' recapitulations to the collection rows already loaded.
        da.SelectCommand.CommandText = cmd
        da.Fill(_dtTreeColectii)
        da.Dispose()

        ' The data source is assigned after both fills, so the tree is built from the complete
        ' table, and ExpandAll then opens every level.
        trvColectiiRecapitulatii.DataSource = _dtTreeColectii
        trvColectiiRecapitulatii.ExpandAll()
    End Sub

#End Region

#Region "events TreeView Recapitulatii"
    ''' <summary>
    ''' Builds the preview only when a recapitulation is selected and _dtExemplu holds no index rows
    ''' for it yet. Otherwise it just sets dgvExemplu._codRecapitulatie, so rows already built, and
    ''' possibly edited, are reused. The RowFilter then shows that recapitulation's visible rows;
    ''' for a collection or the root the filter names code -1.
    ''' </summary>
    Private Sub trvColectiiRecapitulatii_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvColectiiRecapitulatii.AfterSelect
        Dim codRecapitulatie As Long = codRecapitulatieSelectata
        If dgvExemplu._dtExemplu.Select(dgvExemplu._dtExemplu.codRecapitulatieColumn.ColumnName & " = " & codRecapitulatie & " AND " _
                & dgvExemplu._dtExemplu.TipRandColumn.ColumnName & " = " & DataGridViewRecapitulatie.TipRandExemplu.IndiceCoeficirent).Length = 0 AndAlso codRecapitulatie > -1 Then
            fillGridExemplu(codRecapitulatie)
        Else
            dgvExemplu._codRecapitulatie = codRecapitulatie
        End If

        ' Rows whose Vizibil is False stay hidden even when they belong to the selected
        ' recapitulation.
        dgvExemplu._dtExemplu.DefaultView.RowFilter = "Vizibil = True AND codRecapitulatie = " & codRecapitulatie
    End Sub

    ''' <summary>
    ''' Together these two fields remember, from one BeforeLabelEdit call to the next, which node
    ''' was last asked to edit and how many requests it has had.
    ''' </summary>
    Private nrClicuri As Integer
    Private nodSelectat As DataSourceTreeNode

    ''' <summary>
    ''' A label edit is allowed only on the second request in a row for the same node. A new node
    ''' resets the count to 1 and is cancelled; the same node again sets the count to 2 and is
    ''' allowed. Clicking A cancels, clicking A again edits, and clicking B then cancels. The root
    ''' is always cancelled.
    ''' </summary>
    Private Sub trvColectiiRecapitulatii_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles trvColectiiRecapitulatii.BeforeLabelEdit
        If Not e.Node.Equals(nodSelectat) Then
            nrClicuri = 0
            nodSelectat = e.Node
        Else
            nrClicuri = 1
        End If
        nrClicuri += 1
        If nrClicuri <> 2 OrElse e.Node.Level = 0 Then e.CancelEdit = True : Exit Sub
    End Sub

    ''' <summary>
    ''' Copies an accepted label into Denumire and ToolTip of the bound row, which makes the row
    ''' Modified (or keeps it Added) so SaveAll writes the name. A label that is Nothing, as when
    ''' the edit is abandoned, or an empty one cancels the edit, and the old text stays.
    ''' </summary>
    Private Sub trvColectiiRecapitulatii_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles trvColectiiRecapitulatii.AfterLabelEdit
        If e.Node.Level = 0 Then e.CancelEdit = True : Exit Sub
        Dim dataSource As TreeViewSourceRow = CType(e.Node, DataSourceTreeNode).DataSource
        Dim str As String = e.Label
        If Not String.IsNullOrEmpty(e.Label) Then
            dataSource.Denumire = e.Label
            dataSource("ToolTip") = e.Label
        Else
            e.CancelEdit = True
        End If
    End Sub

    ''' <summary>
    ''' Sets up the tree menu for the selected level. At the root only "add collection" is enabled.
    ''' On a collection, paste is enabled only after something was cut or copied. On a
    ''' recapitulation, rename, delete, duplicate, cut and copy are enabled, add shows the generic
    ''' caption disabled, and the last three items appear only for the identifiers listed below.
    ''' With nothing selected every item is hidden.
    ''' </summary>
    Private Sub cmsColectiiRecapitulatii_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTreeRecapitulatii.Opening
        If IsNothing(trvColectiiRecapitulatii.SelectedNode) Then
            setMeniuri(False, False, String.Empty, _
                        False, False, String.Empty, _
                        False, False, String.Empty, _
                        False, False, _
                        False, False, _
                        False, False, _
                        False, False, _
                        False, False, _
                        False, False, _
                        False, False)
            Exit Sub
        End If
        tsmiAddTree.Visible = True
        tsmiModTree.Visible = True
        tsmiDelTree.Visible = True
        Select Case trvColectiiRecapitulatii.SelectedNode.Level
            Case 0
                setMeniuri(True, True, tAddColectie, _
                            False, True, tMod, _
                            False, True, tDel, _
                            False, False, _
                            False, True, _
                            False, True, _
                            False, True, _
                            False, False, _
                            False, False, _
                            False, False)
            Case 1
                setMeniuri(True, True, tAddRecap, _
                            True, True, tModColectie, _
                            True, True, tDelColectie, _
                            False, False, _
                            False, True, _
                            False, True, _
                            Not IsNothing(clsPasteRecapitulatii.instantaCurenta), True, _
                            False, False, _
                            False, False, _
                            False, False)
            Case 2
                Dim visibleDataConstruct As Boolean
                ' Only the two listed identifier strings show the extra items; any other value
                ' leaves visibleDataConstruct False and the items hidden.
                Select Case clsFormatareCelulaGrid.getID_HASPString()
                    Case "934504003", "2020221449"
                        visibleDataConstruct = True
                End Select
                setMeniuri(False, True, tAdd, _
                            True, True, tModRecap, _
                            True, True, tDelRecap, _
                            True, True, _
                            True, True, _
                            True, True, _
                            False, True, _
                            visibleDataConstruct, visibleDataConstruct, _
                            visibleDataConstruct, visibleDataConstruct, _
                            visibleDataConstruct, visibleDataConstruct)

        End Select
    End Sub

    ''' <summary>
    ''' Sets Enabled and Visible of every tree-menu item from positional arguments in a fixed order.
    ''' Only the first three items also receive a caption, because their click handlers dispatch on
    ''' that caption.
    ''' </summary>
    Private Sub setMeniuri(ByVal tsmiAddTree_Enabled As Boolean, ByVal tsmiAddTree_Visible As Boolean, ByVal tsmiAddTree_Text As String, _
                            ByVal tsmiModTree_Enabled As Boolean, ByVal tsmiModTree_Visible As Boolean, ByVal tsmiModTree_Text As String, _
                            ByVal tsmiDelTree_Enabled As Boolean, ByVal tsmiDelTree_Visible As Boolean, ByVal tsmiDelTree_Text As String, _
                            ByVal tsmiDuplicareRecapitulatie_Enabled As Boolean, ByVal tsmiDuplicareRecapitulatie_Visible As Boolean, _
                            ByVal tsmiCut_Enabled As Boolean, ByVal tsmiCut_Visible As Boolean, _
                            ByVal tsmiCopy_Enabled As Boolean, ByVal tsmiCopy_Visible As Boolean, _
                            ByVal tsmiPaste_Enabled As Boolean, ByVal tsmiPaste_Visible As Boolean, _
                            ByVal tsmiDataConstruct_Enabled As Boolean, ByVal tsmiDataConstruct_Visible As Boolean, _
                            ByVal tsmiDataConstructSelectRecapitulatie_Enabled As Boolean, ByVal tsmiDataConstructSelectRecapitulatie_Visible As Boolean, _
                            ByVal tsmiDataConstructSetCodHasp_Enabled As Boolean, ByVal tsmiDataConstructSetCodHasp_Visible As Boolean)
        With tsmiAddTree
            .Enabled = tsmiAddTree_Enabled
            .Visible = tsmiAddTree_Visible
            .Text = tsmiAddTree_Text
        End With

        With tsmiModTree
            .Enabled = tsmiModTree_Enabled
            .Visible = tsmiModTree_Visible
            .Text = tsmiModTree_Text
        End With

        With tsmiDelTree
            .Enabled = tsmiDelTree_Enabled
            .Visible = tsmiDelTree_Visible
            .Text = tsmiDelTree_Text
        End With

        With tsmiDuplicareRecapitulatie
            .Enabled = tsmiDuplicareRecapitulatie_Enabled
            .Visible = tsmiDuplicareRecapitulatie_Visible
        End With

        With tsmiCut
            .Enabled = tsmiCut_Enabled
            .Visible = tsmiCut_Visible
        End With

        With tsmiCopy
            .Enabled = tsmiCopy_Enabled
            .Visible = tsmiCopy_Visible
        End With

        With tsmiPaste
            .Enabled = tsmiPaste_Enabled
            .Visible = tsmiPaste_Visible
        End With

        With tsmiDataConstruct
            .Enabled = tsmiDataConstruct_Enabled
            .Visible = tsmiDataConstruct_Visible
        End With

        With tsmiDataConstructSelectRecapitulatie
            .Enabled = tsmiDataConstructSelectRecapitulatie_Enabled
            .Visible = tsmiDataConstructSelectRecapitulatie_Visible
        End With

        With tsmiDataConstructSetCodHasp
            .Enabled = tsmiDataConstructSetCodHasp_Enabled
            .Visible = tsmiDataConstructSetCodHasp_Visible
        End With

    End Sub

    ''' <summary>
    ''' Dispatches on the caption set by setMeniuri; a caption matching neither constant does
    ''' nothing.
    ''' </summary>
    Private Sub tsmiAddTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAddTree.Click
        Select Case tsmiAddTree.Text
            Case tAddColectie
                adaugareColectie()
            Case tAddRecap
                adaugareRecapitulatie()
        End Select
    End Sub

    Private Sub tsmiModTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModTree.Click
        Select Case tsmiModTree.Text
            Case tModColectie
                modificareColectie()
            Case tModRecap
                modificareRecapitulatie()
        End Select
    End Sub

    Private Sub tsmiDelTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDelTree.Click
        Select Case tsmiDelTree.Text
            Case tDelColectie
                stergereColectie()
            Case tDelRecap
                stergereRecapitulatie()
        End Select
    End Sub

    ''' <summary>
    ''' Saves pending edits and clones the selected recapitulation into its own collection;
    ''' clonareRecapitulatieNonSP runs SaveAll once more before cloning.
    ''' </summary>
    Private Sub tsmiDuplicareRecapitulatie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDuplicareRecapitulatie.Click
        SaveAll()
        clonareRecapitulatieNonSP(codRecapitulatieSelectata, codColectieRecapitulatieSelectata)
    End Sub

    Private Sub tsmiCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCut.Click
        AddRecapitulatieSelectataToClipboard(GarneTo.ClipboardValues.ConstanteClipboardValues.TipCopiere.Cut)
    End Sub

    Private Sub tsmiCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCopy.Click
        AddRecapitulatieSelectataToClipboard(GarneTo.ClipboardValues.ConstanteClipboardValues.TipCopiere.Copy)
    End Sub

    ''' <summary>
    ''' Constructing clsPasteRecapitulatii stores the instance in instantaCurenta, so the local
    ''' variable only fills its fields; the most recent cut or copy replaces any earlier one.
    ''' </summary>
    Private Sub AddRecapitulatieSelectataToClipboard(ByVal tipCopiere As GarneTo.ClipboardValues.ConstanteClipboardValues.TipCopiere)
        Dim PasteRecapitulatieSelectataToClipboard = New clsPasteRecapitulatii()
        PasteRecapitulatieSelectataToClipboard.codRecapitulatieOriginala = codRecapitulatieSelectata
        PasteRecapitulatieSelectataToClipboard.tipCopiere = tipCopiere
    End Sub

    ''' <summary>
    ''' Pastes into the selected collection. Copy clones the source there; Cut saves pending edits,
    ''' moves the recapitulation by updating its codColectie directly, and reloads. instantaCurenta
    ''' is not cleared, so the same entry can be pasted again.
    ''' </summary>
    Private Sub tsmiPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPaste.Click
        Dim clipboardAdresaRecapitulatie = clsPasteRecapitulatii.instantaCurenta
        If Not IsNothing(clipboardAdresaRecapitulatie) Then
            clipboardAdresaRecapitulatie.codParinteNou = codColectieSelectata
            Select Case clipboardAdresaRecapitulatie.tipCopiere
                Case GarneTo.ClipboardValues.ConstanteClipboardValues.TipCopiere.Copy
                    clonareRecapitulatieNonSP(clipboardAdresaRecapitulatie.codRecapitulatieOriginala, _
                                                    clipboardAdresaRecapitulatie.codParinteNou)
                Case GarneTo.ClipboardValues.ConstanteClipboardValues.TipCopiere.Cut
                    SaveAll()
                    Dim sqlUpdate As String = "UPDATE Recapitulatii SET codColectie = " & clipboardAdresaRecapitulatie.codParinteNou & _
                                    " WHERE codRecapitulatie = " & clipboardAdresaRecapitulatie.codRecapitulatieOriginala
                    ' This overload receives no connection or transaction from here, so the move
                    ' is not part of the SaveAll transaction that ran just before.
                    GarneTo.Utilitare.utilDB.executeNonQuery(sqlUpdate)
                    fillDataSets()
                Case Else
                    Throw New NotImplementedException("Caz neimplementat: " & clipboardAdresaRecapitulatie.tipCopiere.ToString())
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Holds one cut or copy request in process memory rather than on the system clipboard; the
    ''' shared field always points to the last instance created.
    ''' </summary>
    Private Class clsPasteRecapitulatii
        Public Shared instantaCurenta As clsPasteRecapitulatii
        Public codRecapitulatieOriginala As Long
        Public codParinteNou As Long
        Public tipCopiere As GarneTo.ClipboardValues.ConstanteClipboardValues.TipCopiere
        Public Sub New()
            instantaCurenta = Me
        End Sub
    End Class

#End Region

#Region "Events DataGrid Exemplu"

    ''' <summary>
    ''' These six properties parse the sample-value boxes with CDec on every read, so text that is
    ''' not numeric throws when the preview is rebuilt.
    ''' </summary>
    Private ReadOnly Property ValoareMaterial() As Decimal
        Get
            Return CDec(txtValMat.Text)
        End Get
    End Property

    Private ReadOnly Property ValoareManopera() As Decimal
        Get
            Return CDec(txtValMan.Text)
        End Get
    End Property

    Private ReadOnly Property ValoareUtilaj() As Decimal
        Get
            Return CDec(txtValUt.Text)
        End Get
    End Property

    Private ReadOnly Property ValoareTransport() As Decimal
        Get
            Return CDec(txtValTra.Text)
        End Get
    End Property

    Private ReadOnly Property ValoareGreutateMaterial() As Decimal
        Get
            Return CDec(txtValGM.Text)
        End Get
    End Property

    Private ReadOnly Property ValoareOreManopera() As Decimal
        Get
            Return CDec(txtValOM.Text)
        End Get
    End Property

    ''' <summary>
    ''' Stores a level name edited in the grid on the Niveluri row created by
    ''' FillNiveluriRecapitulatii; SaveAll writes it only for levels 4 and up.
    ''' </summary>
    Private Sub dgvExemplu_DenumireModificata(ByVal codRecapitulatie As Long, ByVal Nivel As Integer, ByVal Denumire As String) Handles dgvExemplu.DenumireModificata
        Dim dr As dsIndiciRecapitulatii.NiveluriRow = DsIndiciRecapitulatii1.Niveluri.FindBycodRecapitulatieNivel(codRecapitulatie, Nivel)
        dr.Denumire = Denumire
    End Sub

    ''' <summary>
    ''' A value edited in the grid updates the matching link row, which SaveAll then writes with
    ''' UPDATE; when no link exists for the pair the edit is ignored.
    ''' </summary>
    Private Sub dgvExemplu_ValoareModificata(ByVal codRecapitulatie As Long, ByVal codIndice As Long, ByVal Nivel As Integer, ByVal Valoare As Decimal) Handles dgvExemplu.ValoareModificata
        Dim dr As dsIndiciRecapitulatii.CoeficientiRecapitulatieRow = DsIndiciRecapitulatii1.CoeficientiRecapitulatie.FindBycodRecapitulatieCodIndice(codRecapitulatie, codIndice)
        If Not IsNothing(dr) Then
            dr.Valoare = Valoare
        End If
    End Sub

    Private Sub dgvExemplu_TipValoareModificat(ByVal codRecapitulatie As Long, ByVal codIndice As Long, ByVal tipValoare As String) Handles dgvExemplu.TipValoareModificat
        Dim dr As dsIndiciRecapitulatii.CoeficientiRecapitulatieRow = DsIndiciRecapitulatii1.CoeficientiRecapitulatie.FindBycodRecapitulatieCodIndice(codRecapitulatie, codIndice)
        dr.TipValoare = tipValoare
    End Sub

    ''' <summary>
    ''' Keeps the stored and display positions in step: 203 gives PozitieBD 203 and Pozitie "2. "
    ''' plus CInt("03"), that is "2. 3". The level is taken from the first digit only.
    ''' </summary>
    Private Sub dgvExemplu_PozitieBDModificat(ByVal codRecapitulatie As Long, ByVal codIndice As Long, ByVal PozitieNoua As Integer) Handles dgvExemplu.PozitieBDModificat
        Dim dr As dsIndiciRecapitulatii.CoeficientiRecapitulatieRow = DsIndiciRecapitulatii1.CoeficientiRecapitulatie.FindBycodRecapitulatieCodIndice(codRecapitulatie, codIndice)
        dr.PozitieBD = PozitieNoua
        dr.Pozitie = PozitieNoua.ToString.Substring(0, 1) & ". " & CInt(PozitieNoua.ToString.Substring(1))
    End Sub

#End Region

#Region "Events Coeficienti Selectie"

    ''' <summary>
    ''' Enables row commands only when the grid has a current row. "Add level" needs a
    ''' recapitulation selected and a last visible row below level 6 (or no rows), so a last row at
    ''' level 6 disables it. The expand/collapse caption follows the Expanded flag of the current
    ''' row's level.
    ''' </summary>
    Private Sub cmsCoeficientiRecapitulatie_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
            Handles cmsCoeficientiRecapitulatie.Opening
        tsmiAdaugareIndici.Enabled = Not IsNothing(dgvExemplu.CurrentRow)
        tsmiAdaugareNivel.Enabled = (dgvExemplu._dtExemplu.DefaultView.Count = 0 OrElse CInt(dgvExemplu._dtExemplu.DefaultView(dgvExemplu._dtExemplu.DefaultView.Count - 1)(dgvExemplu._dtExemplu.NivelColumn.ColumnName)) < 6) AndAlso _
                                    Not IsNothing(trvColectiiRecapitulatii.SelectedNode) AndAlso trvColectiiRecapitulatii.SelectedNode.Level = 2
        tsmiStergere.Enabled = Not IsNothing(dgvExemplu.CurrentRow)
        tsmiExpandCollapseNivel.Enabled = Not IsNothing(dgvExemplu.CurrentRow)
        If Not IsNothing(dgvExemplu.CurrentRow) Then
            If dgvExemplu._dtNiveluri.FindBycodRecapitulatieNivel(CLng(dgvExemplu.CurrentRow.Cells(dgvExemplu.dgcolCodRecapitulatie.Name).Value), _
                                            CInt(dgvExemplu.CurrentRow.Cells(dgvExemplu.dgcolNivel.Name).Value)).Expanded Then
                tsmiExpandCollapseNivel.Text = "Restrangere nivel"
            Else
                tsmiExpandCollapseNivel.Text = "Expandare nivel"
            End If
        Else
            tsmiExpandCollapseNivel.Text = "Expandare/Restrangere nivel"
        End If

    End Sub

    ''' <summary>
    ''' Opens the index picker with the codes already used and the current row's level. Each picked
    ''' index gets the next free position in that level and is added to CoeficientiRecapitulatie and
    ''' IndiciCoeficienti, and the preview is rebuilt. The new link rows are Added, so SaveAll
    ''' inserts them.
    ''' </summary>
    Private Sub tsmiAdaugareIndici_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAdaugareIndici.Click
        Dim pozitieNod As Integer = CInt(dgvExemplu.CurrentRow.Cells(dgvExemplu.dgcolNivel.Name).Value)
        Dim frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.IndiciRecapitulatii, True)
        frm._coduriIndiciAdaugati = coduriIndiciAdaugati()
        frm._NivelTreeIndiciRecapitulatie = pozitieNod
        frm.ShowDialog()
        If frm.lstDetaliiIndice.Count > 0 Then
            ' Takes the highest stored position whose display text starts with the level: with 201
            ' and 202 in level 2 the maximum is 202, and the first new index gets 203. With no
            ' index in the level, Compute returns DBNull and numbering starts from 200, so the
            ' first index gets 201.
            Dim maxPozitie As Object = _
                DsIndiciRecapitulatii1.CoeficientiRecapitulatie.Compute("MAX(PozitieBD)", "codRecapitulatie = " & codRecapitulatieSelectata & _
                                        " AND Pozitie LIKE '" & pozitieNod & ". %'")
            Dim pozitie As Long
            If IsDBNull(maxPozitie) Then
                pozitie = pozitieNod * 100
            Else
                pozitie = CLng(maxPozitie)
            End If
            Dim detaliiIndice As dsIndiciRecapitulatii.IndiciRecapitulatiiRow
            For Each detaliiIndice In frm.lstDetaliiIndice
                Dim valoare As Decimal = 0
                Dim pozitieCulese As String
                pozitie += 1
                ' The index row is built detached and copies only non-null fields from the
                ' picker's row; it is added to IndiciRecapitulatii only when that CodIndice is not
                ' already there.
                Dim row As dsIndiciRecapitulatii.IndiciRecapitulatiiRow = DsIndiciRecapitulatii1.IndiciRecapitulatii.NewIndiciRecapitulatiiRow()
                With row
                    .CodIndice = detaliiIndice.CodIndice
                    If Not IsDBNull(detaliiIndice("codCategorie")) Then _
                        .codCategorie = detaliiIndice.codCategorie
                    If Not IsDBNull(detaliiIndice("Tip")) Then _
                        .Tip = detaliiIndice.Tip
                    If Not IsDBNull(detaliiIndice("Denumire")) Then _
                        .Denumire = detaliiIndice.Denumire
                    If Not IsDBNull(detaliiIndice("Valoare")) Then _
                        valoare = detaliiIndice.Valoare
                    If Not IsDBNull(detaliiIndice("Material")) Then _
                        .Material = detaliiIndice.Material
                    If Not IsDBNull(detaliiIndice("Manopera")) Then _
                        .Manopera = detaliiIndice.Manopera
                    If Not IsDBNull(detaliiIndice("Utilaj")) Then _
                        .Utilaj = detaliiIndice.Utilaj
                    If Not IsDBNull(detaliiIndice("Transport")) Then _
                        .Transport = detaliiIndice.Transport
                    If Not IsDBNull(detaliiIndice("GreutateMaterial")) Then _
                        .GreutateMaterial = detaliiIndice.GreutateMaterial
                    If Not IsDBNull(detaliiIndice("OreManopera")) Then _
                        .OreManopera = detaliiIndice.OreManopera
                End With
                If IsNothing(DsIndiciRecapitulatii1.IndiciRecapitulatii.FindByCodIndice(detaliiIndice.CodIndice)) Then
                    DsIndiciRecapitulatii1.IndiciRecapitulatii.AddIndiciRecapitulatiiRow(row)
                End If

                Dim tipValoare As String
                ' Select Case True takes the first true flag, so an index with both
                ' GreutateMaterial and OreManopera set gets "lei/tona"; with neither it gets "%".
                Select Case True
                    Case getBoolValue(detaliiIndice("GreutateMaterial"))
                        tipValoare = "lei/tona"
                    Case getBoolValue(detaliiIndice("OreManopera"))
                        tipValoare = "lei/ora"
                    Case Else
                        tipValoare = "%"
                End Select
                ' Integer division and Mod rebuild the display form used by the SQL queries, so
                ' 203 gives "2. 3".
                pozitieCulese = (pozitie \ 100) & ". " & (pozitie Mod 100)
                DsIndiciRecapitulatii1.CoeficientiRecapitulatie.AddCoeficientiRecapitulatieRow(codRecapitulatieSelectata, detaliiIndice.CodIndice, detaliiIndice.Denumire, pozitie, pozitieCulese, valoare, tipValoare)
                DsIndiciRecapitulatii1.IndiciCoeficienti.AddIndiciCoeficientiRow(codRecapitulatieSelectata, detaliiIndice.CodIndice, pozitieNod, pozitieCulese, detaliiIndice.Denumire, valoare, tipValoare, getBoolValue(detaliiIndice("Material")), getBoolValue(detaliiIndice("Manopera")), getBoolValue(detaliiIndice("Utilaj")), getBoolValue(detaliiIndice("Transport")), getBoolValue(detaliiIndice("GreutateMaterial")), getBoolValue(detaliiIndice("OreManopera")))
            Next
            dgvExemplu.Setup(DsIndiciRecapitulatii1.IndiciCoeficienti, DsIndiciRecapitulatii1.Niveluri, codRecapitulatieSelectata, _
                            ValoareMaterial, ValoareManopera, ValoareUtilaj, ValoareTransport, ValoareGreutateMaterial, ValoareOreManopera)
        End If
    End Sub

    ''' <summary>
    ''' Produces a comma-separated list of the index codes already linked to the selected
    ''' recapitulation, such as "5, 9, 12". The leading ", " is removed, and with no links the
    ''' result is empty.
    ''' </summary>
    Private Function coduriIndiciAdaugati() As String
        Dim sbCodIndice As String = String.Empty
        Dim row As dsIndiciRecapitulatii.CoeficientiRecapitulatieRow
        For Each row In DsIndiciRecapitulatii1.CoeficientiRecapitulatie.Select(conditieSqlRecapitulatie)
            sbCodIndice = sbCodIndice & ", " & row.CodIndice
        Next
        If sbCodIndice.Length > 0 Then
            sbCodIndice = sbCodIndice.Remove(0, 2)
        End If
        Return sbCodIndice
    End Function

    ''' <summary>
    ''' Adds a name row and a total row for the next level to _dtExemplu only; nothing here reaches
    ''' the database. The index codes are synthetic: if NivelMaxim returns 4, level 5 uses
    ''' 1000000005 and 3000000005. The Niveluri row for the new level must exist;
    ''' FillNiveluriRecapitulatii creates levels 1 to 6, and the menu allows adding only below 6.
    ''' </summary>
    Private Sub tsmiAdaugareNivel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNivel.Click
        Dim nivel As Integer = dgvExemplu._dtExemplu.NivelMaxim(codRecapitulatieSelectata) + 1
        'adaugam denumirea
        Dim newExemplu As dsIndiciRecapitulatii.ExempluRow = dgvExemplu._dtExemplu.NewExempluRow()
        newExemplu.codRecapitulatie = codRecapitulatieSelectata
        newExemplu.CodIndice = 1000000000 + nivel
        newExemplu.Nivel = nivel
        newExemplu.Denumire = DsIndiciRecapitulatii1.Niveluri.FindBycodRecapitulatieNivel(codRecapitulatieSelectata, nivel).Denumire
        newExemplu.Vizibil = True
        newExemplu.TipValoare = String.Empty
        newExemplu.TipRand = DataGridViewRecapitulatie.TipRandExemplu.Denumire
        dgvExemplu._dtExemplu.AddExempluRow(newExemplu)

        newExemplu = dgvExemplu._dtExemplu.NewExempluRow()
        'adaugam total denumire
        newExemplu.codRecapitulatie = codRecapitulatieSelectata
        newExemplu.CodIndice = 3000000000 + nivel
        newExemplu.Nivel = nivel
        newExemplu.Denumire = "Total " & DsIndiciRecapitulatii1.Niveluri.FindBycodRecapitulatieNivel(codRecapitulatieSelectata, nivel).Denumire
        newExemplu.Vizibil = True
        newExemplu.TipValoare = String.Empty
        newExemplu.TipRand = DataGridViewRecapitulatie.TipRandExemplu.TotalDenumire
        dgvExemplu._dtExemplu.AddExempluRow(newExemplu)
    End Sub

    ''' <summary>
    ''' For each selected index row, the later indices of the same level move up one slot before the
    ''' index is deleted, so positions stay consecutive. Rows of other types, such as names and
    ''' totals, are skipped. Deleting 202 from 201..204 searches above 202 and below 202 + 100 - 2 =
    ''' 300, so 203 becomes 202 and 204 becomes 203.
    ''' </summary>
    Private Sub tsmiStergere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiStergere.Click
        If dgvExemplu.RowCount > 0 Then
            Dim codRecapitulatie As Long = codRecapitulatieSelectata
            For Each drgv As DataGridViewRow In utilControale.randuriCuSelectie(dgvExemplu)
                Dim drExemplu As dsIndiciRecapitulatii.ExempluRow = CType(CType(drgv.DataBoundItem, DataRowView).Row, dsIndiciRecapitulatii.ExempluRow)
                Select Case drExemplu.TipRand
                    Case DataGridViewRecapitulatie.TipRandExemplu.IndiceCoeficirent
                        Dim codIndice As Long = CLng(drgv.Cells(dgvExemplu.dgcolCodIndice.Name).Value)
                        Dim indicelink As dsIndiciRecapitulatii.CoeficientiRecapitulatieRow _
                                        = DsIndiciRecapitulatii1.CoeficientiRecapitulatie.FindBycodRecapitulatieCodIndice(codRecapitulatieSelectata, codIndice)
                        Dim poz As Long = indicelink.PozitieBD
                        Dim pozS As String = indicelink.Pozitie
                        For Each link As dsIndiciRecapitulatii.CoeficientiRecapitulatieRow In _
                            DsIndiciRecapitulatii1.CoeficientiRecapitulatie.Select(DsIndiciRecapitulatii1.CoeficientiRecapitulatie.codRecapitulatieColumn.ColumnName & " = " & _
                                                                                            codRecapitulatie & " AND " _
                                                                                            & DsIndiciRecapitulatii1.CoeficientiRecapitulatie.PozitieBDColumn.ColumnName _
                                                                                            & " > " & indicelink.PozitieBD & " AND " _
                                                                                            & DsIndiciRecapitulatii1.CoeficientiRecapitulatie.PozitieBDColumn.ColumnName _
                                                                                            & " < " & indicelink.PozitieBD + 100 - indicelink.PozitieBD Mod 100, _
                                                                                            DsIndiciRecapitulatii1.CoeficientiRecapitulatie.PozitieBDColumn.ColumnName)
                            ' Each later link takes the slot freed before it; poz and pozS then
                            ' hold that link's old slot for the next one in order.
                            Dim old As Long = poz
                            Dim oldS As String = pozS
                            poz = link.PozitieBD
                            pozS = link.Pozitie
                            link.PozitieBD = old
                            link.Pozitie = oldS
                            ' IndiciCoeficienti is keyed by level, which is read from the first
                            ' digit of the position text, and its display position is updated to
                            ' match.
                            Dim row As dsIndiciRecapitulatii.IndiciCoeficientiRow = DsIndiciRecapitulatii1.IndiciCoeficienti.FindByNivelCodIndiceCodRecapitulatie(CInt(pozS.Substring(0, 1)), link.CodIndice, link.codRecapitulatie)
                            row.Pozitie = oldS
                        Next
                        indicelink.Delete()
                        ' The preview row is found by the level stored in the grid row, so the
                        ' deleted index disappears from the preview table as well as from the
                        ' links.
                        DirectCast(DsIndiciRecapitulatii1.IndiciCoeficienti.FindByNivelCodIndiceCodRecapitulatie(CInt(CType(drgv.DataBoundItem, DataRowView).Row("Nivel")), codIndice, codRecapitulatieSelectata), DataRow).Delete()
                End Select
            Next
            dgvExemplu.Setup(DsIndiciRecapitulatii1.IndiciCoeficienti, DsIndiciRecapitulatii1.Niveluri, codRecapitulatieSelectata, _
                            ValoareMaterial, ValoareManopera, ValoareUtilaj, ValoareTransport, ValoareGreutateMaterial, ValoareOreManopera)
        End If
    End Sub

    Private Sub tsmiExpandCollapseNivel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiExpandCollapseNivel.Click
        dgvExemplu.ExpandColapse(dgvExemplu.CurrentRow.Index)
    End Sub

    ''' <summary>
    ''' Compares the new value with the previous one: going from 3 to 4 moves the current row Sus,
    ''' while any decrease moves it Jos; the new value is then remembered.
    ''' </summary>
    Private Sub nudPozitieIndici_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPozitieIndici.ValueChanged
        If nudPozitieIndici.Value > valoareVeke Then
            dgvExemplu.MutaPozitie(enum_MutarePozitie.Sus)
        Else
            dgvExemplu.MutaPozitie(enum_MutarePozitie.Jos)
        End If
        valoareVeke = nudPozitieIndici.Value
    End Sub

    ''' <summary>
    ''' The last value seen by nudPozitieIndici_ValueChanged, starting at 0.
    ''' </summary>
    Private valoareVeke As Decimal = 0D
#End Region

#Region "Events Coeficienti Linii"

    ''' <summary>
    ''' Enter recomputes the preview at once, through the same handler as LostFocus, but only when
    ''' textBoxCorect accepts the value.
    ''' </summary>
    Private Sub txtValGM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValMat.KeyUp, txtValMan.KeyUp, txtValUt.KeyUp, txtValTra.KeyUp, txtValGM.KeyUp, txtValOM.KeyUp
        If e.KeyCode = Keys.Enter Then
            If textBoxCorect(sender) Then
                txtValGM_LostFocus(sender, New EventArgs)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the preview when the text parses as a decimal, including negative and zero results,
    ''' and a recapitulation is selected; any other result leaves the grid unchanged.
    ''' </summary>
    Private Sub txtValGM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValMat.LostFocus, txtValMan.LostFocus, txtValUt.LostFocus, txtValTra.LostFocus, txtValGM.LostFocus, txtValOM.LostFocus
        Select Case Validare.isDecimal(CType(sender, TextBox).Text)
            Case Validare.RaspunsNumeric.Corect, Validare.RaspunsNumeric.NumarNegativ, Validare.RaspunsNumeric.Zero
                Dim codRecapitulatie As Long = codRecapitulatieSelectata
                If codRecapitulatie > -1 Then
                    fillGridExemplu(codRecapitulatieSelectata)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Cancel is never set, so focus may leave the box; invalid text has already been replaced by
    ''' "100" inside textBoxCorect.
    ''' </summary>
    Private Sub txtExemplu_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtValMat.Validating, txtValMan.Validating, txtValUt.Validating, txtValTra.Validating, txtValGM.Validating, txtValOM.Validating
        textBoxCorect(sender)
    End Sub

    ''' <summary>
    ''' Returns True only for a Corect result. Empty, null, negative or zero input shows a warning,
    ''' resets the text to "100" and returns the default False; any other result returns False and
    ''' leaves the text as it is.
    ''' </summary>
    Private Shared Function textBoxCorect(ByRef txt As TextBox) As Boolean
        Select Case Validare.isDecimal(txt.Text)
            Case Validare.RaspunsNumeric.Null, Validare.RaspunsNumeric.String_gol
                MessageBox.Show("Introduceti o valoare numerica", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt.Text = "100"
            Case Validare.RaspunsNumeric.NumarNegativ, Validare.RaspunsNumeric.Zero

                MessageBox.Show("Introduceti o valoare numerica pozitiva", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt.Text = "100"
            Case Validare.RaspunsNumeric.Corect
                Return True
        End Select
    End Function


    ''' <summary>
    ''' Data is loaded only once the form is on screen, not in the constructor.
    ''' </summary>
    Private Sub frmRecapitulatii_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        MySetup()
    End Sub

    ''' <summary>
    ''' Gives the same "codRecapitulatie = N" filter form as conditieSqlRecapitulatie, with -1 when
    ''' no recapitulation is selected.
    ''' </summary>
    Private Function filtruCoeficienti() As String
        Return "codRecapitulatie = " & codRecapitulatieSelectata
    End Function

#End Region

    ''' <summary>
    ''' Writes all pending edits, then closes a modally shown dialog with OK.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveAll()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Closes without saving, so every change still pending in the in-memory tables is dropped with
    ''' the form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Saves and closes with OK; the caller can still read the chosen recapitulation through the
    ''' public codRecapitulatieSelectata property.
    ''' </summary>
    Private Sub tsmiDataConstructSelectRecapitulatie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDataConstructSelectRecapitulatie.Click
        SaveAll()
        Dim codRecapitulatieSelectat = codRecapitulatieSelectata
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Passes the selected recapitulation's code to the clsUpdateCoduriRecapitulatii constructor;
    ''' nothing else happens in this form.
    ''' </summary>
    Private Sub tsmiDataConstructSetCodHasp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDataConstructSetCodHasp.Click
        Dim codRecapitulatieSelectat = codRecapitulatieSelectata
        Dim setCodulRecapitulatieDataConstruct = New clsUpdateCoduriRecapitulatii(codRecapitulatieSelectat)
    End Sub
End Class
