' Drives the configuration grid over the _dtConfigurareSP_DevizeSP rows. A recursive pass numbers
' the rows in tree order, builds indented labels and rolls child amounts up into their parents.
' The DataTable change handlers carry AtasatDecont defaults down the tree and turn zero values
' into nulls, and the row painter unlocks only the cells that apply to each row. The timer tick
' runs the initial load once and then shows the grid panel. Menu actions open pick dialogs and
' write the chosen value to the rows of the selected cells, but only where AtasatDecont is set.
' Two form-level flags are set around writes made by the code itself, so that the column-change
' handlers skip their edit logic.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.FormatareControale
Imports System.Data.SqlClient


Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Configurare SP"

    ''' <summary>
    ''' Walks the subtree under codStructura depth-first. Each row gets its row number and label
    ''' before its children are visited, and its totals are computed after they are visited. NrCrt
    ''' is ByRef so numbering continues across sibling subtrees.
    ''' </summary>
    Private Sub ConfigurareSP_IndentareDenumiriDevize(ByVal codStructura As Long, ByVal indentareCurenta As String, ByRef NrCrt As Long)

        ' Pre-order numbering: with NrCrt at 0, the root becomes 1, its first child 2, that
        ' child's first child 3, and the root's second child follows the whole first subtree. The
        ' counter advances even when codStructura matches no row.
        NrCrt += 1

        Dim dRD As dsMeniuInvestitii.DevizeSituatiiPlataRow = _dtConfigurareSP_DevizeSP.FindBycodStructura(codStructura)
        If dRD IsNot Nothing Then
            dRD.NrCrt = NrCrt
            ' With an empty indent and Pozitie "3", the label is "3 ] Name". A child with Pozitie
            ' "2" then gets seven spaces plus "3.2 ] Name".
            dRD.DevizeOfertate = indentareCurenta & dRD("Pozitie").ToString & " ] " & dRD("Denumire").ToString

            If Not dRD.IsTipDecontNull Then
                dRD.TipActualizare = frmTipDecont.getDenumireDecontare(dRD.TipDecont)
            End If

            Dim esteNodParinte As Boolean = False

            Dim _dRD As dsMeniuInvestitii.DevizeSituatiiPlataRow
            For Each _dRD In _dtConfigurareSP_DevizeSP.Select("codParinte=" & codStructura)

                ' Totals are cleared only when a first child exists, so leaf rows keep their own
                ' amounts unchanged.
                If esteNodParinte = False Then
                    dRD.Ofertat = 0
                    dRD.RenuntatAnterior = 0
                    dRD.Renuntat = 0
                    dRD.RealizatAnterior = 0
                    dRD.Realizat = 0

                    dRD.RealizatEstimat = 0
                    dRD.Rest = 0
                    dRD.Adaugat = 0

                    esteNodParinte = True
                End If

                ' The recursion runs before the sums, so each child's columns already hold its own
                ' subtree total when it is added to the parent.
                ConfigurareSP_IndentareDenumiriDevize(_dRD.codStructura, "       " & indentareCurenta & dRD("Pozitie").ToString & ".", NrCrt)

                ' Reads go through getDecimalValue because the previous iteration may have set
                ' these columns to null.
                dRD.Ofertat = getDecimalValue(dRD("Ofertat")) + getDecimalValue(_dRD("Ofertat"))
                dRD.RenuntatAnterior = getDecimalValue(dRD("RenuntatAnterior")) + getDecimalValue(_dRD("RenuntatAnterior"))
                dRD.Renuntat = getDecimalValue(dRD("Renuntat")) + getDecimalValue(_dRD("Renuntat"))
                dRD.RealizatAnterior = getDecimalValue(dRD("RealizatAnterior")) + getDecimalValue(_dRD("RealizatAnterior"))
                dRD.Realizat = getDecimalValue(dRD("Realizat")) + getDecimalValue(_dRD("Realizat"))
                dRD.RealizatEstimat = getDecimalValue(dRD("RealizatEstimat")) + getDecimalValue(_dRD("RealizatEstimat"))
                dRD.Rest = getDecimalValue(dRD("Rest")) + getDecimalValue(_dRD("Rest"))
                dRD.Adaugat = getDecimalValue(dRD("Adaugat")) + getDecimalValue(_dRD("Adaugat"))

                ' A running total of zero is stored as null so the cell shows empty. The check
                ' runs after every child, so a later child can turn a null back into a value.
                If dRD.Ofertat = 0 Then dRD.SetOfertatNull()
                If dRD.RenuntatAnterior = 0 Then dRD.SetRenuntatAnteriorNull()
                If dRD.Renuntat = 0 Then dRD.SetRenuntatNull()
                If dRD.RealizatAnterior = 0 Then dRD.SetRealizatAnteriorNull()
                If dRD.Realizat = 0 Then dRD.SetRealizatNull()
                If dRD.RealizatEstimat = 0 Then dRD.SetRealizatEstimatNull()
                If dRD.Rest = 0 Then dRD.SetRestNull()
                If dRD.Adaugat = 0 Then dRD.SetAdaugatNull()

            Next

            ' Raising this flag makes the ColumnChanging handler return early, so this derived
            ' percentage is not turned back into a new RealizatEstimat.
            _ConfigurareSP_modificareDinColumnChanged = True
            Try
                ' For example, RealizatEstimat 300 and Ofertat 2000 give 15. A zero Ofertat raises
                ' DivideByZeroException, and reading a null typed column raises
                ' StrongTypingException. Either way the percentage is left as it was.
                dRD.ProcentRealizatEstimat = dRD.RealizatEstimat / dRD.Ofertat * 100
            Catch ex As Exception
                'nu au o valoare estima realizat  pentru a calcula %
            End Try
            _ConfigurareSP_modificareDinColumnChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the AltiParametriiDecont summary text on every row from its TipDecont. It must be
    ''' rerun whenever TipDecont changes.
    ''' </summary>
    Private Sub ConfigurareSP_incarcareAltiParametriiDecontare()
        Dim _dRD As dsMeniuInvestitii.DevizeSituatiiPlataRow
        For Each _dRD In _dtConfigurareSP_DevizeSP.Select()
            If _dRD.IsTipDecontNull = False AndAlso _dRD.TipDecont = 1 Then
                ' Pairs each deviz (O) value with its decont (D) value. For example, salaries of
                ' 10 and 12 give "SM(O:10 - D:12)", and a null value prints as an empty string.
                _dRD.AltiParametriiDecont = _
                    "SM(O:" & _dRD("SalariuMediuDeviz").ToString & _
                    " - D:" & _dRD("SalariuMediuDecont").ToString & _
                    ") PrE(O:" & _dRD("PretEnergieDeviz").ToString & _
                    " - D:" & _dRD("PretEnergieDecont").ToString & _
                    ") PrC(O:" & _dRD("PretCarburantDeviz").ToString & _
                    " - D:" & _dRD("PretCarburantDecont").ToString & _
                    ")"
            ElseIf _dRD.IsTipDecontNull = False AndAlso _dRD.TipDecont = 2 Then
                _dRD.AltiParametriiDecont = _
                    "Ipc(O:" & _dRD("ValoareIndiceTotalDeviz").ToString & _
                    " - D:" & _dRD("ValoareIndiceTotalDecont").ToString & _
                    ") Ipe(O:" & _dRD("ValoareIndiceTotalEnergieDeviz").ToString & _
                    " - D:" & _dRD("ValoareIndiceTotalEnergieDecont").ToString & _
                    ") Ipcarb(O:" & _dRD("ValoareIndiceTotalCarburantDeviz").ToString & _
                    " - D:" & _dRD("ValoareIndiceTotalCarburantDecont").ToString & _
                    ")"
            Else
                ' Rows whose TipDecont is null or any value other than 1 or 2 get an empty
                ' summary.
                _dRD.AltiParametriiDecont = ""
            End If
        Next
    End Sub

    Private Sub Handler_TimerConfigurareSP_Tick()
        ' The timer is switched off first, so the load runs once per enable.
        TimerConfigurareSP.Enabled = False
        Dim sqlConn As New SqlConnection(dataBaseConnectionString)
        sqlConn.Open()

        Try
            Dim cmd As New SqlCommand("", sqlConn)
            ' The command's timeout reuses the connection's timeout value.
            cmd.CommandTimeout = sqlConn.ConnectionTimeout

            ConfigurareSP_Init(cmd)
        Finally
            ' The connection is closed and the grid panel revealed even when ConfigurareSP_Init
            ' throws.
            sqlConn.Close()
            SplitContainer4.Panel1Collapsed = True
            SplitContainer4.Panel2Collapsed = False
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes cell colours and ReadOnly flags on every repaint, so a change to Nivel or
    ''' AtasatDecont shows at the next paint.
    ''' </summary>
    Private Sub Handler_dgvConfigurareSP_RowPrePaint(ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs)
        With dgvConfigurareSP
            Dim dgvRow As System.Windows.Forms.DataGridViewRow = .Rows(e.RowIndex)
            Dim dtrW As dsMeniuInvestitii.DevizeSituatiiPlataRow = DirectCast(CType(dgvRow.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)

            dgvRow.DefaultCellStyle.ForeColor = System.Drawing.Color.FromName(dtrW.culoareFont)

            ' Only Deviz and ListaEchipamente rows mark the AtasatDecont cell as editable.
            If dtrW.Nivel = enum_NivelStructuri.Deviz Or dtrW.Nivel = enum_NivelStructuri.ListaEchipamente Then
                dgvRow.Cells(dgColConfigurareSP_AtasatDecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
            End If

            ' An attached Deviz row unlocks TVA, curs and date and marks all the decont columns as
            ' editable.
            If dtrW.Nivel = enum_NivelStructuri.Deviz AndAlso dtrW.AtasatDecont Then
                dgvRow.Cells(dgColConfigurareSP_RecapitulatiaDecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
                dgvRow.Cells(dgColConfigurareSP_TVADecont.Name).ReadOnly = False
                dgvRow.Cells(dgColConfigurareSP_TVADecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
                dgvRow.Cells(dgColConfigurareSP_CursEuroDecont.Name).ReadOnly = False
                dgvRow.Cells(dgColConfigurareSP_CursEuroDecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
                dgvRow.Cells(dgColConfigurareSP_DataCursDecont.Name).ReadOnly = False
                dgvRow.Cells(dgColConfigurareSP_DataCursDecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
                dgvRow.Cells(dgColConfigurareSP_TipActualizare.Name).Style.BackColor = CuloareFundalTabeleEditabil
                dgvRow.Cells(dgColConfigurareSP_ParametriiDecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
            ElseIf dtrW.Nivel = enum_NivelStructuri.ListaEchipamente AndAlso dtrW.AtasatDecont Then
                dgvRow.Cells(dgColConfigurareSP_RecapitulatiaDecont.Name).Style.BackColor = CuloareFundalTabeleReadOnly
                dgvRow.Cells(dgColConfigurareSP_TVADecont.Name).ReadOnly = False
                dgvRow.Cells(dgColConfigurareSP_TVADecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
                dgvRow.Cells(dgColConfigurareSP_CursEuroDecont.Name).ReadOnly = False
                dgvRow.Cells(dgColConfigurareSP_CursEuroDecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
                dgvRow.Cells(dgColConfigurareSP_DataCursDecont.Name).ReadOnly = False
                dgvRow.Cells(dgColConfigurareSP_DataCursDecont.Name).Style.BackColor = CuloareFundalTabeleEditabil
                dgvRow.Cells(dgColConfigurareSP_TipActualizare.Name).Style.BackColor = CuloareFundalTabeleReadOnly
                dgvRow.Cells(dgColConfigurareSP_ParametriiDecont.Name).Style.BackColor = CuloareFundalTabeleReadOnly
            Else
                dgvRow.Cells(dgColConfigurareSP_RecapitulatiaDecont.Name).Style.BackColor = CuloareFundalTabeleReadOnly
                dgvRow.Cells(dgColConfigurareSP_TVADecont.Name).ReadOnly = True
                dgvRow.Cells(dgColConfigurareSP_TVADecont.Name).Style.BackColor = CuloareFundalTabeleReadOnly
                dgvRow.Cells(dgColConfigurareSP_CursEuroDecont.Name).ReadOnly = True
                dgvRow.Cells(dgColConfigurareSP_CursEuroDecont.Name).Style.BackColor = CuloareFundalTabeleReadOnly
                dgvRow.Cells(dgColConfigurareSP_DataCursDecont.Name).ReadOnly = True
                dgvRow.Cells(dgColConfigurareSP_DataCursDecont.Name).Style.BackColor = CuloareFundalTabeleReadOnly
                dgvRow.Cells(dgColConfigurareSP_TipActualizare.Name).Style.BackColor = CuloareFundalTabeleReadOnly
                dgvRow.Cells(dgColConfigurareSP_ParametriiDecont.Name).Style.BackColor = CuloareFundalTabeleReadOnly
            End If

        End With
    End Sub

    ''' <summary>
    ''' Toggles the AtasatDecont value directly in the bound row, and only for users with Editoare
    ''' rights.
    ''' </summary>
    Private Sub Handler_dgvConfigurareSP_CellContentClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
            With dgvConfigurareSP
                ' A click on the header row has RowIndex -1 and is ignored.
                If e.RowIndex < 0 Then Exit Sub
                Dim dtrW As dsMeniuInvestitii.DevizeSituatiiPlataRow = DirectCast(CType(.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)
                Select Case .Columns(e.ColumnIndex).Name
                    Case dgColConfigurareSP_AtasatDecont.Name
                        ' getBoolValue with default False makes a null value become True.
                        dtrW(.Columns(e.ColumnIndex).DataPropertyName) = Not getBoolValue(dtrW(.Columns(e.ColumnIndex).DataPropertyName), False)
                End Select
            End With
        End If
    End Sub

    Private Sub Handler_dtConfigurareSP_DevizeSP_ColumnChanging(ByVal e As System.Data.DataColumnChangeEventArgs)
        ' Runs before the flag check, so programmatic writes also enable the save button for
        ' editors.
        tsbtnConfigurareSP_Salvare.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Editoare

        ' When the flag is set, the value was derived by code and none of the logic below is
        ' applied.
        If _ConfigurareSP_modificareDinColumnChanged = True Then Exit Sub

        Dim _dtrW As dsMeniuInvestitii.DevizeSituatiiPlataRow = DirectCast(e.Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)
        Select Case e.Column.ColumnName
            Case _dtConfigurareSP_DevizeSP.AtasatDecontColumn.ColumnName
                ' Defaults are filled in only when a Deviz row is being attached, and only into
                ' decont fields that are still null.
                If getBoolValue(e.ProposedValue) AndAlso _dtrW.Nivel = enum_NivelStructuri.Deviz Then
                    If _dtrW.IsTipActualizareNull Then
                        _dtrW.TipActualizare = frmTipDecont.getDenumireDecontare(enum_tipDecont.dInstalatii)
                        _dtrW.TipDecont = enum_tipDecont.dInstalatii
                    End If
                    If _dtrW.IscodRecapitulatieDecontNull AndAlso Not _dtrW.IscodRecapitulatieDevizNull Then
                        Try
                            ' This flag stops ColumnChanged from marking
                            ' SchimbatRecapitulatiaDecont for a recap copied here rather than
                            ' picked by the user.
                            _ConfigurareSP_schimbare_codRecap_dinAtasareDecont = True
                            _dtrW.codRecapitulatieDecont = _dtrW.codRecapitulatieDeviz
                            _dtrW.RecapitulatiaDecont = getStringValue(_dtrW("RecapitulatiaDeviz"))
                        Finally
                            _ConfigurareSP_schimbare_codRecap_dinAtasareDecont = False
                        End Try
                    End If
                    If _dtrW.IsTVADecontNull AndAlso Not _dtrW.IsTVADevizNull Then _dtrW.TVADecont = _dtrW.TVADeviz
                    ' The rate and its date are copied together, so the decont rate always comes
                    ' with the date of the deviz rate.
                    If _dtrW.IsCursEuroDecontNull AndAlso Not _dtrW.IsCursEuroDevizNull Then
                        _dtrW.CursEuroDecont = _dtrW.CursEuroDeviz
                        _dtrW.DataCursDecont = _dtrW.DataCursDeviz
                    End If
                End If

                Dim _dRD As dsMeniuInvestitii.DevizeSituatiiPlataRow
                ' Each write to a direct child raises this same handler for that child. The new
                ' value therefore cascades through the whole subtree, whether it is True or False,
                ' and child Deviz rows receive their own defaults.
                For Each _dRD In _dtConfigurareSP_DevizeSP.Select("codParinte=" & _dtrW.codStructura)
                    _dRD(e.Column.ColumnName) = e.ProposedValue
                Next

                ' Called at each level of the cascade so the summaries follow any TipDecont
                ' default set above.
                ConfigurareSP_incarcareAltiParametriiDecontare()
            ' These columns need no action in this Select, but they still reach the percentage
            ' Select below.
            Case _dtConfigurareSP_DevizeSP.TipActualizareColumn.ColumnName
                'Este calculata valoare coloana TipActualizare pe baza colaonei TipDecont
            Case _dtConfigurareSP_DevizeSP.CursEuroDecontColumn.ColumnName
            Case _dtConfigurareSP_DevizeSP.DataCursDecontColumn.ColumnName
            Case _dtConfigurareSP_DevizeSP.RecapitulatiaDecontColumn.ColumnName
            Case _dtConfigurareSP_DevizeSP.RealizatDelocColumn.ColumnName
            Case _dtConfigurareSP_DevizeSP.ProcentRealizatEstimatColumn.ColumnName
            Case _dtConfigurareSP_DevizeSP.RealizatRestColumn.ColumnName
            Case _dtConfigurareSP_DevizeSP.codRecapitulatieDecontColumn.ColumnName
            Case _dtConfigurareSP_DevizeSP.TipDecontColumn.ColumnName
            ' Mirrors every proposed TVADecont into the TVA cell of the first row of
            ' dgvInvestitiiStructura. Programmatic writes such as the copy from TVADeviz are
            ' included.
            Case _dtConfigurareSP_DevizeSP.TVADecontColumn.ColumnName
                'Din cauza grid-ului decat pentru modificarea inline(in dataGrid)
                'sa nu rezulte erori. S-a adaugat coloana TVADecont alaturi de 
                'TVADeviz
                dgvInvestitiiStructura.Rows(0).Cells(dgcolTva.Name).Value = e.ProposedValue
            Case Else

        End Select

        'Procent realizat estim
        Select Case e.Column.ColumnName
            ' A non-zero percentage recomputes RealizatEstimat from Ofertat: Ofertat 2000 at 15
            ' gives 300. A zero or null percentage leaves RealizatEstimat unchanged.
            Case _dtConfigurareSP_DevizeSP.ProcentRealizatEstimatColumn.ColumnName
                If getDecimalValue(e.ProposedValue) <> 0 Then
                    _dtrW.RealizatEstimat = (getDecimalValue(_dtrW("Ofertat")) * getDecimalValue(e.ProposedValue)) / 100
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs after a value is committed, to normalise the stored value or record where it came from.
    ''' </summary>
    Private Sub Handler_dtConfigurareSP_DevizeSP_ColumnChanged(ByVal e As System.Data.DataColumnChangeEventArgs)
        Select Case e.Column.ColumnName
            Case _dtConfigurareSP_DevizeSP.CursEuroDecontColumn.ColumnName,
                _dtConfigurareSP_DevizeSP.TVADecontColumn.ColumnName,
                _dtConfigurareSP_DevizeSP.ProcentRealizatEstimatColumn.ColumnName
                ' The flag keeps the nested write to DBNull from re-entering the ColumnChanging
                ' logic.
                _ConfigurareSP_modificareDinColumnChanged = True
                ' A committed zero becomes DBNull for CursEuroDecont and ProcentRealizatEstimat.
                ' TVADecont is excluded by the name test, so a zero VAT is kept as 0.
                If Not IsDBNull(e.ProposedValue) AndAlso getDecimalValue(e.Row(e.Column.ColumnName)) = 0 AndAlso e.Column.ColumnName <> _dtConfigurareSP_DevizeSP.TVADecontColumn.ColumnName Then e.Row(e.Column.ColumnName) = DBNull.Value
                _ConfigurareSP_modificareDinColumnChanged = False
            Case _dtConfigurareSP_DevizeSP.RecapitulatiaDecontColumn.ColumnName
                ' Any recap change not made by the attachment defaults marks the row as a
                ' user-chosen recap.
                If _ConfigurareSP_schimbare_codRecap_dinAtasareDecont = False Then e.Row.Item(_dtConfigurareSP_DevizeSP.SchimbatRecapitulatiaDecontColumn.ColumnName) = True
        End Select
    End Sub

    '----------------------------------------------------------------------------------------
    'Cauta intre coloanele selectate pe acelea care corespund coloanei cu numele 'numeColoana'
    'si intoarce lista liniilor afectate de aceste celule, lista care nu cuprinde duplicate
    '----------------------------------------------------------------------------------------
    Private Function ConfigurareSP_getSelectedRowsColoana(ByVal numeColoana As String) As List(Of dsMeniuInvestitii.DevizeSituatiiPlataRow)
        ' The result is empty when no selected cell lies in numeColoana. Contains compares DataRow
        ' references, so two cells of the same row add it once.
        Dim returnValue As New List(Of dsMeniuInvestitii.DevizeSituatiiPlataRow)

        Dim dgvCellSelect As System.Windows.Forms.DataGridViewCell
        For Each dgvCellSelect In dgvConfigurareSP.SelectedCells
            If dgvCellSelect.OwningColumn.Name = numeColoana Then
                If Not returnValue.Contains(CType(CType(dgvCellSelect.OwningRow.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)) Then
                    returnValue.Add(CType(CType(dgvCellSelect.OwningRow.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow))
                End If
            End If
        Next

        Return returnValue
    End Function

    Private Sub Handler_dgvConfigurareSP_ColumnWidthChanged(ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        ' Any width change of a grid column is passed to
        ' frmConfigurareSituatiePlata_salvareVizibilitateColoana.
        frmConfigurareSituatiePlata_salvareVizibilitateColoana(e.Column)
    End Sub

#Region "ProcRecapitulatii"

    ''' <summary>
    ''' Applies the picked recap code and name to the rows selected in the RecapitulatiaDecont
    ''' column. Each write passes through ColumnChanged, which sets SchimbatRecapitulatiaDecont.
    ''' </summary>
    Private Sub Handler_tsmiConfigurareSP_ConsultaRecapitulatii_Click()
        Dim fRecapitulatii As New frmRecapitulatii
        Dim codRecapSelectata As Long
        Dim denumireRecapSelectata As String
        If fRecapitulatii.ShowDialog() = Windows.Forms.DialogResult.OK Then

            codRecapSelectata = fRecapitulatii.codRecapitulatieSelectata
            ' The name is taken from the selected tree node, not from the code, so both must refer
            ' to the same selection in the dialog.
            denumireRecapSelectata = fRecapitulatii.trvColectiiRecapitulatii.SelectedDataSourceNode.DataSource.Denumire

            Dim _dtrDecontSP As dsMeniuInvestitii.DevizeSituatiiPlataRow
            For Each _dtrDecontSP In ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_RecapitulatiaDecont.Name)
                ' Rows without AtasatDecont are skipped even when they are selected.
                If _dtrDecontSP.AtasatDecont = True Then
                    _dtrDecontSP.codRecapitulatieDecont = codRecapSelectata
                    _dtrDecontSP.RecapitulatiaDecont = denumireRecapSelectata
                End If
            Next

        End If
        ' The dialog is disposed whether or not OK was chosen.
        fRecapitulatii.Dispose()
    End Sub

#Region "Seteaza TVA"

    ''' <summary>
    ''' Writes the entered percentage to TVADecont on the attached rows selected in the TVA column.
    ''' Every write also reaches the TVA mirror in ColumnChanging.
    ''' </summary>
    Private Sub Handler_tsmiConfigurareSP_ProcentTVA_Click()
        Dim msgProcentTVA As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.procent, "Procent", "Introduceti procentul", "%")
        If msgProcentTVA.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim dtrDevizSP As dsMeniuInvestitii.DevizeSituatiiPlataRow
            For Each dtrDevizSP In ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_TVADecont.Name())
                If dtrDevizSP.AtasatDecont = True Then
                    dtrDevizSP.TVADecont = msgProcentTVA.Suma
                End If
            Next

        End If
        msgProcentTVA.Dispose()
    End Sub

    ''' <summary>
    ''' This dialog signals acceptance with DialogResult.Retry, not OK.
    ''' </summary>
    Private Sub Handler_tsmiConfigurareSP_ConsultaCursEuro_Click()
        Dim frmCursEuro As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, True)
        If frmCursEuro.ShowDialog() = Windows.Forms.DialogResult.Retry Then
            Dim ValoareCurs As Decimal = frmCursEuro.ValoareCursEuro
            Dim DataCurs As Date = frmCursEuro.DataCursEuro

            Dim _dtrDevizeSP As dsMeniuInvestitii.DevizeSituatiiPlataRow
            ' Rows selected in either the rate column or the date column get both the rate and the
            ' date. A row selected in both is written twice with the same values, and a zero rate
            ' ends up as DBNull.
            For Each _dtrDevizeSP In ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_CursEuroDecont.Name)
                If _dtrDevizeSP.AtasatDecont = True Then
                    _dtrDevizeSP.CursEuroDecont = ValoareCurs
                    _dtrDevizeSP.DataCursDecont = DataCurs
                End If
            Next

            For Each _dtrDevizeSP In ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_DataCursDecont.Name)
                If _dtrDevizeSP.AtasatDecont = True Then
                    _dtrDevizeSP.CursEuroDecont = ValoareCurs
                    _dtrDevizeSP.DataCursDecont = DataCurs
                End If
            Next
        End If
        frmCursEuro.Dispose()
    End Sub

    ''' <summary>
    ''' Seeds the dialog from the current row's TipDecont, defaulting to dInstalatii when it is
    ''' null. On OK, the choice is applied to the attached rows selected in the TipActualizare
    ''' column.
    ''' </summary>
    Private Sub Handler_tsmiConfigurareSP_SeteazaTipActualizare_Click()
        Dim frmUpdate As New frmTipDecont
        Dim dtrClasificari As DataRow = CType(CType(dgvConfigurareSP.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, DataRow)

        'Setam tipul actualizarii din dataRow-ul pe care am dat click
        Dim tA As enum_tipDecont = CType(getIntegerValue(dtrClasificari("TipDecont"), enum_tipDecont.dInstalatii), enum_tipDecont)
        frmUpdate.SetTipDecont(tA)

        If frmUpdate.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim dtrDevizSP As dsMeniuInvestitii.DevizeSituatiiPlataRow
            For Each dtrDevizSP In ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_TipActualizare.Name)
                If dtrDevizSP.AtasatDecont = True Then
                    ' TipDecont and its display text are set together, so TipActualizare always
                    ' names the stored type.
                    dtrDevizSP.TipDecont = frmUpdate.getTipSelectat
                    dtrDevizSP.TipActualizare = frmTipDecont.getDenumireDecontare(frmUpdate.getTipSelectat)
                End If
            Next
            'incarcat si reicarcat pentru ca sa se puna corect textul(dS) ptr.rowul de lucrari
            ConfigurareSP_incarcareAltiParametriiDecontare()
        End If
        frmUpdate.Dispose()
    End Sub

#End Region

#End Region

#End Region

End Class
