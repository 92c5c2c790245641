' Handles the TipAuto, note, search-key and parameter pages of frmComponenteAnexe, along with the
' tab, tree, grid and button events they share. Each page pairs a tree with a grid: picking a tree
' node sets a RowFilter on that page's DataTable view, grid edits raise the selected tab's
' Modificat flag, and leaving a tab or pressing OK asks whether to save. Deletes and note inserts
' or updates go to the database as SQL text built here. When _returnValori is set, double-clicks
' and the add button end the dialog with Retry or OK so the caller can read the selected-row
' properties. Option Compare Text makes the = and <> string comparisons in this file
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.FormatareControale

Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

#Region "Tipuri auto"

    ''' <summary>
    ''' Deletes a TipAuto row after a Yes/No prompt. The prompt first warns how many ParcAuto rows
    ''' use this code, so 1 gives the singular sentence and 3 gives "3 mijloace de transport…". Only
    ''' the TipAuto row is deleted here. Any exception, including one from the count query, is shown
    ''' in a MsgBox instead of being rethrown.
    ''' </summary>
    Private Sub delCategorie(ByVal codTipAuto As Int64)
        Try
            Dim sql As String = "SELECT COUNT(*) FROM ParcAuto WHERE codTipAuto=" & codTipAuto

            Dim esteUtilizata As String = ""
            Dim nrUtilizari As Int32 = executeScalar(sql)

            If nrUtilizari > 0 Then
                esteUtilizata = "Aceasta categorie contine " & IIf(nrUtilizari = 1, "un mijloc de transport. Daca o stergeti veti pierde mijlocul de transport.", CStr(nrUtilizari) & " mijloace de transport. Daca o stergeti veti pierde toate mijloacele de transport din ea.") & vbCrLf
            End If

            ' The question is always asked. When there are no uses, it is the whole message.
            esteUtilizata &= "Doriti sa stergeti?"
            If MessageBox.Show(esteUtilizata, "Stergere", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                sql = "DELETE FROM TipAuto WHERE codTipAuto=" & codTipAuto
                executeNonQuery(sql)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Note subsol"

    ''' <summary>
    ''' Returns -1 when the grid has no current row, so callers can tell "nothing selected" apart
    ''' from a real code.
    ''' </summary>
    Public ReadOnly Property CodNotaSubsolSelectata() As Int64
        Get
            If Not IsNothing(dgvNoteSubsol.CurrentRow) Then
                Return CLng(dgvNoteSubsol.CurrentRow.Cells(dgcolcodNota.Name).Value)
            Else
                Return -1
            End If

        End Get
    End Property

    Public ReadOnly Property DenumireNotaSubsolSelectata() As String
        Get
            If Not IsNothing(dgvNoteSubsol.CurrentRow) Then
                Return CStr(dgvNoteSubsol.CurrentRow.Cells(dgcolDenumireNota.Name).Value)
            Else
                Return String.Empty
            End If

        End Get
    End Property

    ''' <summary>
    ''' Reads the detail cell through Optim.getStringValue, whereas the name above is converted with
    ''' CStr. Returns an empty string when there is no current row.
    ''' </summary>
    Public ReadOnly Property DetaliiNotaSubsolSelectata() As String
        Get
            If Not IsNothing(dgvNoteSubsol.CurrentRow) Then
                Return Optim.getStringValue(dgvNoteSubsol.CurrentRow.Cells(dgcolDetaliiNota.Name).Value)
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Inserts a ColectiiNote row with a code the caller supplies and returns that same code. No
    ''' key is generated here.
    ''' </summary>
    Private Function addColectieNote(ByVal codColectie As Int64, ByVal Denumire As String) As Int64
        Dim sql As String

        ' The name passes through OptimizareStrForSql before it is placed between the single
        ' quotes.
        sql = "INSERT INTO ColectiiNote(codColectie, Denumire) VALUES (" & codColectie & ",'" & OptimizareStrForSql(Denumire, True) & "')"

        executeNonQuery(sql)

        Return codColectie
    End Function

    Private Sub modColectieNote(ByVal codColectie As Int64, ByVal Denumire As String)
        Dim sql As String

        sql = "UPDATE ColectiiNote " & _
        "SET Denumire = '" & OptimizareStrForSql(Denumire, True) & "' " & _
        "WHERE codColectie =  " & codColectie

        executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Deletes only the ColectiiNote row with this code. The NotaSubsol rows that carry it as
    ''' codColectie are not touched by this statement.
    ''' </summary>
    Private Sub delColectieNote(ByVal codColectie As Int64)
        Dim cnx As New SqlConnection(dataBaseConnectionString)
        Dim sql As String

        sql = "DELETE FROM ColectiiNote WHERE codColectie = " & codColectie

        executeNonQuery(sql, cnx)
    End Sub

    ''' <summary>
    ''' Inserts a NotaSubsol row under the given collection and returns the code used for it.
    ''' </summary>
    Private Function addNota(ByVal Denumire As String, ByVal Detalii As String, ByVal codColectie As Int64) As Int64
        Dim cnx As New SqlConnection(dataBaseConnectionString)

        Dim sql As String

        ' The new codNota is produced by getCodMax while the SQL text is being built, so the key
        ' is fixed before the INSERT runs.
        sql = "INSERT INTO NotaSubsol(codNota, Denumire, Detalii, codColectie) " & _
        "VALUES (" & _
            New clsGetCod("NotaSubsol", "codNota", cnx).getCodMax & ",'" & _
            OptimizareStrForSql(Denumire, True) & "', '" & OptimizareStrForSql(Detalii, True) & "'," & codColectie & ")"

        ' The returned code is read from the shared clsGetCod.SalvareCod right after getCodMax has
        ' run. Keep this read after the SQL is built and before any other clsGetCod use.
        Dim codNota As Int64 = clsGetCod.SalvareCod

        executeNonQuery(sql, cnx)

        Return codNota
    End Function

    ''' <summary>
    ''' Rewrites name, detail and collection of the note matching codNota. A code with no row
    ''' updates nothing, and no error is raised.
    ''' </summary>
    Private Sub modNota(ByVal Denumire As String, ByVal Detalii As String, ByVal codColectie As Int64, ByVal codNota As Int64)
        Dim cnx As New SqlConnection(dataBaseConnectionString)
        Dim sql As String

        sql = "UPDATE NotaSubsol SET Denumire = '" & OptimizareStrForSql(Denumire, True) & _
        "', Detalii = '" & OptimizareStrForSql(Detalii, True) & "', codColectie = " & codColectie & " WHERE codNota = " & codNota

        executeNonQuery(sql, cnx)

    End Sub

    Private Sub delNota(ByVal codNota As Int64)
        Dim cnx As New SqlConnection(dataBaseConnectionString)
        Dim sql As String

        sql = "DELETE FROM NotaSubsol WHERE codNota = " & codNota

        executeNonQuery(sql, cnx)

    End Sub

    Private Sub dgvNoteSubsol_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNoteSubsol.CellDoubleClick
        ' Only acts in selection mode (_returnValori) and when a row is current. Pending note
        ' edits are saved first, so the caller sees stored data. Setting DialogResult to Retry
        ' closes a form shown with ShowDialog.
        If Not IsNothing(dgvNoteSubsol.CurrentRow) AndAlso _returnValori Then
            saveNoteSubsol()

            DialogResult = Windows.Forms.DialogResult.Retry
        End If

    End Sub


    ''' <summary>
    ''' Mirrors the detail text of the newly current row into rtbNota, passing the cell along with
    ''' it. A DBNull detail shows as an empty string rather than going through
    ''' DetaliiNotaSubsolSelectata.
    ''' </summary>
    Private Sub dgvNoteSubsol_CurrentRowChanged(ByRef randVechi As System.Windows.Forms.DataGridViewRow, ByRef randNou As System.Windows.Forms.DataGridViewRow) Handles dgvNoteSubsol.CurrentRowChanged
        If Not IsNothing(dgvNoteSubsol.CurrentRow) Then
            If Not IsDBNull(dgvNoteSubsol.CurrentRow.Cells(dgcolDetaliiNota.Name).Value) Then
                rtbNota.setText(DetaliiNotaSubsolSelectata, dgvNoteSubsol.CurrentRow.Cells(dgcolDetaliiNota.Name))
            Else
                rtbNota.setText(String.Empty, dgvNoteSubsol.CurrentRow.Cells(dgcolDetaliiNota.Name))
            End If
        End If
    End Sub
#End Region

#Region "Chei cautare"

    ''' <summary>
    ''' Deletes search-history rows only where both Tabela and Cheie match. Each value is escaped
    ''' through OptimizareStrForSql and quoted.
    ''' </summary>
    Private Sub delCheie(ByVal Tabela As String, ByVal Cheie As String)
        Dim sql As String

        sql = "DELETE FROM IstoricCautare WHERE Tabela = '" & OptimizareStrForSql(Tabela, True) & "' AND Cheie = '" & OptimizareStrForSql(Cheie, True) & "'"

        executeNonQuery(sql)
    End Sub

#End Region

#Region "Parametrii"

    ''' <summary>
    ''' A comma-joined list of quoted symbols, used inside the SQL-like NOT IN filter of
    ''' setFiltruParametri. When nothing is stored, the getter returns "--1" so the IN list is never
    ''' empty. The setter runs stergeVirgulaInitiala on every value assigned.
    ''' </summary>
    Public Property ParametriAdaugati() As String
        Get
            Dim miniRez As String = Optim.stergeVirgulaInitiala(_parametriAdaugati)
            If String.IsNullOrEmpty(miniRez) Then
                Return "--1"
            End If

            Return miniRez
        End Get
        Set(ByVal value As String)
            _parametriAdaugati = Optim.stergeVirgulaInitiala(value)
        End Set
    End Property

    ''' <summary>
    ''' Appends a symbol only if its quoted form is absent. Because the quotes are included in the
    ''' search, 'L' does not count as present when only 'LL' is. With an empty list the value
    ''' assigned is "--1, 'L'", since the getter's placeholder is what gets appended to.
    ''' </summary>
    Public Sub InregistreazaParametruAdaugat(ByVal Simbol As String)
        If Not ParametriAdaugati.Contains("'" & Simbol & "'") Then
            ParametriAdaugati &= ", '" & Simbol & "'"
        End If
    End Sub

    ''' <summary>
    ''' This and the next three getters return Nothing when dgvParametrii has no current row.
    ''' Otherwise they return the cell value as text.
    ''' </summary>
    Public ReadOnly Property ParametruSelectat_Simbol() As String
        Get
            If Not IsNothing(dgvParametrii.CurrentRow) Then
                Return dgvParametrii.CurrentRow.Cells(dgcolSimbolParametrii.Name).Value.ToString()
            End If

            Return Nothing
        End Get
    End Property

    Public ReadOnly Property ParametruSelectat_Denumire() As String
        Get
            If Not IsNothing(dgvParametrii.CurrentRow) Then
                Return dgvParametrii.CurrentRow.Cells(dgcolDenumireParametrii.Name).Value.ToString()
            End If

            Return Nothing
        End Get
    End Property

    Public ReadOnly Property ParametruSelectat_UM() As String
        Get
            If Not IsNothing(dgvParametrii.CurrentRow) Then
                Return dgvParametrii.CurrentRow.Cells(dgcolUMParametrii.Name).Value.ToString()
            End If

            Return Nothing
        End Get
    End Property

    Public ReadOnly Property ParametruSelectat_Formula() As String
        Get
            If Not IsNothing(dgvParametrii.CurrentRow) Then
                Return dgvParametrii.CurrentRow.Cells(dgcolFormulaParametrii.Name).Value.ToString()
            End If

            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Collects every row utilControale.randuriCuSelectie reports as selected. Each grid row must
    ''' be bound through a DataRowView to a dsNormeCompuse.ParametriiNCRow, otherwise the DirectCast
    ''' throws.
    ''' </summary>
    Public ReadOnly Property ParametriSelectati() As List(Of dsNormeCompuse.ParametriiNCRow)
        Get
            Dim rez As New List(Of dsNormeCompuse.ParametriiNCRow)
            For Each rand As DataGridViewRow In utilControale.randuriCuSelectie(dgvParametrii)
                rez.Add(DirectCast(DirectCast(rand.DataBoundItem, System.Data.DataRowView).Row, dsNormeCompuse.ParametriiNCRow))
            Next

            Return rez
        End Get
    End Property

    ''' <summary>
    ''' Raising the event runs frmComponenteAnexe_AdaugareParametruSolicitata, which refilters, and
    ''' any outside handlers. The filter is then set again here, so a symbol registered by those
    ''' handlers is hidden as well.
    ''' </summary>
    Private Sub dgvParametrii_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvParametrii.DoubleClick
        If returnareParametru() Then
            RaiseEvent AdaugareParametruSolicitata()

            setFiltruParametri()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only in selection mode with a current row. Before that, it saves unsaved
    ''' parameter edits so the row handed out matches what is stored.
    ''' </summary>
    Private Function returnareParametru() As Boolean
        If Not IsNothing(dgvParametrii.CurrentRow) AndAlso _returnValori Then
            If tpParametrii.Modificat Then
                saveParametri()
            End If

            Return True
        End If

        Return False
    End Function

    Private Sub frmComponenteAnexe_AdaugareParametruSolicitata() Handles Me.AdaugareParametruSolicitata
        setFiltruParametri()
    End Sub

    ''' <summary>
    ''' CaseSensitive makes symbols that differ only in case count as different in the NOT IN test.
    ''' The root node or no selection uses a filter that can never be true, because a symbol cannot
    ''' equal both 'a' and 'b', so the grid is empty. Any other node shows that category's
    ''' parameters minus those already added.
    ''' </summary>
    Private Sub setFiltruParametri()
        dtParametri.CaseSensitive = True

        If IsNothing(trvParametrii.SelectedNode) OrElse trvParametrii.SelectedNode.Level = 0 Then
            dtParametri.DefaultView.RowFilter = "SIMBOL = 'a' AND SIMBOL = 'b'"
        Else
            dtParametri.DefaultView.RowFilter = _
                "SIMBOL NOT IN (" & ParametriAdaugati & ") " & vbNewLine & _
                "AND codCategorie = " & trvParametrii.SelectedDataSourceNode.codNod
        End If
    End Sub


#End Region

#Region "header"

    ''' <summary>
    ''' An empty code list returns False without querying. Otherwise it counts links from these
    ''' indices to recapitulations: with "3, 7" and 2 links, the user is warned about 2
    ''' recapitulations. Only a No answer returns False, and zero links returns True without asking.
    ''' </summary>
    Private Function confirmModificareIndici(ByVal coduriIndici As String) As Boolean
        If coduriIndici.Length > 0 Then
            Dim sql As String = "SELECT     COUNT(CodRecapitulatie) AS Expr1" & vbNewLine & _
            "FROM         Link_Recapitulatii_IndiciRecapitulatii" & vbNewLine & _
            "WHERE     (CodIndice IN (" & coduriIndici & "))"

            Dim nrRec As Int64 = CLng(executeScalar(sql))

            If nrRec > 0 Then
                ' _aratDialog is handed to the check-box message box, which can record the "don't
                ' warn me again" choice.
                If GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(_aratDialog, Nothing, "NU ma mai avertiza", "Indici folositi in " & nrRec & " recapitulatii, modificarea sau stergerea lor va afecta recapitulatiile. Continuati?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                    Return False
                End If

                Return True
            Else
                Return True
            End If
        End If

        Return False
    End Function


    ''' <summary>
    ''' The search button is visible only on the partner page. The name comparison is
    ''' case-insensitive under Option Compare Text.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If Not IsNothing(TabControl1.SelectedTab) Then
            tsbCautare.Visible = False

            If TabControl1.SelectedTab.Name = tpParteneri.Name Then
                tsbCautare.Visible = True
            End If

            ' FereastraAnterioara is the page being left, so the prompt and the save concern that
            ' page, not the newly selected one. The page left selected again (Cancel, a failed
            ' validation) is no page left: it asks nothing and keeps its edits.
            If FereastraAnterioara <> FereastraSelectata AndAlso FereastraInTab(FereastraAnterioara).Modificat Then
                ' The remembered "save everything" choice is read from the registry and written
                ' back after the prompt, so ticking the box persists across uses.
                Dim retinereRaspunsSalvareTabele As Boolean = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(caleRegistru, numeRegistru), False)

                Select Case GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(retinereRaspunsSalvareTabele, Windows.Forms.DialogResult.Yes, "Nu ma mai deranja, salveaza la toate.", "Salvati modificarile in tabelul " & FereastraAnterioara.ToString() & "?", "Intrebare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.Yes
                        ' On Yes, an invalid page is not saved. Resetting FereastraSelectata to
                        ' the page being left keeps the user there with the edits intact.
                        If valid(FereastraAnterioara) Then
                            salvare(FereastraAnterioara)
                            fillTab(CType(TabControl1.SelectedTab, TabPageFilled))
                            FereastraAnterioara = FereastraSelectata
                        Else
                            FereastraSelectata = FereastraAnterioara
                        End If
                    Case Windows.Forms.DialogResult.No
                        ' On No, the page's edits are discarded and its flag cleared before the
                        ' new page is filled, so the prompt does not come back.
                        DtGridSelectat(FereastraAnterioara).RejectChanges()
                        FereastraInTab(FereastraAnterioara).Modificat = False
                        FereastraAnterioara = FereastraSelectata
                        fillTab(CType(TabControl1.SelectedTab, TabPageFilled))

                    Case Windows.Forms.DialogResult.Cancel
                        FereastraSelectata = FereastraAnterioara
                End Select

                clsFormatareCheckBox.regKey_DevizD_Value(caleRegistru, numeRegistru) = retinereRaspunsSalvareTabele
            Else
                FereastraAnterioara = FereastraSelectata
                fillTab(CType(TabControl1.SelectedTab, TabPageFilled))
            End If
        End If
    End Sub

    Private Sub frmComponenteAnexe_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        mySetup()

    End Sub

    ''' <summary>
    ''' Filters only the page recorded in FereastraSelectata, whichever tree raised the event. For
    ''' most pages the root node (level 0) clears the filter and shows every row.
    ''' </summary>
    Private Sub trv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvCheiCautare.AfterSelect, trvParteneri.AfterSelect, trvFiseTehnice.AfterSelect, trvDocumenteExterne.AfterSelect, trvCategMijlTr.AfterSelect, trvNoteSubsol.AfterSelect, trvUM.AfterSelect, trvCriteriiFiltrare.AfterSelect, trvIndiciRecapitulatie.AfterSelect, trvParametrii.AfterSelect
        Select Case FereastraSelectata
            Case PaginaInitiala.UM
                If trvUM.SelectedNode.Level = 0 Then
                    dtUM.DefaultView.RowFilter = String.Empty
                Else
                    dtUM.DefaultView.RowFilter = "codCategorie = " & trvUM.SelectedDataSourceNode.codNod
                End If
            Case PaginaInitiala.IndiciRecapitulatii
                dtIndiciRecapitulatie.DefaultView.RowFilter = filtruIndici(False)

            Case PaginaInitiala.Parteneri
                If trvParteneri.SelectedNode.Level = 0 Then
                    dtParteneri.DefaultView.RowFilter = String.Empty
                Else
                    ' Partners match when the node's Simbol appears anywhere inside the Atribute
                    ' text.
                    dtParteneri.DefaultView.RowFilter = "Atribute LIKE '%" & trvParteneri.SelectedDataSourceNode.DataSource.Simbol & "%'"
                End If
            Case PaginaInitiala.FiseTehnice
                If trvFiseTehnice.SelectedNode.Level = 0 Then
                    dtFiseTehnice.DefaultView.RowFilter = String.Empty
                Else
                    dtFiseTehnice.DefaultView.RowFilter = "codColectie = " & trvFiseTehnice.SelectedDataSourceNode.DataSource.codNod
                End If
            Case PaginaInitiala.DocumenteExterne
                If trvDocumenteExterne.SelectedNode.Level = 0 Then
                    dtDocumenteExterne.DefaultView.RowFilter = String.Empty
                Else
                    dtDocumenteExterne.DefaultView.RowFilter = "codColectie = " & trvDocumenteExterne.SelectedDataSourceNode.DataSource.codNod
                End If
            Case PaginaInitiala.NoteSubsol
                If trvNoteSubsol.SelectedNode.Level = 0 Then
                    dtNoteSubsol.DefaultView.RowFilter = String.Empty
                Else
                    dtNoteSubsol.DefaultView.RowFilter = "codColectie = " & trvNoteSubsol.SelectedDataSourceNode.DataSource.codNod
                End If
            Case PaginaInitiala.CheiCautare
                If trvCheiCautare.SelectedNode.Level = 0 Then
                    ' The root of the search-key tree shows no rows, using the same always-false
                    ' filter as the parameter page. A child node matches Tabela values containing
                    ' its Denumire.
                    dtCheiCautare.DefaultView.RowFilter = "Tabela = 'a' AND Tabela = 'b'"
                Else
                    dtCheiCautare.DefaultView.RowFilter = "Tabela LIKE ('%" & trvCheiCautare.SelectedDataSourceNode.DataSource.Denumire & "%')"
                End If
            Case PaginaInitiala.CriteriiFiltrare
                If trvCriteriiFiltrare.SelectedNode.Level = 0 Then
                    dtCriteriiFiltrare.DefaultView.RowFilter = String.Empty
                Else
                    dtCriteriiFiltrare.DefaultView.RowFilter = "codCategorie = " & trvCriteriiFiltrare.SelectedDataSourceNode.codNod
                End If
            Case PaginaInitiala.Parametrii
                setFiltruParametri()

            Case Else
                ' Reached for a page with no filtering branch here; a message is shown and the
                ' filter stays as it was.
                MsgBox("Daca a aparut acest mesaj inseamna ca nu este facuta functia de filtrare.")
        End Select

    End Sub

    ''' <summary>
    ''' Any finished cell edit in these grids marks the currently selected tab as modified. That
    ''' flag drives the save prompts on tab change and OK.
    ''' </summary>
    Private Sub dgv_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCheiCautare.CellEndEdit, dgvParteneri.CellEndEdit, dgvFiseTehnice.CellEndEdit, dgvCategMijlTr.CellEndEdit, dgvNoteSubsol.CellEndEdit, dgvUM.CellEndEdit, dgvDocumenteExterne.CellEndEdit, dgvRapoarte.CellEndEdit
        TabSelectat.Modificat = True
    End Sub

    Private Sub dgv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCheiCautare.MouseDown, dgvParteneri.MouseDown, dgvFiseTehnice.MouseDown, dgvCategMijlTr.MouseDown, dgvNoteSubsol.MouseDown, dgvUM.MouseDown, dgvCriteriiFiltrare.MouseDown, dgvDocumenteExterne.MouseDown, dgvIndiciRecapitulatie.MouseDown, dgvParametrii.MouseDown, dgvRapoarte.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub

    ''' <summary>
    ''' When adauga succeeds on any page except Parametrii and FiseTehnice, the dialog ends with
    ''' Retry. So the partner page only reaches its OK return when adauga returned False.
    ''' </summary>
    Private Sub btnAdaugare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdaugare.Click
        Dim inChestiune As PaginaInitiala = FereastraSelectata

        If adauga(inChestiune) Then
            If inChestiune <> PaginaInitiala.Parametrii AndAlso inChestiune <> PaginaInitiala.FiseTehnice Then
                DialogResult = Windows.Forms.DialogResult.Retry
                Exit Sub
            End If
        End If

        If inChestiune = PaginaInitiala.FiseTehnice AndAlso _returnValori Then
            ' In selection mode the added or current technical sheet is handed back through
            ' codFisaTehnica. The form is then disposed rather than closed.
            codFisaTehnica = dgvFiseTehnice.CurrentRow.DataBoundItem

            DialogResult = Windows.Forms.DialogResult.OK
            Me.Dispose()
            Exit Sub
        End If

        If inChestiune = PaginaInitiala.Parteneri AndAlso _returnValori Then
            Partener = dgvParteneri.CurrentRow.DataBoundItem
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Dispose()
            Exit Sub
        End If

        ' The index page in selection mode stops here, without raising the parameter event.
        If inChestiune = PaginaInitiala.IndiciRecapitulatii AndAlso _returnValori Then
            Exit Sub
        End If

        RaiseEvent AdaugareParametruSolicitata()
        setFiltruParametri()
    End Sub

    ''' <summary>
    ''' Nothing happens unless valid() passes. A Cancel answer leaves the form open and unchanged. A
    ''' Yes saves only the current page. A Retry set earlier, for example by a double-click or an
    ''' add, is kept instead of being replaced by OK.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If valid() Then
            If TabControlModificat Then
                Dim retinereRaspunsSalvareTabele As Boolean = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(caleRegistru, numeRegistru), False)

                Select Case GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(retinereRaspunsSalvareTabele, Windows.Forms.DialogResult.Yes, "Nu ma mai deranja, salveaza la toate.", "Salvati modificarile efectuate?", "Intrebare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.Yes
                        salvare(FereastraSelectata)
                        If DialogResult <> Windows.Forms.DialogResult.Retry Then
                            DialogResult = Windows.Forms.DialogResult.OK
                        End If
                        Me.Close()
                    Case Windows.Forms.DialogResult.No
                        ' Choosing No closes with Cancel, and the unsaved edits are not written.
                        DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                End Select

                clsFormatareCheckBox.regKey_DevizD_Value(caleRegistru, numeRegistru) = retinereRaspunsSalvareTabele
            Else
                If DialogResult <> Windows.Forms.DialogResult.Retry Then
                    DialogResult = Windows.Forms.DialogResult.OK
                End If
                Close()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Saves the current page without validating, prompting, or closing the form.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        salvare(FereastraSelectata)
    End Sub
#End Region


End Class
