' Handles the context-menu actions of a tree and grid over a hierarchy of collections, indicators,
' chapters, articles, variants and composite norms. These actions create a child record, rename,
' delete, show an HTML specification page, build a name filter and open recipe editors. Each node
' code is a level prefix plus a database key: 1e15 for collections, 2e15 for indicators, 3e15 for
' chapters, 4e15 for variants and 5e15 for composite norms. controlSelectat decides whether the
' tree node or the grid rows are the selection, and _dtTree and _dtList are the local tables that
' mirror the database. Option Compare Text makes the string Select Case tests below
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare.utilDB
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilControale
Imports System.IO

Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form


#Region "Proprietati si metode generale"
#End Region

#Region "Generare denumiri simboluri exemplare"
    ''' <summary>
    ''' Inserts one new child record under the given node inside its own transaction and returns the
    ''' new row's code with the child level's prefix added. The node's Simbol is the base that
    ''' Structura.getSimbolDenumire uses to propose the symbol and name.
    ''' </summary>
    Private Function getDenumireSimbolDisponibila(ByVal codNodParinte As Long, _
                                                  ByVal NormaCompusa As Boolean) As Long
        Dim cod As String = _dtTree.FindBycodNod(codNodParinte).Simbol
        ' Keeps only the level prefix. For 2000000000000042, 2.000000000000042 truncates to 2,
        ' giving 2e15, and codCrt later becomes 42.
        Dim codParinte As Long = Fix(codNodParinte / 1000000000000000) * 1000000000000000
        Dim codCrt As Long
        Dim parinte As String
        Dim child As String
        Dim tableName As String
        Dim codeFieldName As String
        Dim parentCodeFieldName As String
        If codParinte = 1000000000000000 Then
            codCrt = codNodParinte - 1000000000000000
            tableName = "Indicator"
            child = "Indicatoare"
            parinte = "ColectiiIndicatoare"
            ' In every branch, codeFieldName is the parent's key column and parentCodeFieldName is
            ' the new child's own key column.
            codeFieldName = "codColectie"
            parentCodeFieldName = "codIndicator"
        ElseIf codParinte = 2000000000000000 Then
            codCrt = codNodParinte - 2000000000000000
            tableName = "Capitol"
            child = "Capitole"
            parinte = "Indicatoare"
            codeFieldName = "codIndicator"
            parentCodeFieldName = "codCapitol"
        ElseIf codParinte = 3000000000000000 Then
            ' Under a chapter, the key that checkAddArticol returns for the chapter is used as the
            ' article key. That key is passed to the symbol lookup and to the WHERE clause of the
            ' insert.
            codCrt = checkAddArticol(codNodParinte - 3000000000000000)
            If NormaCompusa Then
                tableName = "Norma Compusa"
                child = "NormaCompusa"
                parinte = "Articole"
                codeFieldName = "codArticol"
                parentCodeFieldName = "codNormaCompusa"
            Else
                tableName = "Articol"
                child = "Variante"
                parinte = "Articole"
                codeFieldName = "codArticol"
                parentCodeFieldName = "codVarianta"
            End If
        Else
            Return False
        End If
        Dim cnnDenumire As New SqlConnection(dataBaseConnectionString)
        cnnDenumire.Open()
        ' The transaction is started before the symbol lookup, so the proposed symbol, the new key
        ' and the insert all run on the same connection and transaction.
        Dim tranDenumire As SqlTransaction = cnnDenumire.BeginTransaction()
        Dim info As Structura.StructuraInfo = Structura.getSimbolDenumire(child, codeFieldName, codCrt, "", "", _
                                                                          "Simbol", cod, _
                                                                          "Denumire", tableName, _
                                                                          cnnDenumire, tranDenumire)
        Try
            ' clsGetCod is given the child table, its key column and the shared transaction. Its
            ' Commit is reached only after the insert succeeds.
            Dim cll As New clsGetCod(child, parentCodeFieldName, cnnDenumire, tranDenumire)
            Dim codRecord As Long = cll.getCod
            Dim comandaInsert As String = "   INSERT INTO " & child & " (" & codeFieldName & ", " & parentCodeFieldName & ", Simbol, Denumire"
            If Not String.IsNullOrEmpty(info.UM) Then
                comandaInsert = comandaInsert & ", UM"
            End If
            ' INSERT ... SELECT copies the parent key from the parent table, so the statement
            ' inserts no row if the parent key is not found. For parent 2000000000000042 with new
            ' key 17, it yields: INSERT INTO Capitole (codIndicator, codCapitol, Simbol, Denumire)
            ' SELECT Indicatoare.codIndicator, 17 AS codCapitol, ... FROM Indicatoare WHERE
            ' codIndicator=42.
            comandaInsert = comandaInsert & ")" & vbCrLf & _
                            "   SELECT " & parinte & "." & codeFieldName & ", " & codRecord.ToString & " AS " & parentCodeFieldName & ", '" & Replace(info.Simbol, "'", "''") & _
                            "' AS  Simbol, '" & Replace(info.Denumire, "'", "''") & "' AS Denumire"
            If Not String.IsNullOrEmpty(info.UM) Then
                comandaInsert = comandaInsert & ", '" & Replace(info.UM, "'", "''") & "' AS UM"
            End If
            comandaInsert = comandaInsert & vbCrLf & "   FROM " & parinte & vbCrLf & "   WHERE " & codeFieldName & "=" & codCrt.ToString
            executeNonQuery(comandaInsert, cnnDenumire, tranDenumire)
            cll.Commit()
            Dim result As Long = codRecord
            ' Re-adds the child level's prefix so the caller gets a tree code. For example, new
            ' chapter key 17 becomes 3000000000000017.
            Select Case child
                Case "Indicatoare"
                    result = result + 2000000000000000
                Case "Capitole"
                    result = result + 3000000000000000
                Case "Variante"
                    result = result + 4000000000000000
                Case "NormaCompusa"
                    result = result + 5000000000000000
            End Select
            Return result
        Catch ex As Exception
            tranDenumire.Rollback()
            Throw ex
        Finally
            ' Runs on both success and failure, so the connection is closed whether the insert
            ' committed or rolled back.
            cnnDenumire.Close()
            cnnDenumire.Dispose()
        End Try
    End Function
#End Region

#Region "Modificare noduri"
    ''' <summary>
    ''' Deschide formularul de modificare cu datele nodurilor selectate
    ''' </summary>
    ''' <remarks>Pregateste variabilele ce contin codurirle noduri in functie de selectia efectuata si apeleaza
    ''' ModificareNod pentru modificarea propriu-zisa</remarks>
    Private Sub cmnModificatre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnRedenumire.Click
        Dim coduri As String = String.Empty
        ' Tree selection yields a single code. Grid selection yields every selected row's code
        ' joined with ", ", and an empty string if none are selected.
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                If trvIndicatoare.SelectedNode Is Nothing Then
                    Exit Sub
                Else
                    coduri = trvIndicatoare.SelectedDataSourceNode.codNod
                End If
            Case dgvExplorer.Name
                If IsNothing(dgvExplorer.CurrentRow) Then
                    Exit Sub
                End If
                Dim coduriScara As String = String.Empty
                For Each rnd As DataGridViewRow In randuriCuSelectie(dgvExplorer)
                    coduriScara &= ", " & Me(rnd).codNod
                Next
                If coduriScara.Length > 0 Then
                    ' Drops the leading ", " that the loop puts before the first code.
                    coduriScara = coduriScara.Remove(0, 2)
                End If
                coduri = coduriScara
        End Select
        ModificareNod(coduri)
    End Sub

#End Region

#Region "Stergere Noduri"
    ''' <summary>
    ''' Returns the comma-separated keys of the composite norms below a collection ("col"),
    ''' indicator ("ind"), chapter ("cap") or article ("art"). It joins down through the hierarchy
    ''' inside the caller's transaction and returns an empty string for any other tag or when
    ''' nothing matches.
    ''' </summary>
    Private Function getCoduriNormeCompuse(ByVal parinte As String, _
                                           ByVal codParinte As Long, _
                                           ByRef cnn As SqlConnection, _
                                           ByRef tran As SqlTransaction) As String
        Dim result As String = ""
        Dim cmd As String = ""
        Select Case parinte
            Case "col"
                cmd = "SELECT codNormaCompusa FROM NormaCompusa NC INNER JOIN Articole A ON NC.codArticol = A.codArticol " & vbCrLf & _
                      "   INNER JOIN Capitole C ON A.codCapitol = C.codCapitol INNER JOIN Indicatoare I ON C.codIndicator = I.codIndicator " & vbCrLf & _
                      "   INNER JOIN ColectiiIndicatoare CI ON I.codColectie = CI.codColectie " & vbCrLf & _
                      "WHERE CI.codColectie = " & codParinte
            Case "ind"
                cmd = "SELECT codNormaCompusa FROM NormaCompusa NC INNER JOIN Articole A ON NC.codArticol = A.codArticol " & vbCrLf & _
                      "   INNER JOIN Capitole C ON A.codCapitol = C.codCapitol INNER JOIN Indicatoare I ON C.codIndicator = I.codIndicator " & vbCrLf & _
                      "WHERE I.codIndicator = " & codParinte
            Case "cap"
                cmd = "SELECT codNormaCompusa FROM NormaCompusa NC INNER JOIN Articole A ON NC.codArticol = A.codArticol " & vbCrLf & _
                      "   INNER JOIN Capitole C ON A.codCapitol = C.codCapitol " & vbCrLf & _
                      "WHERE C.codCapitol = " & codParinte
            Case "art"
                cmd = "SELECT codNormaCompusa FROM NormaCompusa " & vbCrLf & _
                      "WHERE codArticol = " & codParinte
        End Select

        If cmd <> "" Then
            Dim table As New DataTable
            Dim cdm As New SqlCommand(cmd, cnn, tran)
            ' The command is given the connection's timeout value as its own timeout.
            cdm.CommandTimeout = cnn.ConnectionTimeout
            Dim da As New SqlDataAdapter
            da.SelectCommand = cdm
            da.Fill(table)
            If table.Rows.Count > 0 Then
                For Each rnd As DataRow In table.Rows
                    result &= ", " & rnd(0).ToString
                Next
                ' Strips the first separator. For example, keys 5 and 9 give ", 5, 9", which
                ' becomes "5, 9".
                result = result.Substring(2)
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Collects the codes to delete, asks for confirmation, deletes them and then reselects the
    ''' parent so the views refresh around the removed items.
    ''' </summary>
    Public Sub cmnStergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnStergere.Click
        If trvIndicatoare.SelectedNode Is Nothing Then
            Exit Sub
        End If
        ' Level 0 is the root. Level 1 nodes are collections, which the tree branch below also
        ' refuses.
        If trvIndicatoare.SelectedNode.Level < 1 Then
            Return
        End If

        '----Se preia lista de noduri selectate--------
        Dim coduriStergere As String = ""
        Dim parinte As Long
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                If trvIndicatoare.SelectedNode.Level = 1 Then
                    Exit Sub
                End If
                Dim dataNode As GarneTo.DataSourceComponents.DataSourceTreeNode = trvIndicatoare.SelectedDataSourceNode
                coduriStergere &= ", " & dataNode.codNod.ToString
                ' The tree node's parent is remembered so it can be reselected after the delete.
                parinte = dataNode.DataSource.codParinte
            Case dgvExplorer.Name
                If IsNothing(dgvExplorer.CurrentRow) Then
                    Exit Sub
                End If
                If dgvExplorer.SelectedRows.Count > 1 Then
                    For Each Row As DataGridViewRow In dgvExplorer.SelectedRows
                        coduriStergere &= ", " & Me(Row).codNod
                    Next
                Else
                    coduriStergere &= ", " & Me(dgvExplorer.CurrentRow).codNod
                End If
                ' Grid rows are children of the tree's selected node, so that node is the one to
                ' reselect.
                parinte = trvIndicatoare.SelectedDataSourceNode.codNod
        End Select
        coduriStergere = coduriStergere.Substring(2)
        ' The number of codes chooses between the single-item message, which shows the item's
        ' tooltip, and the count message.
        Select Case coduriStergere.Split(",").Length
            Case 0
                MessageBox.Show("Nu este selectat niciun element pentru stergere", "Atentie", _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            Case 1
                ' The list table is searched first and the tree table second. If neither has the
                ' row, an empty name is shown.
                Dim rowSelected As TreeViewSourceRow = _dtList.FindBycodNod(CType(coduriStergere, Long))
                If IsNothing(rowSelected) Then rowSelected = _dtTree.FindBycodNod(CLng(coduriStergere))
                Dim Denumire As String
                If IsNothing(rowSelected) Then Denumire = String.Empty Else Denumire = rowSelected.ToolTip
                ' Button2 makes "No" the default answer, so pressing Enter does not delete.
                If MessageBox.Show("Sunteti sigur ca doriti stergere " & tipClicuit(False, False, False) & " '" & Denumire & "'?", "Atentie", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            Case Else
                If MessageBox.Show("Sunteti sigur ca doriti stergerea a " & coduriStergere.Split(",").Length & " " & tipClicuit(False, True, False) & "?", _
                                    "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        End Select

        stergereDinBD(coduriStergere)
        trvIndicatoare.selectNod(parinte, True)
    End Sub
    ''' <summary>
    ''' Deletes each coded node from the database in a single transaction. Composite norms under an
    ''' indicator or chapter are removed first. After the commit, the matching local rows and their
    ''' direct children are deleted.
    ''' </summary>
    Private Sub stergereDinBD(ByVal coduriNod As String)
        Dim cnn As New SqlConnection(dataBaseConnectionString)
        Dim randuriDeSters As New List(Of TreeViewSourceRow)
        cnn.Open()
        Dim sqlCmmd As String
        Dim sqlTran As SqlTransaction = cnn.BeginTransaction
        Try
            'Stergerea nodurilor, cu Indicatoare si NormaCompusa--
            For Each codNodDeSters As String In coduriNod.Split(",")
                Dim codNod As Long = CLng(codNodDeSters)
                Dim codNormeCompuse As String = String.Empty
                Me.Cursor = Cursors.WaitCursor
                ' The prefix selects the table. For example, 3000000000000017 deletes chapter 17
                ' after removing the composite norms found under it.
                Select Case Fix(codNod / 1000000000000000) * 1000000000000000
                    Case 2000000000000000
                        codNod -= 2000000000000000
                        codNormeCompuse = getCoduriNormeCompuse("ind", codNod, cnn, sqlTran)
                        If codNormeCompuse <> "" Then
                            sqlCmmd = "DELETE FROM NormaCompusa WHERE codNormaCompusa IN (" & codNormeCompuse & ")"
                            executeNonQuery(sqlCmmd, cnn, sqlTran)
                        End If
                        sqlCmmd = "DELETE FROM Indicatoare WHERE Indicatoare.codIndicator=" & codNod.ToString
                    Case 3000000000000000
                        codNod -= 3000000000000000
                        codNormeCompuse = getCoduriNormeCompuse("cap", codNod, cnn, sqlTran)
                        If codNormeCompuse <> "" Then
                            sqlCmmd = "DELETE FROM NormaCompusa WHERE codNormaCompusa IN (" & codNormeCompuse & ")"
                            executeNonQuery(sqlCmmd, cnn, sqlTran)
                        End If
                        sqlCmmd = "DELETE FROM Capitole WHERE Capitole.codCapitol=" & codNod.ToString
                    Case 4000000000000000
                        codNod -= 4000000000000000
                        sqlCmmd = "DELETE FROM Variante WHERE Variante.codVarianta=" & codNod.ToString
                    Case 5000000000000000
                        codNod -= 5000000000000000
                        sqlCmmd = "DELETE FROM NormaCompusa WHERE codNormaCompusa=" & codNod.ToString
                    ' Collections and unknown prefixes stop the whole batch. The Finally block
                    ' then rolls back the deletes already run for earlier codes in the same list.
                    Case Else
                        MessageBox.Show("Nu se pot sterge colectii de indicatoare.")
                        Me.Cursor = Cursors.Default
                        Exit Sub

                End Select
                executeNonQuery(sqlCmmd, cnn, sqlTran)
                ' Local rows are only collected here and are deleted after the commit, so a failed
                ' commit leaves both grids as they were.
                Dim rowSelected As TreeViewSourceRow = _dtTree.FindBycodNod(CLng(codNodDeSters))
                AddRanduriCopii(rowSelected, randuriDeSters)
                rowSelected = _dtList.FindBycodNod(CLng(codNodDeSters))
                AddRanduriCopii(rowSelected, randuriDeSters)
                If Not String.IsNullOrEmpty(codNormeCompuse) Then
                    Dim codNormaCompusa As Long
                    For Each cod As String In codNormeCompuse.Split(",")
                        ' Turns a composite norm key back into its node code so its rows can be
                        ' removed from both local tables at once.
                        codNormaCompusa = CLng(cod) + 5000000000000000
                        rowSelected = _dtTree.FindBycodNod(codNormaCompusa)
                        If Not IsNothing(rowSelected) Then
                            rowSelected.Delete()
                        End If
                        rowSelected = _dtList.FindBycodNod(codNormaCompusa)
                        If Not IsNothing(rowSelected) Then
                            rowSelected.Delete()
                        End If
                    Next
                End If
                Me.Cursor = Cursors.Default
            Next
            sqlTran.Commit()
            For Each randStergere As DataRow In randuriDeSters
                randStergere.Delete()
            Next
        Finally
            ' Rollback is attempted on every path. After a successful commit it raises an error
            ' that the empty Catch absorbs. Errors from the Try block itself are not caught and
            ' reach the caller.
            Try
                sqlTran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds a row and its direct children only, matched as rows whose codParinte equals its codNod,
    ''' for example "codParinte = 3000000000000017". A Nothing row adds nothing.
    ''' </summary>
    Private Sub AddRanduriCopii(ByVal randParinte As TreeViewSourceRow, ByRef randuriDeSters As List(Of TreeViewSourceRow))
        If Not IsNothing(randParinte) Then
            randuriDeSters.Add(randParinte)
            Dim childRows() As DataRow = randParinte.Table.Select("codParinte = " & randParinte.codNod)
            For i As Integer = 0 To childRows.Length - 1
                Dim randCopil As TreeViewSourceRow = childRows(i)
                randuriDeSters.Add(randCopil)
            Next
        End If
    End Sub

#End Region

#Region "Specificatii"
    ''' <summary>
    ''' Shows the panel first because specificatii does nothing while the panel is hidden.
    ''' </summary>
    Private Sub cmnSpecificatii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnSpecificatii.Click
        panSpecificatii.Visible = True
        Splitter3.Visible = True
        specificatii()
    End Sub
    ''' <summary>
    ''' Loads the HTML specification page for the selected item and uses the item's symbol as the
    ''' anchor. The page file is chosen by the collection key and the symbol of the level-2
    ''' ancestor.
    ''' </summary>
    Private Sub specificatii()
        If Not panSpecificatii.Visible Then Exit Sub
        Dim simbol As String = ""
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                If Not IsNothing(trvIndicatoare.SelectedDataSourceNode) Then
                    If trvIndicatoare.SelectedDataSourceNode.Level = 0 Then
                        Exit Sub
                    End If
                    ' The symbol is the text of the tree node up to its first space.
                    simbol = trvIndicatoare.SelectedDataSourceNode.Text.Split(" ")(0)
                Else
                    Exit Sub
                End If
            Case dgvExplorer.Name
                If Not IsNothing(dgvExplorer.CurrentRow) Then
                    If dgvExplorer.SelectedRows.Count > 1 Then
                        Exit Sub
                    Else
                        simbol = Me(dgvExplorer.CurrentRow).Simbol
                    End If
                Else
                    Exit Sub
                End If
        End Select

        Dim addressSpecificatie As String
        Dim folder As String = getCaleFolderSpecificatii
        Dim numeFisier As String = ""
        Dim currentNode As dataSourceTreeNode = trvIndicatoare.SelectedDataSourceNode
        ' Walks up to the level 1 collection node. The last value assigned is the first word of
        ' the level-2 ancestor, or stays empty when the start node is already at level 1.
        While currentNode.Level >= 2
            numeFisier = currentNode.Text.Split(" ")(0)
            currentNode = currentNode.Parent
        End While
        Dim cod As Long = currentNode.codNod - 1000000000000000
        ' For example, collection code 1000000000000007 and ancestor text "A12 ..." give
        ' "7A12.htm", opened at anchor "#" plus the symbol.
        Dim fisierSpecificatie As String = cod.ToString & numeFisier & ".htm"
        If File.Exists(folder & fisierSpecificatie) Then
            addressSpecificatie = "file:///" & folder & fisierSpecificatie & "#" & simbol & ""
        Else
            ' When that file does not exist, NoSp.htm is shown instead.
            addressSpecificatie = "file:///" & folder & "NoSp.htm#"
        End If
        Dim address As New Uri(addressSpecificatie)
        wbSpecificatii.Url = address
        panSpecificatii.Visible = True
        Splitter3.Visible = True
        lblSpecificatii.Text = addressSpecificatie
    End Sub
#End Region

#Region "Cautarea indicatoarelor"
    Public Sub controlCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCautare.Click
        ColapPanel1.Collapsed = False
    End Sub
    Public Sub tsmiAnulareCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAnulareCautare.Click
        ColapPanel1.Collapsed = True
    End Sub
    ''' <summary>
    ''' Builds a LIKE expression that every space-separated word must match. For "beton armat" it
    ''' gives "(Denumire LIKE 'beton%' AND Denumire LIKE '%armat%')". With general True, the first
    ''' word also gets a leading % so it can match anywhere rather than only at the start.
    ''' </summary>
    Private Function getFiltru(ByVal textCautat As String, ByVal general As Boolean) As String
        Dim actualFiltru As String = ""
        actualFiltru &= "(Denumire LIKE '"
        If general Then
            actualFiltru &= "%"
        End If
        For Each subString As String In textCautat.Split(" ")
            actualFiltru &= subString.Trim().Replace("'", "''") & "%'"
            actualFiltru &= " AND Denumire LIKE '%"
        Next
        ' Cuts the trailing " AND Denumire LIKE '%" that the loop leaves after the last word, then
        ' closes the parenthesis.
        actualFiltru = actualFiltru.Substring(0, actualFiltru.Length - " AND Denumire LIKE '%".Length) & ")"
        Return actualFiltru
    End Function
#End Region

#Region "Editare retete"
    ''' <summary>
    ''' Opens a recipe editor for the variants of the selected chapter. It refuses other node types,
    ''' chapters with no grid rows and selections larger than _numarMaximReteteEditabile.
    ''' </summary>
    Private Sub cmnReteta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnReteta.Click
        If trvIndicatoare.SelectedNode Is Nothing Then Exit Sub
        Select Case trvIndicatoare.SelectedDataSourceNode.DataSource.ImageIndex
            Case enum_ImageIndex.Capitole
                If dgvExplorer.Rows.Count = 0 Then
                    MessageBox.Show("Capitolul nu are norme. Nu se pot edita retetele")
                    Exit Sub
                End If
            Case Else
                MessageBox.Show("Retetele se pot edita doar atunci cand este selectat un capitol sau subcapitol")
                Exit Sub
        End Select
        Dim coduriVariante As String = getCoduriVariante()
        If coduriVariante = "" Then Exit Sub
        If coduriVariante.Split(",").Length > _numarMaximReteteEditabile Then
            MessageBox.Show("NU se pot edita mai mult de " & _numarMaximReteteEditabile & " de retete in acelasi timp" & vbCrLf & _
                            "Selectati mai putine variante")
            Exit Sub
        End If
        Dim frm As frmRetetaArticol = frmRetetaArticol.getInstance(coduriVariante, getArboreGenealogic)
        frm.Show()
        frm.BringToFront()
    End Sub

    ''' <summary>
    ''' When the tree is active it takes every grid row shown as a variant. When the grid is active
    ''' it takes only the selected variant rows. The joined codes go through extragCoduriVariante,
    ''' and an empty string is returned when none are found.
    ''' </summary>
    Public Function getCoduriVariante() As String
        Dim result As String = String.Empty
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                If dgvExplorer.Rows.Count < 1 Then Return String.Empty
                For Each rnd As DataGridViewRow In dgvExplorer.Rows
                    ' Reaches the typed source row through the row's DataRowView to read its image
                    ' index.
                    If CType(CType(rnd.DataBoundItem, System.Data.DataRowView).Row, TreeViewSourceRow).ImageIndex = enum_ImageIndex.Variante Then
                        result &= ", " & Me(rnd).codNod
                    End If
                Next

            Case dgvExplorer.Name
                If IsNothing(dgvExplorer.CurrentRow) Then Return String.Empty
                For Each RowSelectat As DataGridViewRow In randuriCuSelectie(dgvExplorer)
                    Dim randSelectat As TreeViewSourceRow = Me(RowSelectat)
                    If randSelectat.ImageIndex = enum_ImageIndex.Variante Then
                        result &= ", " & Me(RowSelectat).codNod
                    End If
                Next
        End Select
        If result.Length = 0 Then
            Return String.Empty
        Else
            Return extragCoduriVariante(result.Substring(2))
        End If
    End Function
    Private Sub tsmiAddEditor_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmiAddEditor.DropDownItemClicked
        ' Menu items are labelled "Editor reteta N", and N is the index of an open editor.
        Dim index As Integer = CInt(e.ClickedItem.Text.Replace("Editor reteta ", String.Empty))
        Dim Retetaed As frmRetetaArticol = frmRetetaArticol.getInstanceByIndex(index)
        If Not IsNothing(Retetaed) AndAlso Not Retetaed.IsDisposed Then
            Dim string_varianteAdaugare As String = String.Empty
            Dim rowsSelectedCount As Integer = dgvExplorer.SelectedRows.Count
            If rowsSelectedCount = 0 Then
                If IsNothing(dgvExplorer.CurrentRow) Then
                    Exit Sub
                Else
                    ' The subtraction runs before &, so the cell code minus 4e15 is appended.
                    ' Variant 4000000000000031 becomes 31, while composite norm 5000000000000008
                    ' becomes 1000000000000008 and is rejected by the next test.
                    string_varianteAdaugare &= ", " & CLng(dgvExplorer.CurrentRow.Cells(dgcolCod.Index).Value) - 4000000000000000
                    If CLng(string_varianteAdaugare.Remove(0, 2)) > 1000000000000000 Then
                        MessageBox.Show("Nu puteti adauga o norma compusa in editor", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            Else
                Dim nuSeAdaugaNormeCompuse As Boolean = False
                ' Scans all rows and checks Selected so the codes follow grid order. Composite
                ' norms are skipped and reported once.
                For Each selectedRow As DataGridViewRow In dgvExplorer.Rows
                    If selectedRow.Selected Then
                        Dim codVarianta As Long = CLng(selectedRow.Cells(dgcolCod.Index).Value) - 4000000000000000
                        If codVarianta > 1000000000000000 Then
                            nuSeAdaugaNormeCompuse = True
                        Else
                            string_varianteAdaugare &= ", " & codVarianta
                        End If
                    End If
                Next
                If nuSeAdaugaNormeCompuse Then
                    MessageBox.Show("Normele compuse selectate vor fi ignorate, deoarece " & _
                                    "nu pot fi adaugate la editor", "Informatie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            ' addNorma is called only if at least one variant was collected, so a selection made
            ' only of composite norms adds nothing.
            If string_varianteAdaugare.StartsWith(", ") Then
                Retetaed.addNorma(string_varianteAdaugare.Remove(0, 2))
            End If
        End If
    End Sub
#End Region

    Private Sub dgvExplorer_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvExplorer.Enter
        ' Records the grid as the active control, which decides whether the handlers above read
        ' the grid rows or the tree node.
        controlSelectat = sender
    End Sub
End Class
