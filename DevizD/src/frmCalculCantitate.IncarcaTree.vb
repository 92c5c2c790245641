' Builds the investment tree for a quantity-calculation form and drives the grid of calculation
' lines whose rows are typed SUM, DIF, SUBT or MEMO. IncarcaTree fills _dtTree with structure
' nodes, then adds resource-group nodes read inside a transaction that is always rolled back, and
' binds the result to trvInvestitii. The grid handlers share form state: _indexRand and _testEdit
' steer the current cell, _CTRLapasat tracks Ctrl from a global keyboard hook, _copiate gates
' Paste, and calc and frmCAD are companion windows. Delete and Enter edit the rows, and
' SetareStilGrid recolours every row on each selection change.
Imports System.Data.SqlClient

Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp
Imports GarneTo.CommonControls
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports Kennedy.ManagedHooks

Partial Public Class frmCalculCantitate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Import window that, while it is open, receives the DataRow of the current grid line on each
    ''' selection change; WithEvents lets this form handle its events.
    ''' </summary>
    Private WithEvents frmCAD As dalreNor.frmCadImport

    ''' <summary>
    ''' Rebuilds the tree in three passes: structure nodes, then top-level resource groups under
    ''' their deviz's structure, then child groups under their parent group. Resource-group rows
    ''' need unique node codes, so numbers are assigned to GrupResursa.NumarVariabil only inside a
    ''' transaction and then discarded.
    ''' </summary>
    Private Sub IncarcaTree()
        ' With "all investments" checked, the tree is rooted at the investment's parent so sibling
        ' investments show too; otherwise it is rooted at the investment itself.
        If Me.chkToateInvestitiile.Checked Then
            Me.trvInvestitii.codParinteTop = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura = " + _codInvestitie.ToString))
        Else
            Me.trvInvestitii.codParinteTop = _codInvestitie
        End If
        ' Unbinds the tree before _dtTree is cleared and refilled, so the control is not bound
        ' while the table changes.
        trvInvestitii.DataSource = Nothing

        Dim codStructuraDeviz As Long = getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" + Me._codDeviz.ToString))

        Dim sSQLTree As String
        sSQLTree = UtilInv.getSQLSFillInvestitii(False, True, 8, True, False)
        Dim varCodParinteTop As Long
        varCodParinteTop = Me.trvInvestitii.codParinteTop
        ' The code list holds the root, its sub-structures at level below 1000 or exactly 1005,
        ' and the deviz's own structure. For example, root 5, sub-structures "7, 8" and deviz
        ' structure 8 give "5, 7, 8, 8"; the repeated code is harmless inside IN().
        Dim varSIR As String = UtilInv.getCoduriSubStructuri(varCodParinteTop.ToString, False, , "Structura.Nivel<" + 1000.ToString + " OR Structura.Nivel=" + 1005.ToString)
        varSIR = varCodParinteTop.ToString & ", " & varSIR & ", " & codStructuraDeviz.ToString

        Dim connSursaDate As New SqlConnection(utilDB.dataBaseConnectionString)

        Dim adaptSursaDate As New SqlDataAdapter("", connSursaDate)

        _dtTree.Clear()

        ' The tree query is wrapped as a derived table so only nodes whose codNod is in varSIR are
        ' kept.
        adaptSursaDate.SelectCommand.CommandText = "   SELECT * " & vbCrLf & "   FROM (" & sSQLTree & ") AS trvInv " & vbCrLf & "   WHERE codNod IN(" & varSIR & ")"
        adaptSursaDate.Fill(_dtTree)

        ' The deviz being edited is moved directly under the root, shown bold and black, and given
        ' Pozitie -1 so it sorts first. Its row must be in the first fill, because FindBycodNod is
        ' dereferenced straight away.
        _dtTree.FindBycodNod(codStructuraDeviz).codParinte = trvInvestitii.codParinteTop
        _dtTree.FindBycodNod(codStructuraDeviz).Bold = True
        _dtTree.FindBycodNod(codStructuraDeviz).Denumire = "[Editare]: " + _dtTree.FindBycodNod(codStructuraDeviz).Denumire
        _dtTree.FindBycodNod(codStructuraDeviz).CuloareFont = "Black"
        _dtTree.FindBycodNod(codStructuraDeviz).Pozitie = -1

        ' From here the adapter reuses varCommand, so the reads run on the same transaction and
        ' see the uncommitted NumarVariabil values.
        connSursaDate.Open()
        Dim varTranzaction As SqlTransaction = connSursaDate.BeginTransaction
        Try
            Dim varCommand As New SqlCommand("", connSursaDate, varTranzaction)
            varCommand.CommandTimeout = connSursaDate.ConnectionTimeout
            ' Numbers every resource group of every deviz under the listed structures by
            ' ROW_NUMBER over (codDeviz, codGrupResursa, PozitieInDeviz), plus 10000000000000. For
            ' example, the third group in that order gets 10000000000003. These become codNod
            ' values for the group nodes.
            Dim varSQL As String = "	UPDATE GrupResursa " & vbCrLf & _
           "	SET NumarVariabil = xxx" & vbCrLf & _
           "	FROM GrupResursa INNER JOIN " & vbCrLf & _
           "		(" & vbCrLf & _
           "			SELECT GR.codDeviz, GR.codGrupResursa, GR.PozitieInDeviz, " & vbCrLf & _
           "				ROW_NUMBER() OVER(ORDER BY GR.codDeviz, GR.codGrupResursa, GR.PozitieInDeviz) + 10000000000000 as xxx" & vbCrLf & _
           "			FROM GrupResursa GR INNER JOIN Deviz D ON GR.codDeviz=D.codDeviz" & vbCrLf & _
           "			WHERE codStructura IN(" & varSIR & ")" & vbCrLf & _
           "		) GrupResursa_RowNumber" & vbCrLf & _
           "			 ON GrupResursa.codDeviz=GrupResursa_RowNumber.codDeviz" & vbCrLf & _
           "			AND GrupResursa.codGrupResursa=GrupResursa_RowNumber.codGrupResursa" & vbCrLf & _
           "			AND GrupResursa.PozitieInDeviz=GrupResursa_RowNumber.PozitieInDeviz"
            utilDB.executeNonQuery(varSQL, varCommand)
            adaptSursaDate.SelectCommand = varCommand

            'Deviz principal
            adaptSursaDate.SelectCommand.CommandText = "	SELECT D.codStructura AS codParinte, " & vbCrLf & _
            "		NumarVariabil AS codNod, " & vbCrLf & _
            "		L_D_GR.PozitieInDeviz AS Pozitie, " & vbCrLf & _
            "		CAST(CASE WHEN LEN(GR.SirCalcul)>0 THEN 1 ELSE 0 END AS BIT) AS Bold, " & vbCrLf & _
            "		'' AS WBS, " & vbCrLf & _
            "		GR.Simbol, " & vbCrLf & _
            "		GR.DenumireAlternativa AS Denumire,  " & vbCrLf & _
            "		CAST(0 AS BIT) AS Checked,  " & vbCrLf & _
            "		'Magenta' AS CuloareFont,  " & vbCrLf & _
            "		'' AS ToolTip,  " & vbCrLf & _
            "		23 AS ImageIndex,  " & vbCrLf & _
            "		23 AS SelectedImageIndex,  " & vbCrLf & _
            "		CAST(0 AS BIT) AS Expanded,  " & vbCrLf & _
            "		0 AS SelectedNodeBackColor,  " & vbCrLf & _
            "		0 AS SelectedNodeForeColor,  " & vbCrLf & _
            "		0 AS BackColor,  " & vbCrLf & _
            "		GR.codDeviz, " & vbCrLf & _
            "		GR.codGrupResursa,  " & vbCrLf & _
            "		GR.PozitieInDeviz" & vbCrLf & _
            "	FROM GrupResursa AS GR INNER JOIN" & vbCrLf & _
            "	    Link_Deviz_GrupResursa AS L_D_GR ON GR.codDeviz = L_D_GR.codDeviz AND GR.codGrupResursa = L_D_GR.codGrupResursa AND " & vbCrLf & _
            "       GR.PozitieInDeviz = L_D_GR.PozitieInDeviz INNER JOIN" & vbCrLf & _
            "       Deviz AS D ON L_D_GR.codDeviz = D.codDeviz" & vbCrLf & _
            "	WHERE D.codStructura IN(" & varSIR & ")" & _
            IIf(Not chkStructuraCompleta.Checked, vbCrLf + "           AND LEN(GR.SirCalcul)>0", "").ToString
            adaptSursaDate.Fill(_dtTree)

            ' Second group pass: nested groups take their parent group's NumarVariabil as
            ' codParinte, which links them into the nodes filled above. The same SirCalcul filter
            ' applies.
            adaptSursaDate.SelectCommand.CommandText = "	SELECT " & vbCrLf & _
            "		Parinte.NumarVariabil AS codParinte, " & vbCrLf & _
            "		GR.NumarVariabil AS codNod, " & vbCrLf & _
            "		GRP.PozitieInParinte AS Pozitie, " & vbCrLf & _
            "		CAST(CASE WHEN LEN(GR.SirCalcul) > 0 THEN 1 ELSE 0 END AS BIT) AS Bold, " & vbCrLf & _
            "		'' AS WBS, GR.Simbol, " & vbCrLf & _
            "		GR.DenumireAlternativa AS Denumire, " & vbCrLf & _
            "		CAST(0 AS BIT) AS Checked, " & vbCrLf & _
            "		'Magenta' AS CuloareFont, " & vbCrLf & _
            "		'' AS ToolTip, " & vbCrLf & _
            "		23 AS ImageIndex, " & vbCrLf & _
            "		23 AS SelectedImageIndex, " & vbCrLf & _
            "		CAST(0 AS BIT) AS Expanded, " & vbCrLf & _
            "		0 AS SelectedNodeBackColor, " & vbCrLf & _
            "		0 AS SelectedNodeForeColor, " & vbCrLf & _
            "		0 AS BackColor, GR.codDeviz, " & vbCrLf & _
            "		GR.codGrupResursa, " & vbCrLf & _
            "		GR.PozitieInDeviz" & vbCrLf & _
            "	FROM GrupResursa AS GR INNER JOIN" & vbCrLf & _
            "		GrupResursaParinti AS GRP ON GR.codDeviz = GRP.codDeviz AND GR.codGrupResursa = GRP.codGrupResursa AND " & vbCrLf & _
            "		GR.PozitieInDeviz = GRP.PozitieInDeviz INNER JOIN" & vbCrLf & _
            "		GrupResursa AS Parinte ON GRP.codDeviz = Parinte.codDeviz AND GRP.codParinte = Parinte.codGrupResursa AND " & vbCrLf & _
            "		GRP.PozitieInDeviz = Parinte.PozitieInDeviz INNER JOIN" & vbCrLf & _
            "		Deviz AS D ON Parinte.codDeviz = D.codDeviz" & vbCrLf & _
            "	WHERE (D.codStructura IN (" & varSIR & "))" & _
            IIf(Not chkStructuraCompleta.Checked, vbCrLf + "           AND LEN(GR.SirCalcul)>0", "").ToString
            adaptSursaDate.Fill(_dtTree)
        Finally
            ' The rollback runs even after an error, so the numbering written to GrupResursa is
            ' never kept; it exists only for the two SELECTs above.
            varTranzaction.Rollback()
            connSursaDate.Close()
        End Try

        ' Rebinding after all three fills builds the tree once from the complete table;
        ' CollapseAll then shows only the top levels.
        trvInvestitii.DataSource = _dtTree
        trvInvestitii.CollapseAll()
    End Sub

    ''' <summary>
    ''' Handler for a global keyboard hook, so it acts only while this form is the active form. Ctrl
    ''' state is kept in _CTRLapasat between events, because the hook reports each key separately.
    ''' </summary>
    Private Sub keyboardHook_KeyboardEvent(ByVal kEvent As KeyboardEvents, ByVal key As Keys)
        If Form.ActiveForm Is Me Then
            Dim keyboardData As String = String.Format("Keyboard event: {0}: {1}.", kEvent.ToString(), key)
            Debug.WriteLine(keyboardData, "KeyboardEvents")
            ' Ctrl's own down and up events are tested first, so pressing Ctrl alone only updates
            ' the flag. Ctrl held with numpad + adds a sum, numpad - a difference, S a subtotal
            ' and T a comment, each through the matching button handler.
            Dim tastaCtrl As Boolean = key = Keys.ControlKey OrElse key = Keys.LControlKey OrElse key = Keys.RControlKey
            If tastaCtrl And kEvent = KeyboardEvents.KeyDown Then
                _CTRLapasat = True
            ElseIf tastaCtrl And kEvent = KeyboardEvents.KeyUp Then
                _CTRLapasat = False
            ElseIf key = Keys.Add And _CTRLapasat = True And kEvent = KeyboardEvents.KeyDown Then
                Me.btnSum_Click(Me.btnSum, Nothing)
            ElseIf key = Keys.Subtract And _CTRLapasat = True And kEvent = KeyboardEvents.KeyDown Then
                Me.btnDif_Click(Me.btnDif, Nothing)
            ElseIf key = Keys.S And _CTRLapasat = True And kEvent = KeyboardEvents.KeyDown Then
                Me.btnSubtotal_Click(Me.btnSubtotal, Nothing)
            ElseIf key = Keys.T And _CTRLapasat = True And kEvent = KeyboardEvents.KeyDown Then
                Me.btnComment_Click(Me.btnComment, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Message 256 is the Windows key-down message (WM_KEYDOWN). Ctrl+C with no other modifier
    ''' closes the form, and the message is still passed to the base class.
    ''' </summary>
    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        If msg.Msg = 256 Then
            If msg.WParam.ToInt32() = CInt(Keys.C) AndAlso Control.ModifierKeys = Keys.Control Then
                Me.Close()
            End If
        End If
        Return MyBase.PreProcessMessage(msg)
    End Function

    ''' <summary>
    ''' Handling DataError replaces the grid's default error dialog with a short notice for every
    ''' bad cell value.
    ''' </summary>
    Private Sub dgvSir_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvSir.DataError
        MessageBox.Show("Formula este invalida", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Delete removes the selected lines, then corrects subtotals and renumbers Pozitie before the
    ''' subtotals and total are recalculated, so the totals use the new order.
    ''' </summary>
    Private Sub dgvSir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvSir.KeyDown
        If e.KeyCode = Keys.Delete Then
            If DirectCast(sender, DataGridView).Rows.Count = 0 Then Exit Sub
            Stergere()
            corectieSubTotaluri()
            refacereIndecsi()

            Me.calculSubTotaluri()
            Me.calculTotal()

        ElseIf e.KeyCode = Keys.Return Then
            ' The type of the row holding the last selected cell decides what kind of row Enter
            ' adds. If that row's Sir is empty, no row is added; the caret moves to the row above,
            ' and the Try swallows the failure on the first row.
            If DirectCast(sender, DataGridView).SelectedCells.Count > 0 Then

                _tipRandAdaugat = CType(DirectCast(sender, DataGridView).Rows(DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex).Cells("Tip").Value, TipCalcul)
                If (Convert.ToString(DirectCast(sender, DataGridView).Rows(DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex).Cells("Sir").Value).Equals(String.Empty)) Then
                    Try
                        DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex - 1).Cells("Sir")
                    Catch
                    End Try
                    Exit Sub
                End If
            End If
            ' A DIF row inserts a new difference row ("-") just after the selected row. Pozitie is
            ' set to count+1 only as a placeholder until refacereIndecsi runs.
            If _tipRandAdaugat = TipCalcul.DIF Then
                _tipCalcul = TipCalcul.DIF

                Dim R As DataRow = dsSir.Tables("dtSir").NewRow()

                R("Sir") = ""
                R("Tip") = TipCalcul.DIF
                R("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
                R("Cnt") = DBNull.Value
                R("TipExplicat") = "-"
                dsSir.Tables("dtSir").Rows.InsertAt(R, DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex + 1)
                ' The caret moves onto the inserted row only when it lands at index Rows.Count-1.
                ' Otherwise it goes to the row index of the last selected cell as read after the
                ' insert.
                If DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex + 1 = DirectCast(sender, DataGridView).Rows.Count - 1 Then
                    DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex + 1).Cells("Sir")
                Else
                    DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex).Cells("Sir")
                End If
                ' Red matches the DIF colour SetareStilGrid gives these rows.
                DirectCast(sender, DataGridView).CurrentCell.Style.ForeColor = Color.Red
            ElseIf _tipRandAdaugat = TipCalcul.SUM OrElse _tipRandAdaugat = TipCalcul.MEMO OrElse _tipRandAdaugat = TipCalcul.SUBT Then

                _tipCalcul = TipCalcul.SUM


                Dim R As DataRow = dsSir.Tables("dtSir").NewRow()

                R("Sir") = ""
                R("Tip") = TipCalcul.SUM
                R("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
                R("Cnt") = DBNull.Value
                R("TipExplicat") = "+"
                ' On an empty grid the new row goes first, because there is no selected row to
                ' insert after.
                If DirectCast(dgvSir, DataGridView).Rows.Count = 0 Then
                    dsSir.Tables("dtSir").Rows.InsertAt(R, 0)
                Else
                    dsSir.Tables("dtSir").Rows.InsertAt(R, DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex + 1)
                End If
                If DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex + 1 = DirectCast(sender, DataGridView).Rows.Count - 1 Then
                    DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex + 1).Cells("Sir")
                Else
                    DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(DirectCast(sender, DataGridView).SelectedCells(DirectCast(sender, DataGridView).SelectedCells.Count - 1).RowIndex).Cells("Sir")
                End If
                ' Blue matches the SUM colour used by SetareStilGrid.
                DirectCast(sender, DataGridView).CurrentCell.Style.ForeColor = Color.Blue
            End If

        End If
    End Sub

    ''' <summary>
    ''' Writes each grid row's zero-based index into Pozitie, so after the second of three rows is
    ''' deleted the rest read 0 and 1. The grid's new-row placeholder, if present, is numbered too.
    ''' </summary>
    Public Sub refacereIndecsi()
        For Each e As DataGridViewRow In DirectCast(dgvSir, DataGridView).Rows
            e.Cells("Pozitie").Value = e.Index
        Next
    End Sub

    ''' <summary>
    ''' Right-click records the hit cell in _pozitieLovitaInGrid. If that row is not yet selected,
    ''' the cell is made current and selected, so the context menu acts on the row clicked rather
    ''' than the old selection.
    ''' </summary>
    Private Sub dgvSir_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dgvSir.MouseDown
        If e.Button = MouseButtons.Right Then
            _pozitieLovitaInGrid = DirectCast(sender, DataGridView).HitTest(e.X, e.Y)

            If _pozitieLovitaInGrid.Type = DataGridViewHitTestType.Cell AndAlso DirectCast(sender, DataGridView).Rows(_pozitieLovitaInGrid.RowIndex).Selected = False Then
                DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(_pozitieLovitaInGrid.RowIndex).Cells( _
                 _pozitieLovitaInGrid.ColumnIndex)
                DirectCast(sender, DataGridView).Rows(_pozitieLovitaInGrid.RowIndex).Cells( _
                 _pozitieLovitaInGrid.ColumnIndex).Selected = True
            End If
            ' Copy, Cut and Delete are disabled over the header area (RowIndex -1) or the new-row
            ' placeholder. OrElse keeps Rows(-1) from being evaluated.
            If _pozitieLovitaInGrid.RowIndex = -1 OrElse DirectCast(sender, DataGridView).Rows(_pozitieLovitaInGrid.RowIndex).IsNewRow Then
                tsmiCopy.Enabled = False
                tsmiCut.Enabled = False
                tsmiSterge.Enabled = False
            Else
                tsmiCopy.Enabled = True
                tsmiCut.Enabled = True
                tsmiSterge.Enabled = True
            End If

        End If
    End Sub


    ''' <summary>
    ''' Restyles every row from its Tip: DIF red, SUM blue, SUBT bold black, and MEMO with a
    ''' read-only background on Cnt but an editable black Sir. Rows whose Tip is DBNull, such as an
    ''' uncommitted new row, are skipped.
    ''' </summary>
    Private Sub SetareStilGrid()
        For Each r As DataGridViewRow In DirectCast(Me.dgvSir, DataGridView).Rows
            If r.Cells("Tip").Value Is DBNull.Value Then Continue For
            Select Case CInt(r.Cells("Tip").Value)
                Case TipCalcul.DIF
                    Dim val As New System.Windows.Forms.DataGridViewCellStyle()
                    val.ForeColor = Color.Red
                    val.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                    r.Cells("Cnt").Style = val
                    r.Cells("Sir").Style = val
                Case TipCalcul.MEMO
                    Dim varCuloare As New System.Windows.Forms.DataGridViewCellStyle()
                    varCuloare.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly

                    Dim valSir As New DataGridViewCellStyle()
                    valSir.ForeColor = Color.Black
                    valSir.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

                    r.Cells("Cnt").Style = varCuloare
                    r.Cells("Sir").Style = valSir
                Case TipCalcul.SUBT
                    Dim val As New DataGridViewCellStyle()
                    val.ForeColor = Color.Black
                    val.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                    val.Font = New Font(dgvSir.RowsDefaultCellStyle.Font, FontStyle.Bold)
                    r.Cells("Cnt").Style = val
                    r.Cells("Sir").Style = val
                Case TipCalcul.SUM
                    Dim val As New DataGridViewCellStyle()
                    val.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                    val.ForeColor = Color.Blue
                    r.Cells("Cnt").Style = val
                    r.Cells("Sir").Style = val
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Closes the formula console window, if it is showing, together with this form.
    ''' </summary>
    Private Sub frmCalculCantitate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not calc Is Nothing Then
            If calc.Visible Then
                calc.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Detaches this form from the shared keyboard hook, so a closed form stops receiving global
    ''' key events.
    ''' </summary>
    Private Sub frmCalculCantitate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler frmWinDocBase._keyboardHook.KeyboardEvent, AddressOf Me.keyboardHook_KeyboardEvent
    End Sub

    ''' <summary>
    ''' When _testEdit is set and row _indexRand exists, the caret is forced onto that row's Sir
    ''' cell once. If the CAD import window is open, it then receives the current row's DataRow, and
    ''' every row is restyled.
    ''' </summary>
    Private Sub dgvSir_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSir.SelectionChanged
        If Me._testEdit Then
            If DirectCast(sender, DataGridView).Rows.Count > Me._indexRand Then
                ' Cleared first: Mono raises SelectionChanged again while CurrentCell is set.
                _testEdit = False
                DirectCast(sender, DataGridView).CurrentCell = DirectCast(sender, DataGridView).Rows(Me._indexRand).Cells("Sir")
            End If
        End If
        If Not IsNothing(frmCAD) Then
            If Not IsNothing(dgvSir.CurrentRow) AndAlso Not IsNothing(dgvSir.CurrentRow.DataBoundItem) Then
                frmCAD.linieValoareCalculCantitate = DirectCast(dgvSir.CurrentRow.DataBoundItem, DataRowView).Row
            End If
        End If
        SetareStilGrid()
    End Sub

    ''' <summary>
    ''' The editing TextBox is reused between cells. Removing before adding keeps exactly one
    ''' TextChanged subscription on it however many times a Sir cell enters edit mode.
    ''' </summary>
    Private Sub dgvSir_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvSir.EditingControlShowing
        If DirectCast(sender, DataGridView).Columns(DirectCast(sender, DataGridView).SelectedCells(0).ColumnIndex).Name.Equals("Sir") Then
            RemoveHandler dgvSir.EditingControl.TextChanged, AddressOf Me.tbCur_TextChanged
            AddHandler dgvSir.EditingControl.TextChanged, AddressOf Me.tbCur_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' Acts once: it replaces the typed text with _ultimaValoare, puts the caret at the end, and
    ''' unsubscribes itself from the editing control.
    ''' </summary>
    Private Sub tbCur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _tbCur.KeyPress
        DirectCast(sender, TextBox).Text = _ultimaValoare
        If DirectCast(sender, TextBox).Text.Length > 0 Then DirectCast(sender, TextBox).SelectionStart = DirectCast(sender, TextBox).Text.Length
        RemoveHandler dgvSir.EditingControl.KeyPress, AddressOf Me.tbCur_KeyPress
    End Sub

    ''' <summary>
    ''' Drops the one-shot KeyPress handler when the cell is left, so it cannot fire in the next
    ''' cell edited.
    ''' </summary>
    Private Sub dgvSir_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSir.CellLeave
        If Not DirectCast(sender, DataGridView).EditingControl Is Nothing Then
            RemoveHandler DirectCast(sender, DataGridView).EditingControl.KeyPress, AddressOf Me.tbCur_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Limits Sir text to 80 characters for all row types except MEMO. The row is found by walking
    ''' TextBox to host Panel to DataGridView. For example, pasting 95 characters into a SUM row
    ''' keeps the first 80 and shows the warning, which the user can turn off through the checkbox
    ''' state stored in SetAplVolatile.
    ''' </summary>
    Private Sub tbCur_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbCur.TextChanged
        If DirectCast(sender, TextBox).Text.Length > 80 Then
            If CInt(DirectCast(DirectCast(DirectCast(DirectCast(sender, TextBox).Parent, Panel).Parent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row("Tip")) <> TipCalcul.MEMO Then
                DirectCast(sender, TextBox).Text = DirectCast(sender, TextBox).Text.Substring(0, 80)
                DirectCast(sender, TextBox).SelectionStart = DirectCast(sender, TextBox).Text.Length
                MessageBoxCheckReference.Show(SetAplVolatile.CalculCantitateLungimeMaximaDepasita.bifat, SetAplVolatile.CalculCantitateLungimeMaximaDepasita.rezultat, "NU ma mai avertiza in aceasta privinta", "S-a atins lungimea maxima!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens at minimum size. The tbAcad control is shown only when the "visibil" registry value
    ''' under "\cadIS" reads true; it defaults to hidden when the value is missing.
    ''' </summary>
    Private Sub frmCalculCantitate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = Me.MinimumSize
        Dim varLoad As Boolean
        varLoad = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("\cadIS", "visibil"), False)
        If varLoad Then
            Me.tbAcad.Visible = True
        Else
            Me.tbAcad.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Serves both Previous and Next, and saves first. With a filter checked, it keeps moving in
    ''' the chosen direction until the grid's row count matches it: rows present for "with formula",
    ''' none for "without". If both are checked the first move always matches; if neither is checked
    ''' it only saves.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click, btnNext.Click
        salvare()
        If chkCuSirCalcul.Checked = True Or chkFaraSirCalcul.Checked = True Then
            Do
                _EditorDeviz.MutaCatreUrmatorulGrupResursaCalculCantitate(Me, Me._codGrupResursa, Me._pozitieInDeviz, sender Is btnPrevious)  'primul gr de resurse care respecta
            Loop Until (Me.chkCuSirCalcul.Checked And DirectCast(dgvSir, DataGridView).RowCount > 0) Or (Me.chkFaraSirCalcul.Checked And DirectCast(dgvSir, DataGridView).RowCount = 0)
        End If

    End Sub

    ''' <summary>
    ''' Saves the current lines without moving to another resource group.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        salvare()
    End Sub

    ''' <summary>
    ''' Paste is offered only when something has been copied or cut into _copiate.
    ''' </summary>
    Private Sub cmsMeniu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsMeniu.Opening
        tsmiPaste.Enabled = Not _copiate.Count = 0
    End Sub

    ''' <summary>
    ''' Works only on row _indexRand with Tip 0 or 1. It loads that row's Sir into tbFormula and
    ''' moves to column 1, then opens the console beside the form's right edge, or closes it if
    ''' already showing. Any other case shows the notice at the end.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        If DirectCast(dgvSir, DataGridView).Rows.Count > 0 Then
            If CType(DirectCast(dgvSir, DataGridView).Rows(Me._indexRand).Cells("Tip").Value, Byte) = 0 OrElse CType(DirectCast(dgvSir, DataGridView).Rows(Me._indexRand).Cells("Tip").Value, Byte) = 1 Then
                tbFormula.Text = DirectCast(dgvSir, DataGridView).Rows(Me._indexRand).Cells("Sir").Value.ToString
                Me._indexColoana = 1
                DirectCast(dgvSir, DataGridView).CurrentCell = DirectCast(dgvSir, DataGridView).Rows(Me._indexRand).Cells(Me._indexColoana)
                If Not DirectCast(dgvSir, DataGridView).Rows(Me._indexRand).Cells("Tip").Value.ToString.Equals(String.Empty) AndAlso Not CType(DirectCast(dgvSir, DataGridView).Rows(Me._indexRand).Cells("Tip").Value, Byte) = 0 AndAlso Not CType(DirectCast(dgvSir, DataGridView).Rows(Me._indexRand).Cells("Tip").Value, Byte) = 1 Then
                    MessageBox.Show("Fereastra poate fi folosita numai la adaugarea (modificarea) sirurilor de calcul.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If calc Is Nothing OrElse (calc.Visible = False) Then
                    calc = New frmConsolaInput(Me)
                    calc.Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
                    calc.Show()
                Else
                    calc.Close()
                    calc = Nothing
                End If

                Exit Sub
            End If
        End If
        MessageBox.Show("Fereastra poate fi folosita numai la adaugarea (modificarea) sirurilor de calcul.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Returns True when the text has any character outside digits, *, /, ., parentheses and the
    ''' '+'-to-'.' range, which also admits ',' and '-'. "2*(3+4)" gives False, "2x3" gives True,
    ''' and an empty string gives False.
    ''' </summary>
    Public Function IsAlpha(ByVal strToCheck As String) As Boolean
        Dim objAlphaPattern As New System.Text.RegularExpressions.Regex("^[0-9*/+-.()]*$")
        Return Not objAlphaPattern.IsMatch(strToCheck)
    End Function

End Class
