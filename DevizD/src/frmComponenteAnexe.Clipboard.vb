' Writes pending edits of the index categories and indices to the database, handles cut, copy and
' paste of rows between tree nodes on the index, technical sheet and parameter pages, and exposes
' the partner grid's current row as properties. Copy or cut stores references to the selected data
' rows in a clipboard list for that page, plus a flag saying whether it was a cut. Paste then
' either moves the originals to the selected tree node or adds new rows with fresh codes and
' unique names. Each page has its own list and flag, and the menu handlers dispatch on
' FereastraSelectata, so paste reads only the list of the page selected at that moment. Option
' Compare Text makes the string Select Case tests on column names case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare


Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

#Region "Indici recapitulatie"

    '___________________________Indici recapitulatie________________________

    Private Sub SalvareTotala()
        ' Categories are written before indices, so an index pointing to a newly added category
        ' code is inserted after that category. Each row's state picks the SQL statement, and
        ' unchanged rows produce none.
        For Each dr As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow In dtTreeIndiciRecapitulatie.Rows
            Select Case dr.RowState
                Case DataRowState.Added
                    ' Denumire passes through utilDB.OptimizareStrForSql before it is placed
                    ' between quotes, while the numeric code is concatenated as is.
                    Dim str As String = "INSERT INTO CategoriiIndici" & ControlChars.NewLine & _
                                                "                      (codCategorie, Denumire)" & ControlChars.NewLine & _
                                                "VALUES     (" & dr.codNod & _
                                                ",'" & utilDB.OptimizareStrForSql(dr.Denumire, True) & "')"
                    utilDB.executeNonQuery(str)
                Case DataRowState.Modified
                    Dim str As String = "UPDATE    CategoriiIndici" & ControlChars.NewLine & _
                                "SET              Denumire ='" & utilDB.OptimizareStrForSql(dr.Denumire, True) & _
                                                    "'" & ControlChars.NewLine & _
                                    "WHERE     (codCategorie = " & dr.codNod & ")"
                    utilDB.executeNonQuery(str)
                Case DataRowState.Deleted
                    ' A deleted row only exposes its Original version, and reading dr.codNod would
                    ' throw, so the key is read through DataRowVersion.Original.
                    Dim str As String = "DELETE FROM CategoriiIndici" & ControlChars.NewLine & _
                                        "WHERE     (codCategorie = " & dr("codNod", DataRowVersion.Original).ToString & ")"
                    utilDB.executeNonQuery(str)
            End Select

        Next

        ' Accepting turns Added and Modified rows Unchanged and removes Deleted ones, so the next
        ' save doesn't repeat these statements; an exception above skips this and leaves every
        ' category change pending.
        dtTreeIndiciRecapitulatie.AcceptChanges()

        ' Rows written successfully are collected and accepted only after the loop, because
        ' accepting a deleted row removes it from Rows and would break the For Each. Rows whose
        ' statement failed stay pending for the next save.
        Dim randuriSalvate As New System.Collections.Generic.List(Of DataRow)
        For Each drRecapitulatie As dsIndiciRecapitulatii.IndiciRecapitulatiiRow In dtIndiciRecapitulatie.Rows
            Select Case drRecapitulatie.RowState
                Case DataRowState.Added

                    ' The six cost fields are combined into one text value by the table's shared
                    ' Aplicat method and stored in the Aplicat column.
                    Dim strAplicat As String = dsIndiciRecapitulatii.IndiciRecapitulatiiDataTable. _
                             Aplicat(drRecapitulatie.Material, drRecapitulatie.Manopera, drRecapitulatie.Utilaj, drRecapitulatie.Transport, _
                                     drRecapitulatie.GreutateMaterial, drRecapitulatie.OreManopera)
                    ' The codCategorie column name and its value are both left out when the row
                    ' has no category. For example, code 12 in category 3 gives (CodIndice,
                    ' codCategorie, Aplicat, Denumire, Tip) with VALUES (12,3,...), and without a
                    ' category it gives (CodIndice, Aplicat, Denumire, Tip).
                    Dim str As String = "INSERT INTO IndiciRecapitulatii" & ControlChars.NewLine & _
                                                "                      (CodIndice" & CStr(IIf(IsDBNull(drRecapitulatie("codCategorie")), "", _
                                                                                ", codCategorie")) & _
                                                ", Aplicat, Denumire, Tip)" & _
                                         ControlChars.NewLine & _
                                         "VALUES     (" & drRecapitulatie.CodIndice & _
                                                     CStr(IIf(IsDBNull(drRecapitulatie("codCategorie")), "", _
                                                                    "," & drRecapitulatie("codCategorie").ToString)) & _
                                                    ",'" & strAplicat & "','" & utilDB.OptimizareStrForSql(drRecapitulatie.Denumire, True) & "'," & CStr(drRecapitulatie("Tip")) & ")"
                    utilDB.executeNonQuery(str)
                    randuriSalvate.Add(drRecapitulatie)
                Case DataRowState.Modified
                    ' Updates and deletes run on a new connection and show failures in a message
                    ' box instead of throwing, so the loop carries on with the other rows and the
                    ' failed row is not added to randuriSalvate.
                    Try
                        Dim sqlUpdateQuery As String = "UPDATE IndiciRecapitulatii SET Denumire='" & utilDB.OptimizareStrForSql(drRecapitulatie.Denumire, True) & _
                                                        "', Aplicat = '" & dsIndiciRecapitulatii.IndiciRecapitulatiiDataTable. _
                                                        Aplicat(drRecapitulatie.Material, drRecapitulatie.Manopera, drRecapitulatie.Utilaj, _
                                                                drRecapitulatie.Transport, _
                                     drRecapitulatie.GreutateMaterial, drRecapitulatie.OreManopera) & _
                                                        "'  WHERE codIndice=" & drRecapitulatie.CodIndice
                        utilDB.executeNonQuery(sqlUpdateQuery, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
                        randuriSalvate.Add(drRecapitulatie)
                    Catch exc As Exception
                        MessageBox.Show("Eroare baza de date:" & ControlChars.NewLine & exc.Message & _
                                        ControlChars.NewLine & exc.StackTrace, "Eroare", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case DataRowState.Deleted
                    Try
                        Dim SqlDeleteQuery As String = "DELETE FROM IndiciRecapitulatii " & _
                                                            " WHERE codIndice=" & CStr(drRecapitulatie("codIndice", DataRowVersion.Original))
                        utilDB.executeNonQuery(SqlDeleteQuery, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
                        randuriSalvate.Add(drRecapitulatie)
                    Catch exc As Exception
                        MessageBox.Show("Eroare baza de date:" & ControlChars.NewLine & exc.Message & _
                                        ControlChars.NewLine & exc.StackTrace, "Eroare", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
            End Select
        Next

        For Each drSalvat As DataRow In randuriSalvate
            drSalvat.AcceptChanges()
        Next

        ' GetChanges returns Nothing when no row is pending, so the page is flagged as modified
        ' only while some index change is still unsaved, for example after a failed update.
        tpIndiciRecapitulatie.Modificat = Not IsNothing(dtIndiciRecapitulatie.GetChanges())
    End Sub

    ''' <summary>
    ''' Adds the index behind the grid's current row to lstDetaliiIndice and re-filters the view by
    ''' the accumulated code list. It expects CurrentRow to be set and bound to a DataRowView.
    ''' </summary>
    Private Sub adaugareIndice()
        Dim drIndice As dsIndiciRecapitulatii.IndiciRecapitulatiiRow = _
                    CType(CType(dgvIndiciRecapitulatie.CurrentRow.DataBoundItem, DataRowView).Row, _
                                dsIndiciRecapitulatii.IndiciRecapitulatiiRow)
        lstDetaliiIndice.Add(drIndice)
        addCodLaFiltru(drIndice.CodIndice)
        dtIndiciRecapitulatie.DefaultView.RowFilter = filtruIndici(False)
    End Sub

    ''' <summary>
    ''' Adds every live index with a numeric Valoare above zero that isn't already in
    ''' lstDetaliiIndice, so repeated calls add only new ones. The filter is applied once, at the
    ''' end.
    ''' </summary>
    Private Sub adaugareIndiceRepetata()
        For Each drIndices As dsIndiciRecapitulatii.IndiciRecapitulatiiRow In dtIndiciRecapitulatie.Rows
            Select Case drIndices.RowState
                ' Deleted and detached rows are skipped because their current values can't be
                ' read.
                Case DataRowState.Deleted, DataRowState.Detached
                Case Else
                    If Not IsDBNull(drIndices("Valoare")) AndAlso _
                        IsNumeric(drIndices("Valoare")) AndAlso _
                        CDec(drIndices("Valoare")) > 0 AndAlso _
                        Not lstDetaliiIndice.Contains(drIndices) Then
                        lstDetaliiIndice.Add(drIndices)
                        addCodLaFiltru(drIndices.CodIndice)
                    End If
            End Select
        Next

        dtIndiciRecapitulatie.DefaultView.RowFilter = filtruIndici(False)
    End Sub

    ''' <summary>
    ''' Keeps _coduriIndiciAdaugati as a comma-separated code list. Appending 5 to an empty list
    ''' gives ", 5", and the leading separator is stripped to leave "5"; a later 7 gives "5, 7".
    ''' Duplicates are not filtered here.
    ''' </summary>
    Private Sub addCodLaFiltru(ByVal codIndice As Long)
        _coduriIndiciAdaugati = _coduriIndiciAdaugati & ", " & codIndice
        If _coduriIndiciAdaugati.StartsWith(", ") Then
            _coduriIndiciAdaugati = _coduriIndiciAdaugati.Remove(0, 2)
        End If
    End Sub

    Private Sub dgvIndiciRecapitulatie_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvIndiciRecapitulatie.DoubleClick
        If Not IsNothing(Me.dgvIndiciRecapitulatie.CurrentCell) Then
            ' Saving first writes every pending change, including the picked row, before that row
            ' is handed to lstDetaliiIndice. The double-click does nothing unless _returnValori is
            ' set.
            If _returnValori Then
                SalvareTotala()
                adaugareIndice()
            End If
        End If
    End Sub
#End Region

#Region "Copy,Paste, ..."

    ''' <summary>
    ''' Shows or hides the separator and all four clipboard items together.
    ''' </summary>
    Private WriteOnly Property VizibilCutCopyPaste() As Boolean
        Set(ByVal value As Boolean)
            Me.ToolStripSeparator1.Visible = value
            tsmiCut.Visible = value
            tsmiCopy.Visible = value
            tsmiPasteGrid.Visible = value
            tsmiPasteTree.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Both paste items share one enabled state, kept in _enabledPaste so it can be read back.
    ''' </summary>
    Private Property EnabledPaste() As Boolean
        Get
            Return _enabledPaste
        End Get
        Set(ByVal value As Boolean)
            tsmiPasteGrid.Enabled = value
            tsmiPasteTree.Enabled = value
            _enabledPaste = value
        End Set
    End Property

    ''' <summary>
    ''' Cut and copy use the same routine for each page, and True marks the clipboard as a cut, so
    ''' paste then deletes or moves the originals.
    ''' </summary>
    Private Sub tsmiCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCut.Click
        Select Case FereastraSelectata
            Case PaginaInitiala.IndiciRecapitulatii
                cutCopyIndici(True)
            Case PaginaInitiala.FiseTehnice
                addFisaToClipboard(True)
            Case PaginaInitiala.Parametrii
                addParametruToClipboard(True)
            Case Else
                ' This is reached only when the menu is shown on a page with no clipboard routine,
                ' and it just shows a message.
                MsgBox("Nu trebie sa fie vizibil meniul 'Cut' din acest context")
        End Select

    End Sub

    Private Sub tsmiCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCopy.Click
        Select Case FereastraSelectata
            Case PaginaInitiala.IndiciRecapitulatii
                cutCopyIndici(False)
            Case PaginaInitiala.FiseTehnice
                addFisaToClipboard(False)
            Case PaginaInitiala.Parametrii
                addParametruToClipboard(False)
            Case Else
                MsgBox("Nu trebie sa fie vizibil meniul 'Copy' din acest context")
        End Select
    End Sub

    ''' <summary>
    ''' Both paste items land here. Each page's clipboard is emptied after its paste, so a second
    ''' paste needs a new copy, and parameters are pasted only when PermitePasteParametri allows it.
    ''' </summary>
    Private Sub tsmiPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPasteGrid.Click, tsmiPasteTree.Click
        Select Case FereastraSelectata

            Case PaginaInitiala.IndiciRecapitulatii
                pasteIndiceFromClipboard()
                clbIR.Clear()
            Case PaginaInitiala.FiseTehnice
                pasteFisaFromClipboard()
                clbFT.Clear()
            Case PaginaInitiala.Parametrii
                If PermitePasteParametri Then
                    pasteParametruFromClipboard()
                    clbP.Clear()
                End If
            Case Else
                MsgBox("Nu trebie sa fie vizibil meniul 'Paste' din acest context")
        End Select
    End Sub

    ''' <summary>
    ''' Stores the selected grid rows' data rows, which are references rather than copies, so any
    ''' edits made to the originals before pasting are what gets pasted.
    ''' </summary>
    Private Sub addIndiceToClipboard()
        For Each dgvRow As DataGridViewRow In randuriCuSelectie(dgvIndiciRecapitulatie)
            Dim drIndice As dsIndiciRecapitulatii.IndiciRecapitulatiiRow = _
                    CType(CType(dgvRow.DataBoundItem, DataRowView).Row, _
                                dsIndiciRecapitulatii.IndiciRecapitulatiiRow)
            clbIR.Add(drIndice)
        Next
    End Sub

    ''' <summary>
    ''' Each clipboard row becomes a new row in the category selected in the tree. The column loop
    ''' fills the code, the name and the category specially and copies every other column unchanged.
    ''' </summary>
    Private Sub pasteIndiceFromClipboard()
        For Each drClickBoardIR As dsIndiciRecapitulatii.IndiciRecapitulatiiRow In clbIR
            Dim drPaste As dsIndiciRecapitulatii.IndiciRecapitulatiiRow = dtIndiciRecapitulatie.NewIndiciRecapitulatiiRow
            Dim codCategorie As Long = trvIndiciRecapitulatie.SelectedDataSourceNode.codNod

            For Each dc As DataColumn In dtIndiciRecapitulatie.Columns
                Select Case dc.ColumnName
                    Case dtIndiciRecapitulatie.CodIndiceColumn.ColumnName
                        ' The new code is the table's current maximum plus one. Each pasted row is
                        ' added before the next one is built, so pasting two rows when the maximum
                        ' is 40 gives 41 and 42.
                        Dim cod As Long = CType(dtIndiciRecapitulatie.Compute("MAX(" & dtIndiciRecapitulatie.CodIndiceColumn.ColumnName & ")", _
                                                                              String.Empty), Long) + 1
                        drPaste.CodIndice = cod

                    Case dtIndiciRecapitulatie.DenumireColumn.ColumnName
                        ' Finds a name not yet used within the target category: "Beton" if free,
                        ' otherwise "Beton - copia 1", then "Beton - copia 2". Quotes are doubled
                        ' for the filter expression. On a cut into the same category the original
                        ' still exists at this point, so the copy gets the " - copia 1" name.
                        Dim cx As Long = 0
                        Dim newDen As String
                        Do
                            newDen = drClickBoardIR.Denumire
                            If cx > 0 Then
                                newDen = newDen & " - copia " & cx.ToString
                            End If
                            If dtIndiciRecapitulatie.Select(dtIndiciRecapitulatie.DenumireColumn.ColumnName & " = '" & newDen.Replace("'", "''") & "' AND " & _
                                                            dtIndiciRecapitulatie.codCategorieColumn.ColumnName & " = " & _
                                                            codCategorie).Length = 0 Then
                                drPaste.Denumire = newDen
                                Exit Do
                            End If
                            cx = cx + 1L
                        Loop While cx <= Long.MaxValue
                    Case dtIndiciRecapitulatie.codCategorieColumn.ColumnName
                        drPaste.codCategorie = codCategorie
                    Case Else
                        drPaste(dc.ColumnName) = drClickBoardIR(dc.ColumnName)
                End Select
            Next
            dtIndiciRecapitulatie.Rows.Add(drPaste)
            ' On a cut, the original is deleted only after its copy has been added. A row still in
            ' the Added state is removed outright by Delete, while a saved row is marked Deleted
            ' so that SalvareTotala issues the DELETE.
            If stergOrigIR Then drClickBoardIR.Delete()
        Next
    End Sub

    Private Sub cutCopyIndici(ByVal stergOriginal As Boolean)
        clbIR.Clear()
        stergOrigIR = stergOriginal
        addIndiceToClipboard()
        EnabledPaste = True
    End Sub

    ''' <summary>
    ''' Paste needs a selected node at tree level 1 (the second level, since Level counts from zero)
    ''' and at least one row in the clipboard.
    ''' </summary>
    Private ReadOnly Property PermitePasteFiseTehnice() As Boolean
        Get
            If IsNothing(trvFiseTehnice.SelectedNode) OrElse _
                trvFiseTehnice.SelectedNode.Level <> 1 OrElse _
                    clbFT.Count <= 0 Then Return False
            Return True
        End Get

    End Property

    ''' <summary>
    ''' Replaces the sheet clipboard with the selected rows and remembers whether this is a cut.
    ''' </summary>
    Private Sub addFisaToClipboard(ByVal stergOriginal As Boolean)
        clbFT.Clear()
        stergOriginalFT = stergOriginal
        For Each dgvRow As DataGridViewRow In randuriCuSelectie(dgvFiseTehnice)
            Dim dr As DataRow = CType(dgvRow.DataBoundItem, DataRowView).Row
            clbFT.Add(dr)
        Next

    End Sub

    Private Sub pasteFisaFromClipboard()
        For Each drClick As DataRow In clbFT
            Dim codColectie As Long = trvFiseTehnice.SelectedDataSourceNode.codNod

            ' A cut moves the original sheet by changing its collection code, so no new row is
            ' made and the name stays as it is.
            If stergOriginalFT Then
                drClick("codColectie") = codColectie
            Else


                Dim drPaste As DataRow = dtFiseTehnice.NewRow

                For Each dc As DataColumn In dtFiseTehnice.Columns
                    Select Case dc.ColumnName
                        ' The sheet code is left unassigned, so the new row gets whatever default
                        ' the column provides.
                        Case "codFisaTehnica"
                        Case "Denumire"
                            ' Sheet names are made unique across the whole table, not per
                            ' collection, and the counter is appended directly: "Fisa", then
                            ' "Fisa1", then "Fisa2".
                            Dim cx As Long = 0
                            Dim newDen As String
                            Do
                                newDen = drClick("Denumire").ToString
                                If cx > 0 Then
                                    newDen = newDen & cx.ToString
                                End If
                                If dtFiseTehnice.Select("Denumire = '" & newDen.Replace("'", "''") & "'").Length = 0 Then
                                    drPaste("Denumire") = newDen
                                    Exit Do
                                End If
                                cx = cx + 1L
                            Loop While cx <= Long.MaxValue
                        Case "codColectie"
                            drPaste("codColectie") = codColectie
                        Case Else
                            drPaste(dc.ColumnName) = drClick(dc.ColumnName)
                    End Select
                Next

                dtFiseTehnice.Rows.Add(drPaste)
            End If
        Next

        ' The list is emptied here as well as in the menu handler, so the same rows can't be moved
        ' or copied twice.
        clbFT.Clear()
    End Sub

    ''' <summary>
    ''' Uses the same rule as the sheet page: a level 1 node must be selected and the parameter
    ''' clipboard must not be empty.
    ''' </summary>
    Private ReadOnly Property PermitePasteParametri() As Boolean
        Get
            If IsNothing(trvParametrii.SelectedNode) OrElse _
                trvParametrii.SelectedNode.Level <> 1 OrElse _
                    clbP.Count <= 0 Then Return False
            Return True
        End Get

    End Property

    ''' <summary>
    ''' Replaces the parameter clipboard with the selected rows, remembers the cut flag and enables
    ''' both paste items.
    ''' </summary>
    Private Sub addParametruToClipboard(ByVal stergOriginal As Boolean)
        clbP.Clear()
        stergOrigP = stergOriginal
        For Each dgvRow As DataGridViewRow In randuriCuSelectie(dgvParametrii)
            Dim dr As dsNormeCompuse.ParametriiNCRow = CType(CType(dgvRow.DataBoundItem, DataRowView).Row, dsNormeCompuse.ParametriiNCRow)
            clbP.Add(dr)
        Next
        EnabledPaste = True
    End Sub

    Private Sub pasteParametruFromClipboard()
        For Each drClick As dsNormeCompuse.ParametriiNCRow In clbP
            Dim codColectie As Long = trvParametrii.SelectedDataSourceNode.codNod

            ' A cut moves the parameter by changing its codCategorie, and the row keeps its code,
            ' name and symbol.
            If stergOrigP Then
                drClick("codCategorie") = codColectie
            Else

                Dim drPaste As dsNormeCompuse.ParametriiNCRow = dtParametri.NewParametriiNCRow

                For Each dc As DataColumn In dtParametri.Columns
                    Select Case dc.ColumnName
                        Case dtParametri.codParametruNCColumn.ColumnName
                            ' The new code is the maximum plus one, recomputed for each row, the
                            ' same way pasted indices get theirs.
                            Dim cod As Long = CType(dtParametri.Compute("MAX(" & dtParametri.codParametruNCColumn.ColumnName & ")", _
                                                                               String.Empty), Long) + 1
                            drPaste.codParametruNC = cod
                        Case dtParametri.DenumireColumn.ColumnName

                            ' Denumire and Simbol are each made unique across all parameters with
                            ' their own counter. Copying "Lungime" with symbol "L" when both are
                            ' taken gives "Lungime1" and "L1", but the suffixes differ when only
                            ' one of the two values was taken.
                            Dim cx As Long = 0
                            Dim newDen As String
                            Do
                                newDen = drClick.Denumire
                                If cx > 0 Then
                                    newDen = newDen & cx.ToString
                                End If
                                If dtParametri.Select(dtParametri.DenumireColumn.ColumnName & _
                                                            " = '" & newDen.Replace("'", "''") & "'").Length = 0 Then
                                    drPaste.Denumire = newDen
                                    Exit Do
                                End If
                                cx = cx + 1L
                            Loop While cx <= Long.MaxValue

                        Case dtParametri.SimbolColumn.ColumnName

                            Dim cx As Long = 0
                            Dim newDen As String
                            Do
                                newDen = drClick.Simbol
                                If cx > 0 Then
                                    newDen = newDen & cx.ToString
                                End If
                                If dtParametri.Select(dtParametri.SimbolColumn.ColumnName & _
                                                            " = '" & newDen.Replace("'", "''") & "'").Length = 0 Then
                                    drPaste.Simbol = newDen
                                    Exit Do
                                End If
                                cx = cx + 1L
                            Loop While cx <= Long.MaxValue

                        Case "codCategorie"
                            drPaste("codCategorie") = codColectie
                        Case Else
                            drPaste(dc.ColumnName) = drClick(dc.ColumnName)
                    End Select
                Next

                dtParametri.Rows.Add(drPaste)
            End If
        Next
        clbP.Clear()
    End Sub

#End Region

#Region "Parteneri"

    ''' <summary>
    ''' Returns the code of the partner in the grid's current row, or -1 when there is no current
    ''' row.
    ''' </summary>
    Public ReadOnly Property PartenerSelectat_codPartener() As Long
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return CLng(dgvParteneri.CurrentRow.Cells(dgcolcodPartener.Name).Value)
            End If
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Each partner property reads or writes one cell of the current grid row by column name. The
    ''' getter returns Nothing and the setter does nothing when no row is current.
    ''' </summary>
    Public Property PartenerSelectat_Denumire() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                ' A DBNull cell comes back as an empty string, because DBNull.ToString returns
                ' one.
                Return dgvParteneri.CurrentRow.Cells(dgcolDenumirePartener.Name).Value.ToString
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolDenumirePartener.Name).Value = value
            End If
        End Set
    End Property
   
    Public Property PartenerSelectat_Atribute() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolAtributePartener.Name).Value.ToString
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolAtributePartener.Name).Value = value
            End If
        End Set
    End Property

    Public Property PartenerSelectat_CodFiscal() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolCodFiscalPartener.Name).Value.ToString
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolCodFiscalPartener.Name).Value = value
            End If
        End Set
    End Property

    Public Property PartenerSelectat_RegistrulComertului() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolRegComPartener.Name).Value.ToString
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolRegComPartener.Name).Value = value
            End If
        End Set
    End Property

    Public Property PartenerSelectat_Localitate() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolLocalitatePartener.Name).Value.ToString
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolLocalitatePartener.Name).Value = value
            End If
        End Set
    End Property


    Public Property PartenerSelectat_Adresa() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolAdresaPartener.Name).Value.ToString
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolAdresaPartener.Name).Value = value
            End If
        End Set
    End Property


    Public Property PartenerSelectat_CodPostal() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolCodPostalPartener.Name).Value.ToString
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolCodPostalPartener.Name).Value = value
            End If
        End Set
    End Property
#End Region

End Class
