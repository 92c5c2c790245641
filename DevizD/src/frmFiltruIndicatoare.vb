' Lets the user build a saved indicator filter by checking nodes in a tree, then stores it as a
' CriteriiFiltrare row under the 'Indicatoare' category, either as a new named filter or by
' rewriting an existing one. Loading is deferred: Load only starts Timer1, whose first tick turns
' itself off and runs MySetup to fill _dtSursaTree and, in edit mode, the combo of saved filters.
' The selection lives in the Checked column of _dtSursaTree, which both the tree and the save
' logic read. A stored key such as 'Indicatoare.codIndicator IN(...)' is turned into a DataTable
' filter when a saved filter is picked, and is rebuilt from the checked rows when OK is pressed.
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents.DSDate

Public Class frmFiltruIndicatoare
    ''' <summary>
    ''' Name passed by the caller; in edit mode it preselects the matching entry in cmbSelectFiltru.
    ''' </summary>
    Private _DenumireFiltru As String
    Private _tip As Filtre.TipDeschidereFiltru
    ''' <summary>
    ''' Saved filters of the 'Indicatoare' category, with Denumire shown and Filtru (the stored
    ''' Cheie) as value; replaced on each MySetup in edit mode.
    ''' </summary>
    Private _dtFiltre As New DataTable

    ''' <summary>
    ''' Rows behind trvIndicatoare; its Checked column holds the selection that saving reads, and
    ''' the table is cleared and refilled on every MySetup.
    ''' </summary>
    Private _dtSursaTree As New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Name of the filter written by the last successful save; stays Nothing if nothing was
    ''' inserted or updated.
    ''' </summary>
    Private _DenumireFiltruAdaugat As String

    Public Sub New(ByVal DenumireFiltru As String, ByVal tip As Filtre.TipDeschidereFiltru)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _tip = tip
        _DenumireFiltru = DenumireFiltru

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        rtbDenumireFiltru.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

#Region " Private methods"

    Private Sub MySetup()
        ' Every row gets an initial Checked value of 'False', and only nodes with codNod below
        ' 3000000000000000 are kept.
        Dim SQL As String = "SELECT SursaTree.*, 'False' AS Checked" _
                        & " FROM (" & frmIndicatoare.getSQLSStructura(False, True, String.Empty) _
                        & ") AS SursaTree WHERE codNod<" & 3000000000000000
        Dim dta As New System.Data.SqlClient.SqlDataAdapter(SQL, utilDB.dataBaseConnectionString)

        ' The tree is unbound while the table is cleared and refilled, then bound again to the
        ' refreshed rows.
        trvIndicatoare.DataSource = Nothing
        _dtSursaTree.Clear()
        dta.Fill(_dtSursaTree)

        trvIndicatoare.DataSource = _dtSursaTree

        trvIndicatoare.codParinteTop = -1

        Select Case _tip
            Case Filtre.TipDeschidereFiltru.Editare
                panSelectItem.Visible = True
                SQL = "	SELECT CF.NumeFiltrare AS Denumire, CF.Cheie AS Filtru" & vbNewLine & _
                           "	FROM CategoriiCriteriiFiltrare AS CCF INNER JOIN" & vbNewLine & _
                           "		CriteriiFiltrare AS CF ON CCF.codCategorie = CF.codCategorie" & vbNewLine & _
                           "	WHERE CCF.Denumire = 'Indicatoare'"
                ' Reuses the same adapter and connection string with the query for saved filters.
                dta.SelectCommand.CommandText = SQL
                _dtFiltre = New DataTable
                dta.Fill(_dtFiltre)

                cmbSelectFiltru.DataSource = _dtFiltre
                cmbSelectFiltru.DisplayMember = "Denumire"
                cmbSelectFiltru.ValueMember = "Filtru"
                cmbSelectFiltru.Text = _DenumireFiltru

                ' Called directly so the filter named by the caller is checked in the tree on
                ' open; the handler ignores its sender and args.
                cmbSelectFiltru_SelectionChangeCommitted(New Object, New EventArgs)

            Case Filtre.TipDeschidereFiltru.Nou
                panSetDenumire.Visible = True
        End Select
    End Sub

    Private Function salvareFiltru() As Boolean
        salvareFiltru = True
        Dim listaSelectieMCR As String = ""
        ' Only rows above 2000000000000000 count as indicators, and subtracting that offset gives
        ' the id written into the key, e.g. codNod 2000000000000042 adds ", 42" to the list.
        For Each rowSel As TreeViewSourceRow In _dtSursaTree.Select("Checked AND CodNod>" & 2000000000000000)
            listaSelectieMCR &= ", " & (rowSel.codNod - 2000000000000000).ToString
        Next
        Dim SQL As String = "	SELECT codCategorie" & vbNewLine & _
                           "	FROM CategoriiCriteriiFiltrare AS CCF" & vbNewLine & _
                           "	WHERE CCF.Denumire = 'Indicatoare'"
        Dim codCategorieIndicatoare As Long = Optim.getLongValue(utilDB.executeScalar(SQL))
        ' The category is created on the first save when the lookup yields 0, using the next code
        ' from clsGetCod.
        If codCategorieIndicatoare = 0 Then
            codCategorieIndicatoare = New clsGetCod("CategoriiCriteriiFiltrare", "codCategorie").getCodMax
            utilDB.executeNonQuery("INSERT INTO CategoriiCriteriiFiltrare (codCategorie, Denumire) VALUES (" & codCategorieIndicatoare & ", 'Indicatoare')")
        End If

        Select Case _tip
            Case Filtre.TipDeschidereFiltru.Nou
                ' All three checks run, so several errors can be set at once; a later SetError on
                ' the same control replaces the earlier text.
                If rtbDenumireFiltru.Text.Trim.Length = 0 Then
                    ErrorProvider1.SetError(rtbDenumireFiltru, "Introduceti o denumire pentru filtru...")
                    salvareFiltru = False
                End If
                'verificare unicitate denumire
                SQL = "	SELECT COUNT(*)" & vbNewLine & _
                           "	FROM CategoriiCriteriiFiltrare AS CCF INNER JOIN" & vbNewLine & _
                           "		CriteriiFiltrare AS CF ON CCF.codCategorie = CF.codCategorie" & vbNewLine & _
                           "	WHERE CCF.Denumire = 'Indicatoare' AND  CF.NumeFiltrare='" & utilDB.OptimizareStrForSql(rtbDenumireFiltru.Text.Trim, True) & "'"

                If CType(utilDB.executeScalar(SQL), Integer) <> 0 Then
                    ErrorProvider1.SetError(rtbDenumireFiltru, "Denumire filtru existenta deja. Introduceti alta...")
                    salvareFiltru = False
                End If
                'verificare cel putin un indicator selectat
                If _dtSursaTree.Select("Checked AND CodNod>" & 2000000000000000).Length = 0 Then
                    ErrorProvider1.SetError(trvIndicatoare, "Selectati cel putin un indicator...")
                    salvareFiltru = False
                End If
                If salvareFiltru Then
                    If listaSelectieMCR.Length > 0 Then
                        ' Drops the leading ", " so ", 42, 57" becomes "42, 57" and the key reads
                        ' Indicatoare.codIndicator IN(42, 57).
                        listaSelectieMCR = listaSelectieMCR.Substring(2).Trim()
                        SQL = ("	INSERT INTO CriteriiFiltrare " & vbNewLine _
                                        & "	    (Cheie, codCategorie, Data, NumeFiltrare) " & vbNewLine _
                                        & "	VALUES " & vbNewLine _
                                        & "	    ('Indicatoare.codIndicator IN(" & listaSelectieMCR & ")', " & codCategorieIndicatoare & ", " & vbNewLine _
                                        & "	    " & Optim.DataInString(Today) & ", '" & utilDB.OptimizareStrForSql(rtbDenumireFiltru.Text.Trim, True) & "')")
                        utilDB.executeNonQuery(SQL)
                        ' This holds the name as it is stored in NumeFiltrare, without the
                        ' SQL escaping.
                        _DenumireFiltruAdaugat = rtbDenumireFiltru.Text.Trim
                    End If
                End If

            Case Filtre.TipDeschidereFiltru.Editare
                ' Edit mode does no validation; with no checked indicators nothing is updated and
                ' the function still returns True.
                If listaSelectieMCR.Length > 0 Then
                    listaSelectieMCR = listaSelectieMCR.Substring(2).Trim()
                    ' Only the key and date change; the row is matched by category and by the name
                    ' shown in the combo.
                    SQL = ("	UPDATE CriteriiFiltrare " & vbNewLine _
                                    & "	SET " & vbNewLine _
                                    & "	      Cheie='Indicatoare.codIndicator IN(" & listaSelectieMCR & ")'" & vbNewLine _
                                    & "	    , Data=" & Optim.DataInString(Today) & vbNewLine _
                                    & "	WHERE " & vbNewLine _
                                    & "	        codCategorie= " & codCategorieIndicatoare & vbNewLine _
                                    & "	    AND NumeFiltrare='" & utilDB.OptimizareStrForSql(cmbSelectFiltru.Text.Trim, True) & "'")
                    utilDB.executeNonQuery(SQL)
                    _DenumireFiltruAdaugat = cmbSelectFiltru.Text.Trim
                End If
        End Select
    End Function

#End Region

#Region " Form     "

    Public ReadOnly Property DenumireFiltruAdaugat() As String
        Get
            Return _DenumireFiltruAdaugat
        End Get
    End Property

    Private Sub frmSetariAplicatie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setup runs on the first timer tick rather than in Load, so the form is shown before the
        ' queries run.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        MySetup()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On failure DialogResult is left unset, so the dialog stays open showing the
        ' ErrorProvider messages.
        If salvareFiltru() Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnInclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets Checked on each node in trvIndicatoare.Nodes.
        For Each nod As GarneTo.DataSourceComponents.DataSourceTreeNode In trvIndicatoare.Nodes
            nod.Checked = True
        Next
    End Sub

    Private Sub btnExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each nod As GarneTo.DataSourceComponents.DataSourceTreeNode In trvIndicatoare.Nodes
            nod.Checked = False
        Next
    End Sub

    Private Sub cmbSelectFiltru_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSelectFiltru.SelectionChangeCommitted
        'modificare selectie filtru
        Dim expresie As String = cmbSelectFiltru.SelectedValue.ToString
        ' Rewrites the stored column into the tree's codNod: partner keys map directly, while
        ' indicator keys add the offset back, so IN(42) becomes codNod-2000000000000000 IN(42),
        ' which DataTable.Select evaluates per row.
        If expresie.Contains("Parteneri.codPartener") Then
            expresie = expresie.Replace("Parteneri.codPartener", "codNod")
        ElseIf expresie.Contains("Indicatoare.codIndicator") Then
            expresie = expresie.Replace("Indicatoare.codIndicator", "codNod-" & 2000000000000000)
        End If
        ' AutoCheckFii is turned off while Checked is written row by row and turned back on after
        ' both passes.
        trvIndicatoare.AutoCheckFii = False

        Dim row As TreeViewSourceRow
        ' The first pass marks rows picked by the expression that are not yet checked; the second
        ' clears checked rows outside it, so the tree ends up matching the stored key.
        For Each row In _dtSursaTree.Select(expresie & " AND Checked<>TRUE or checked is null")
            row.Checked = True
        Next
        For Each row In _dtSursaTree.Select("NOT(" & expresie & ") AND Checked=TRUE")
            row.Checked = False
        Next

        trvIndicatoare.AutoCheckFii = True
    End Sub

#End Region

End Class
