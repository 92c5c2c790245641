' Event handlers of the resource add/modify wizard form: they reload lookup tables after an annex
' dialog closes, step through the parent form's resource grid, narrow the CAEN combo from the
' typed material name, and switch sort and display modes for the CAEN and COR combos. Shared state
' is _sursa, which chooses the resource kind for navigation and saving, and _codResursa, the key
' of the resource being edited. Navigation reads rows from parinte.dgvResurse and reloads the form
' through MySetup. Option Compare Text makes the = and <> string tests here ignore case, including
' the tab-name checks.
Option Compare Text

Imports System.Data.SqlClient
Imports DevizD.ConexiuneBD
Imports DevizD.clsCodEx
Imports DevizD.clsTelemetrie
Imports DevizD.DataSetDeviz
Imports DevizD.DataSetDevizTableAdapters
Imports DevizD.welvedex
Imports DevizD.GestDeviz
Imports System.ComponentModel
Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports DevizD.KeysDepozit

Partial Public Class WizAdaugModifResurse
    Inherits Form

    '*************************************EDIT COMPONENTE ANEXE*************************************
    Private Sub btnEditFisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditFisa.Click

        ' The dialog is modal, so the reload below runs only after it closes and picks up any
        ' sheets added or renamed there.
        Dim frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.FiseTehnice, False)
        frm.ShowDialog()

        Dim sqlDapter As SqlDataAdapter
        Dim sqlStr As String = "SELECT codFisaTehnica, Denumire FROM FisaTehnica"
        ' Fill appends rows, so the table is emptied first to keep sheets from appearing twice
        ' after repeated edits.
        _tblFisaTehnica.Clear()
        sqlDapter = New SqlDataAdapter(sqlStr, dataBaseConnectionString)
        sqlDapter.Fill(_tblFisaTehnica)
        Dim rowFisa As DataRow
        ' A placeholder row with code -1 and a single-space name is appended after the real
        ' sheets, so the combo can show a blank choice for no technical sheet.
        rowFisa = _tblFisaTehnica.NewRow
        rowFisa("codFisaTehnica") = -1
        rowFisa("Denumire") = " "
        _tblFisaTehnica.Rows.Add(rowFisa)
        cboFisaTehnica.DataSource = _tblFisaTehnica
        cboFisaTehnica.DisplayMember = "Denumire"
        cboFisaTehnica.ValueMember = "codFisaTehnica"

        ' CurrentRow is Nothing when the dialog's grid has no rows; otherwise the sheet left
        ' current there is picked in the combo by matching its Denumire text.
        If Not IsNothing(frm.dgvFiseTehnice.CurrentRow) Then
            cboFisaTehnica.Text = frm.dgvFiseTehnice.CurrentRow.Cells(frm.dgcolDenumireFisa.Name).Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' The wait cursor is set before the lookup and restored after it returns normally.
    ''' </summary>
    Private Sub btnCoduri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCoduri.Click
        Me.Cursor = Cursors.WaitCursor
        setCodEx()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub setCodEx()
        If txtDenMatTeh.Text.Length > 0 Then
            ' getCodEx gets the typed name and the table name "MaterialTehnologic"; a result of
            ' "0" is treated as no code and leaves the box empty.
            txtCod.Text = getCodEx(txtDenMatTeh.Text, "MaterialTehnologic")
            If txtCod.Text = "0" Then
                txtCod.Clear()
            End If
        Else
            ' With no name typed, no lookup is made; the user is warned and focus returns to the
            ' name box.
            MessageBox.Show("Trebuie scrisa denumirea materialului inainte de alegerea unui cod", _
            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDenMatTeh.Select()
        End If
    End Sub


    ''' <summary>
    ''' In each modify mode, this reads the key of the row just above the selected row in the parent
    ''' grid, selects that row there, and reloads the form with MySetup. For example, with row 4
    ''' selected it loads row 3. On row 0, or with no selection, the index lookup throws, the empty
    ''' Catch swallows it, and the form stays on the current resource. Add modes match no branch, so
    ''' the button does nothing in them.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        If _sursa = enum_Sursa.modifmaterial Then
            Try
                ' The next click reads its index from SelectedRows(0), so stepping further relies
                ' on this selection moving in the parent grid.
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codMaterial").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblMaterialeCAEN.Columns("codMaterial").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifmaterialoferta Then
            Try
                ' The branches differ only in the key column name and in which of the parent's
                ' tables supplies it; ColumnName gives back the same string that is used for the
                ' cell.
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codMaterialOferta").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblMatOfertaCAEN.Columns("codMaterialOferta").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifutilajoferta Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codUtilajOferta").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblUtOfertaJudet.Columns("codUtilajOferta").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifmanopera Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codManopera").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblManoperaCOR.Columns("codManopera").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifutilaj Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codUtilaj").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblUtilaje.Columns("codUtilaj").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modiftransport Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codTransport").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblTransport.Columns("codTransport").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifmijloctransport Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codAuto").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblMijloaceTransport.Columns("codAuto").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifechipament Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codEchipament").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblEchipamente.Columns("codEchipament").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirrors btnPrev_Click with Index + 1, so row 3 leads to row 4. Past the last row the index
    ''' lookup throws, the exception is swallowed, and nothing changes.
    ''' </summary>
    Private Sub btnFwd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFwd.Click

        If _sursa = enum_Sursa.modifmaterial Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codMaterial").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblMaterialeCAEN.Columns("codMaterial").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifmaterialoferta Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codMaterialOferta").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblMatOfertaCAEN.Columns("codMaterialOferta").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifutilajoferta Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codUtilajOferta").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblUtOfertaJudet.Columns("codUtilajOferta").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifmanopera Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codManopera").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblManoperaCOR.Columns("codManopera").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifutilaj Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codUtilaj").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblUtilaje.Columns("codUtilaj").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modiftransport Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codTransport").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblTransport.Columns("codTransport").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifmijloctransport Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codAuto").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblMijloaceTransport.Columns("codAuto").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        ElseIf _sursa = enum_Sursa.modifechipament Then
            Try
                _codResursa = getLongValue(parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codEchipament").Value)
                selectLinieInGrid(parinte.dgvResurse, parinte.TblEchipamente.Columns("codEchipament").ColumnName, _codResursa, True)

                MySetup()
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Checking and unchecking both rerun the suggestion; the box's state is not read.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        sugereazaCAEN()
    End Sub

    ''' <summary>
    ''' Limits the CAEN combo to codes linked to existing materials whose name starts with the first
    ''' word typed. It does this through a DataView row filter on _tblCAEN, so the table itself
    ''' keeps all its rows.
    ''' </summary>
    Private Sub sugereazaCAEN()
        Me.Cursor = Cursors.WaitCursor
        If txtDenMatTeh.Text.Trim <> String.Empty Then
            Dim Coduri As String = ""
            ' Split with no arguments breaks on whitespace, and only the first word is used,
            ' without commas or periods. For example, "Ciment, Portland" becomes the pattern
            ' "Ciment%". The name is trimmed first, so leading spaces do not yield an empty first
            ' word.
            Dim cuvinte As String() = txtDenMatTeh.Text.Trim.Split
            cuvinte(0) = cuvinte(0).Replace(",", "").Replace(".", "")
            Dim sqlStr As String
            ' The joins go from material to the link table, then to CPSA on both codCPSA and
            ' codCAEN, and from there to CAEN; GROUP BY returns each CAEN code once.
            sqlStr = "SELECT CAEN.codCAEN" & _
                                                       " FROM MaterialTehnologic INNER JOIN ((CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN)" & _
                                                       " INNER JOIN Link_MaterialTehnologic_CPSA ON (CPSA.codCPSA = Link_MaterialTehnologic_CPSA.codCPSA)" & _
                                                       " AND (CPSA.codCAEN =  Link_MaterialTehnologic_CPSA.codCAEN))" & _
                                                       " ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & _
                                                       " WHERE (((MaterialTehnologic.Denumire) Like @denumire))" & vbCrLf & _
                                                       " GROUP BY CAEN.codCAEN"

            Dim sqlAdap As New SqlDataAdapter(sqlStr, dataBaseConnectionString)
            ' The trailing % turns the parameterised LIKE into a prefix match on the first word.
            sqlAdap.SelectCommand.Parameters.AddWithValue("@denumire", cuvinte(0) & "%")
            Dim Tbl As New DataTable
            sqlAdap.Fill(Tbl)
            sqlAdap.Dispose()
            For Each row As DataRow In Tbl.Rows ' se adauga doar daca nu exista deja
                ' The list is kept as ", a, b", and a comma is appended before the test so that
                ' every code is wrapped in separators. For example, with ", 12, 15", the code 15
                ' is found as ", 15, ", while 1 does not match inside 12 or 15.
                If Not (Coduri & ", ").Contains(", " & row.Item(0).ToString & ", ") Then
                    If Coduri = "" Then
                        Coduri = ", " & row.Item(0).ToString
                    Else
                        Coduri = Coduri & ", " & row.Item(0).ToString
                    End If
                End If

            Next
            ' No matches gives the filter "codCAEN IN (0)". Otherwise the leading ", " is removed,
            ' so codes 12 and 15 give "codCAEN IN (12, 15)".
            If Coduri.Length = 0 Then
                Coduri = "0"
            Else
                Coduri = Coduri.Remove(0, 2)
            End If
            _tblCAEN.DefaultView.RowFilter = "codCAEN IN (" & Coduri & ")"
        Else
            ' A blank name clears the filter, so every CAEN row shows again, and the combo's value
            ' is reset to 0.
            _tblCAEN.DefaultView.RowFilter = ""
            cboCAEN.SelectedValue = 0
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The three sort items act as radio buttons: clicking one that is already checked does
    ''' nothing. Otherwise it becomes the only checked item, its mode is stored in
    ''' tipSortareMateriale, and the combo for the active tab is refilled. That combo is
    ''' cbCAENMatOferta on tabMatOferta and cboCAEN on any other tab.
    ''' </summary>
    Private Sub tsmiCod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCod.Click
        If Not tsmiCod.Checked Then
            tsmiCod.Checked = True
            tsmiCuvCheie.Checked = False
            tsmiDenumire.Checked = False
            tipSortareMateriale = SortareCAEN.codCAEN
            If tabResurse.SelectedTab.Name = "tabMatOferta" Then
                FilareCboCAEN(cbCAENMatOferta, SortareCAEN.codCAEN)
            Else
                FilareCboCAEN(cboCAEN, SortareCAEN.codCAEN)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same radio pattern as tsmiCod_Click, for keyword order.
    ''' </summary>
    Private Sub tsmiCuvCheie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCuvCheie.Click
        If Not tsmiCuvCheie.Checked Then
            tsmiCuvCheie.Checked = True
            tsmiCod.Checked = False
            tsmiDenumire.Checked = False
            tipSortareMateriale = SortareCAEN.cuvantCheie
            If tabResurse.SelectedTab.Name = "tabMatOferta" Then
                FilareCboCAEN(cbCAENMatOferta, SortareCAEN.cuvantCheie)
            Else
                FilareCboCAEN(cboCAEN, SortareCAEN.cuvantCheie)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same radio pattern as tsmiCod_Click, for name order.
    ''' </summary>
    Private Sub tsmiDenumire_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDenumire.Click
        If Not tsmiDenumire.Checked Then
            tsmiDenumire.Checked = True
            tsmiCuvCheie.Checked = False
            tsmiCod.Checked = False
            tipSortareMateriale = SortareCAEN.Denumire
            If tabResurse.SelectedTab.Name = "tabMatOferta" Then
                FilareCboCAEN(cbCAENMatOferta, SortareCAEN.Denumire)
            Else
                FilareCboCAEN(cboCAEN, SortareCAEN.Denumire)
            End If
        End If
    End Sub

    Private Sub cboCAEN_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCAEN.SelectionChangeCommitted
    End Sub

    ''' <summary>
    ''' _codLista becomes -1 when the combo has no selected value.
    ''' </summary>
    Private Sub cboLista_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLista.SelectionChangeCommitted
        If Not (cboLista.SelectedValue Is Nothing) Then
            _codLista = getIntegerValue(cboLista.SelectedValue)
        Else
            _codLista = -1
        End If

    End Sub

    ''' <summary>
    ''' After the units dialog closes, the unit symbols are reloaded into the existing _tblUM table
    ''' rather than a new one. Any error from the query is shown in a message box and not rethrown.
    ''' </summary>
    Private Sub btnUMnoua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUMnoua.Click
        Dim frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, False)
        frm.ShowDialog()

        ' The adapter is created with empty command text; the real query is set before Fill is
        ' called.
        Dim userta As New SqlDataAdapter("", dataBaseConnectionString)
        Try
            _tblUM.Clear()
            Dim sqlString As String = "SELECT Simbol FROM UM"
            userta.SelectCommand.CommandText = sqlString
            userta.Fill(_tblUM)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The quantity box and its label are shown only while chkAdaugIn is checked.
    ''' </summary>
    Private Sub chkAdaugIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAdaugIn.CheckedChanged
        If chkAdaugIn.Checked Then
            txtCantitatea.Visible = True
            lblCantitatea.Visible = True
        Else
            txtCantitatea.Visible = False
            lblCantitatea.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' True once an add has run in the attached-equipment mode, so the caller can tell that an
    ''' equipment was passed to the attached list.
    ''' </summary>
    Public ReadOnly Property AddEchBtnAdauga() As Boolean
        Get
            Return _addEch
        End Get
    End Property
    ''' <summary>
    ''' Saves through adauga, then keeps the form open for the next entry. In the attached-equipment
    ''' mode, the form hands itself to _frmEchipamenteAtasate and leaves _codResursa unchanged. For
    ''' a new material, the name and code are cleared, the price is reset to 1, and weight and
    ''' freight are taken from the frmRetetaArticol.Resursa defaults. Every other mode only resets
    ''' _codResursa to -1.
    ''' </summary>
    Private Sub btnAdauga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdauga.Click

        'FAC ADAUGAREA DE RESURSE NOI SI NU INCHID FRORMULARUL(Cu exceptia cazurilor cu eratle)
        adauga()
        Select Case _sursa

            Case enum_Sursa.addechipamentlistaechipatasata
                _frmEchipamenteAtasate.addEchipamentNouRe(Me)
                _addEch = True

            Case enum_Sursa.addmaterial
                txtDenMatTeh.Clear()
                txtCod.Clear()
                txtPretRef.Text = "1"
                txtGreutate.Text = frmRetetaArticol.Resursa.txtGreutateDefault
                txtFraht.Text = frmRetetaArticol.Resursa.txtFrahtDefault
                _codResursa = -1
            Case Else
                _codResursa = -1

        End Select
    End Sub

    ''' <summary>
    ''' Sends each add mode to its save routine, always with False, and some modes share a routine
    ''' (material and list material, utilaj and list utilaj, equipment and attached equipment).
    ''' Modify modes and any other value of _sursa match no case and save nothing.
    ''' </summary>
    Private Sub adauga()
        Select Case _sursa
            Case enum_Sursa.addmaterial, enum_Sursa.addmateriallista
                salveazaMaterialNouLista(False)

            Case enum_Sursa.addmaterialoferta
                salveazaMaterialOferta(False)

            Case enum_Sursa.addutilajoferta
                salveazaUtilajOferta(False)

            Case enum_Sursa.addmanopera
                adaugaManopera(False)

            Case enum_Sursa.addutilaj, enum_Sursa.addutilajlista
                adaugaUtilaj(False)

            Case enum_Sursa.addtransport
                addTransport(False)

            Case enum_Sursa.addmijloctransport
                adaugaMijlocTransport(False)

            Case enum_Sursa.addechipament, enum_Sursa.addechipamentlistaechipatasata
                adaugaEchipament(False)


        End Select
    End Sub

    ''' <summary>
    ''' The COR order items act as a radio pair; the combo is refilled only when the choice changes.
    ''' </summary>
    Private Sub tsmiOrdCOR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiOrdCOR.Click
        If Not tsmiOrdCOR.Checked Then
            tsmiOrdCOR.Checked = True
            tsmiOrdDen.Checked = False
            FilareCboCOR(SortareCOR.codCOR)
        End If
    End Sub

    Private Sub tsmiOrdDen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiOrdDen.Click
        If Not tsmiOrdDen.Checked Then
            tsmiOrdDen.Checked = True
            tsmiOrdCOR.Checked = False
            FilareCboCOR(SortareCOR.Denumire)
        End If
    End Sub

    ''' <summary>
    ''' The selection is made only when the partner dialog returns Retry. The combo's value is set
    ''' to the chosen partner's Denumire and not to its code, and the list is not reloaded first.
    ''' </summary>
    Private Sub btnFurnNou1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFurnNou1.Click

        Dim frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        Dim rez As DialogResult = frm.ShowDialog()
        If rez = DialogResult.Retry Then
            cboFurnizor1.SelectedValue = frm.PartenerSelectat_Denumire
        End If

    End Sub

    Private Sub btnFurnNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFurnNou.Click
        Dim frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        Dim rez As DialogResult = frm.ShowDialog()
        ' Any result other than Cancel reloads the supplier list before selecting by codPartener,
        ' so a partner created in the dialog can be found in the combo.
        If rez <> Windows.Forms.DialogResult.Cancel Then
            Me.fillFurnizori(Me.cboFurnizor)
            cboFurnizor.SelectedValue = frm.PartenerSelectat_codPartener
        End If
    End Sub

    Private Sub tsmiAfisareCAEN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAfisareCAEN.Click
        ' If the CAEN item is checked, it is unchecked only when name or keyword display is also
        ' checked; if it is unchecked, it is checked. So CAEN display cannot be turned off while
        ' it is the only item checked.
        If tsmiAfisareCAEN.Checked Then
            If tsmiAfisareDen.Checked OrElse tsmiAfisareCheie.Checked Then
                tsmiAfisareCAEN.Checked = False
            End If
        Else
            tsmiAfisareCAEN.Checked = True
        End If

        ' tipAfisareMateriale is rebuilt as digits in fixed order: 1 for CAEN, 2 for keyword, 3
        ' for name. For example, CAEN and name checked give "13".
        tipAfisareMateriale = String.Empty
        If tsmiAfisareCAEN.Checked Then tipAfisareMateriale = "1"
        If tsmiAfisareCheie.Checked Then tipAfisareMateriale &= "2"
        If tsmiAfisareDen.Checked Then tipAfisareMateriale &= "3"

        ' The active tab's combo is refilled with the current sort mode, so display changes keep
        ' the chosen order.
        If tabResurse.SelectedTab.Name = "tabMatOferta" Then
            FilareCboCAEN(cbCAENMatOferta, tipSortareMateriale)
        Else
            FilareCboCAEN(cboCAEN, tipSortareMateriale)
        End If
    End Sub

    Private Sub tsmiAfisareCheie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAfisareCheie.Click
        ' Unlike the CAEN item, this one flips without looking at the other display items.
        If tsmiAfisareCheie.Checked Then
            tsmiAfisareCheie.Checked = False
        Else
            tsmiAfisareCheie.Checked = True
        End If

        tipAfisareMateriale = String.Empty
        If tsmiAfisareCAEN.Checked Then tipAfisareMateriale = "1"
        If tsmiAfisareCheie.Checked Then tipAfisareMateriale &= "2"
        If tsmiAfisareDen.Checked Then tipAfisareMateriale &= "3"


        If tabResurse.SelectedTab.Name = "tabMatOferta" Then
            FilareCboCAEN(cbCAENMatOferta, tipSortareMateriale)
        Else
            FilareCboCAEN(cboCAEN, tipSortareMateriale)
        End If
    End Sub

End Class
