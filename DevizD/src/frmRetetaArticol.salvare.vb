' Handles the recipe editor's context-menu actions and its saving: deleting and renumbering
' resource rows, copying or typing quantities into variant columns, adding new resources or lists
' through wizard dialogs, and writing the recipe back to the database. Edits change _dtReteta and
' _dtVariante in memory and flag the touched variants through VariantaModificata, and the
' AmCeSalva setter and the save routines later clear those flags. Saving branches on
' SursaEditorReteta. The Indicatoare path saves per variant code inside one transaction, while the
' Deviz path asks how far to propagate and can refresh the owning deviz form. The save-as routines
' first remap old variant codes to new ones, renaming the matching quantity columns, and only then
' call salvare. Option Compare Text makes string comparisons with = and Select Case, such as the
' match on dialog answers below, case-insensitive.
Option Compare Text

Imports System.Runtime.InteropServices.Marshal
Imports GarneTo.Utilitare
Imports System.Data.OleDb

Partial Public Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

#Region "VARIABILE MODULE LEVEL"
#End Region


#Region "BUTOANE SI MENIURI CONTEXT"

    ''' <summary>
    ''' Deletes the recipe rows whose Pozitie appears in pozitiiSelectate, a comma list whose
    ''' leading comma is stripped first. With cuConfirmareStergere False the question is skipped and
    ''' deletion goes ahead as if Yes had been chosen. After deleting, positions are renumbered and
    ''' totals recalculated before the variants are flagged as modified.
    ''' </summary>
    Public Sub stergereResurse(ByVal pozitiiSelectate As String, ByVal cuConfirmareStergere As Boolean)
        Optim.stergeVirgulaInitiala(pozitiiSelectate)
        Dim confirm As DialogResult
        If cuConfirmareStergere Then
            confirm = MessageBox.Show("Confirmati stergea resurselor selectate din retete?", "Atentie", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Else
            confirm = Windows.Forms.DialogResult.Yes
        End If

        If confirm = Windows.Forms.DialogResult.Yes Then
            ' pozitiiSelectate is spliced into a DataTable IN filter, so it must be a comma list
            ' of numeric positions, for example "2,4".
            For Each xxx As DataRow In _dtReteta.Select("pozitie IN(" & pozitiiSelectate & ")")
                ' Rows marked by Delete are left out of later default Select calls, so the
                ' renumbering below only sees the rows that remain.
                xxx.Delete()
            Next

            ' Example: positions 1 to 5 with "2,4" deleted leave 1, 3 and 5, which become 1, 2 and
            ' 3.
            reinitializarePozitie()
            Me.calculareGreutateOreValoare(_dtReteta)

            ' The Indicatoare editor flags each variant code in coduriVariante; the Deviz editor
            ' flags only the entry passed as String.Empty.
            Select Case SursaEditorReteta
                Case TipSursaEditorReteta.Indicatoare
                    Dim codVarianta As Long
                    For Each cod As String In coduriVariante.Split
                        ' The code goes through Long and back to text so the key passed to
                        ' VariantaModificata has a plain numeric form; a non-numeric token makes
                        ' CLng throw.
                        codVarianta = CLng(cod)
                        VariantaModificata(codVarianta.ToString) = True
                    Next
                Case TipSursaEditorReteta.Deviz
                    VariantaModificata(String.Empty) = True
                Case Else
            End Select

        End If


    End Sub

    Private Sub tsmiCantitateIdentica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Exactly one selected cell is required, because its value is the single source copied
        ' across the row.
        If dgvReteta.SelectedCells.Count <> 1 Then
            MessageBox.Show("Selectati o singura celula pentru a putea seta cantitate identica")
            Exit Sub
        End If
        Dim drv As DataRow = DirectCast(dgvReteta.Rows(dgvReteta.SelectedCells.Item(0).RowIndex).DataBoundItem, DataRowView).Row
        Dim colCurenta As String = dgvReteta.Columns(dgvReteta.CurrentCell.ColumnIndex).DataPropertyName
        ' Only a column whose DataPropertyName contains "cantitate", checked after ToLower,
        ' qualifies as the source.
        If colCurenta.ToLower.Contains("cantitate") = False Then
            MessageBox.Show("Selectati o celula de cantitate pentru a putea seta cantitate identica")
            Exit Sub
        End If

        ' Copies the source value into the column cantitate<codVarianta> of every variant row
        ' matching vizibil=-1, the source column included. Example: a source cantitate12 of 3.5
        ' with visible variants 12 and 15 sets cantitate15 to 3.5 as well.
        For Each coloana As DataRow In _dtVariante.Select("vizibil=-1")
            drv("cantitate" & coloana("codVarianta").ToString) = drv(colCurenta)
        Next
    End Sub

    Private Sub tsmiMaterialNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each of these four handlers opens the resource wizard in the matching mode and, only on
        ' OK, adds the new resource's code to the recipe with the matching resource type and 0 as
        ' first argument.
        Dim _frmAdaugare As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Adaugare material nou")
        _frmAdaugare.chkAdaugIn.Visible = False
        _frmAdaugare.chkAdaugIn.Enabled = False
        If _frmAdaugare.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.adaugareInReteta(0D, _frmAdaugare.codResursa, enum_TipResursaSelectat.Material)
        End If
    End Sub

    Private Sub tsmiManoperaNoua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The labour wizard is the only one built with the two extra -1 arguments.
        Dim _frmAdaugare As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmanopera, "Adaugare manopera", -1, -1)
        If _frmAdaugare.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.adaugareInReteta(0D, _frmAdaugare.codResursa, enum_TipResursaSelectat.ManoperaCalificata)
        End If
    End Sub

    Private Sub tsmiUtilajNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim _frmAdaugare As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addutilaj, "Adauga utilaj")
        If _frmAdaugare.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.adaugareInReteta(0D, _frmAdaugare.codResursa, enum_TipResursaSelectat.Utilaj)
        End If
    End Sub

    Private Sub tsmiTransportNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim _frmAdaugare As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addtransport, "Adauga transport")
        If _frmAdaugare.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.adaugareInReteta(0D, _frmAdaugare.codResursa, enum_TipResursaSelectat.Transport)
        End If
    End Sub

    ''' <summary>
    ''' Creates a new resource list from the name, UM and external code entered in frmAddDenLista,
    ''' then adds the list to the recipe.
    ''' </summary>
    Private Sub tsmiListaNoua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmAdaugare As New frmAddDenLista(-1)
        If frmAdaugare.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim cmd As SqlClient.SqlCommand = utilDB.createSProcCommand("addListaResurse")
            ' clsGetCod supplies the codListaResurse value passed to addListaResurse as the new
            ' list's key.
            Dim clsGC As New clsGetCod("ListaResurse", "codListaResurse")

            cmd.Parameters.Add("@codListaResurse", SqlDbType.BigInt).Value = clsGC.getCod
            cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = frmAdaugare.DenumireLista
            cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = frmAdaugare.UM
            cmd.Parameters.Add("@CodEx", SqlDbType.VarChar, 255).Value = frmAdaugare.CodExLista

            Try
                cmd.Connection.Open()
                ' SalvareCod is called before ExecuteScalar, so it has already run if the
                ' procedure then throws; the code added to the recipe is whatever the procedure
                ' returns.
                clsGC.SalvareCod()
                Dim codListaRes As Long = CLng(cmd.ExecuteScalar)
                Me.adaugareInReteta(0, codListaRes, enum_TipResursaSelectat.Lista)
            Catch ex As Exception
                ' Any failure, including one inside adaugareInReteta, is only shown to the user;
                ' the Finally block closes the connection either way.
                MsgBox(ex.Message)
            Finally
                cmd.Connection.Close()
            End Try
        End If
    End Sub

    Private Sub ListaAnexaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaAnexaToolStripMenuItem.Click
        Dim frmAlegLista As frmAlegLista

        ' In the Indicatoare editor the list is identified by the row's CodResursa cell, in the
        ' Deviz editor by the bound row's codSursa column.
        If _SursaEditorReteta = TipSursaEditorReteta.Indicatoare Then
            frmAlegLista = New frmAlegLista(_coduriVariante, CLng(dgvReteta.CurrentRow.Cells("CodResursa").Value))
        Else
            Dim dRv As DataRow = DirectCast(dgvReteta.CurrentRow.DataBoundItem, DataRowView).Row
            frmAlegLista = New frmAlegLista(_coduriVariante, CLng(dRv("codSursa")))
        End If

        ' DBNull filters are passed as empty strings so the dialog always receives text.
        If IsDBNull(dgvReteta.CurrentRow.Cells("FiltruResurse").Value) Then
            frmAlegLista.FiltruResurse = ""
        Else
            frmAlegLista.FiltruResurse = dgvReteta.CurrentRow.Cells("FiltruResurse").Value
        End If

        If IsDBNull(dgvReteta.CurrentRow.Cells("FiltruUM").Value) Then
            frmAlegLista.FiltruUM = ""
        Else
            frmAlegLista.FiltruUM = dgvReteta.CurrentRow.Cells("FiltruUM").Value
        End If

        ' PozitieImplicit is passed only when the cell holds a number; otherwise the dialog keeps
        ' its own value.
        If IsNumeric(dgvReteta.CurrentRow.Cells("PozitieImplicit").Value) Then
            frmAlegLista.PozitieImplicit = CLng(dgvReteta.CurrentRow.Cells("PozitieImplicit").Value)
        End If

        ' On OK the three chosen settings are written back into the current grid row.
        If frmAlegLista.ShowDialog = Windows.Forms.DialogResult.OK Then
            dgvReteta.CurrentRow.Cells("FiltruResurse").Value = frmAlegLista.FiltruResurse
            dgvReteta.CurrentRow.Cells("FiltruUM").Value = frmAlegLista.FiltruUM
            dgvReteta.CurrentRow.Cells("PozitieImplicit").Value = frmAlegLista.PozitieImplicit
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Renumbers Pozitie as 1, 2, 3 and so on in current ascending order, closing gaps left by
    ''' deletions.
    ''' </summary>
    Friend Sub reinitializarePozitie()
        Dim CrtIndex As Integer = 1
        For Each xxx As DataRow In _dtReteta.Select("", "Pozitie ASC")
            xxx("Pozitie") = CrtIndex
            CrtIndex += 1
        Next
    End Sub

    Private Sub tsmiSimbolResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSimbolResursa.Click
        ' Each of these toggles shows or hides one grid column from the menu item's check state,
        ' then calls repozitionareChart because the visible columns changed.
        dgvReteta.Columns("codEx").Visible = tsmiSimbolResursa.Checked
        repozitionareChart()
    End Sub

    Private Sub tsmiDenumireResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDenumireResursa.Click
        dgvReteta.Columns("Denumire").Visible = tsmiDenumireResursa.Checked
        repozitionareChart()
    End Sub

    Private Sub tsmiUmResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiUmResursa.Click
        dgvReteta.Columns("UM").Visible = tsmiUmResursa.Checked
        repozitionareChart()
    End Sub


    ''' <summary>
    ''' On Enter, writes the typed quantity into every selected cell of a quantity column and flags
    ''' that column's variant as modified. Example: with cells in cantitate12 and Denumire selected,
    ''' only cantitate12 receives the value.
    ''' </summary>
    Private Sub ltbCantitate_KeyDownChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ltbCantitate.KeyDownChanged

        If e.KeyCode = Keys.Enter Then
            ' Integers and positive decimals are accepted; zero and non-numeric text get a
            ' message, and negative values are ignored with no message.
            Select Case Validare.isDecimal(ltbCantitate.TextBoxPanou.Text)
                Case Validare.RaspunsNumeric.IsInteger, Validare.RaspunsNumeric.IsDecimalPozitiv
                    For Each Cell As DataGridViewCell In dgvReteta.SelectedCells
                        If Cell.OwningColumn.DataPropertyName.ToLower.Contains("cantitate") = True Then
                            ' The text is assigned as typed; conversion to the column's type is
                            ' left to the bound cell.
                            Cell.Value = ltbCantitate.TextBoxPanou.Text
                            Try
                                ' getCodVarianta derives the variant code from the column name; a
                                ' failure there only shows Err, and the cell keeps the value
                                ' already written.
                                VariantaModificata(getCodVarianta(Cell.OwningColumn.Name)) = True
                            Catch ex As Exception
                                MessageBox.Show("Err")
                            End Try
                        End If
                    Next
                    cmsGrid.Close()

                Case Validare.RaspunsNumeric.IsDecimalZero
                    MessageBox.Show("Nu puteti introduce cantitatea Zero", "Important", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Case Validare.RaspunsNumeric.IsDecimalNegativ

                Case Validare.RaspunsNumeric.IsNumeric
                    MessageBox.Show("Introduceti valori numerice", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Returns False only when the user lacks PermiteEditareaNormelorRepublicane and at least one
    ''' variant code is below 50000000, otherwise True. Example: codes "12, 60000000" without that
    ''' right give False, because 12 fails the check.
    ''' </summary>
    Private Function PermitEditareNormeEditor() As Boolean
        Dim retval As Boolean = True
        If Not Utilizatori.PermiteEditareaNormelorRepublicane Then
            Dim codV As Long
            ' Splitting on "," leaves a leading space on later tokens, which CLng accepts.
            For Each cod As String In _coduriVariante.Split(",")
                codV = CLng(cod)
                If codV < 50000000 Then
                    retval = False
                    Exit For
                End If
            Next
        End If

        Return retval
    End Function


    ''' <summary>
    ''' Assigning False also sets VariantaModificata for String.Empty to False, so callers reset
    ''' both states with one assignment.
    ''' </summary>
    Private Property AmCeSalva() As Boolean
        Get
            Return _amCeSalva
        End Get
        Set(ByVal value As Boolean)
            _amCeSalva = value
            If Not value Then
                VariantaModificata(String.Empty) = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps the save menu item, the save button and the recalculation button enabled or disabled
    ''' together with the flag.
    ''' </summary>
    Private Property SalvareEnabled() As Boolean
        Get
            Return _SalvareEnabled
        End Get
        Set(ByVal value As Boolean)
            _SalvareEnabled = value
            tsmiSalvare.Enabled = value
            tsbSalvare.Enabled = value
            tsbRecalculare.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the Denumire of the first variant row with this code, or String.Empty when none
    ''' matches.
    ''' </summary>
    Private Function DenumireNorma(ByVal codVarianta As Long) As String
        Dim ArrRV() As DataRow = _dtVariante.Select("codVarianta = " & codVarianta)
        If ArrRV.Length > 0 Then
            Return ArrRV(0).Item("Denumire").ToString
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Saves the recipe for the current editor source on a new connection and transaction. CA is
    ''' True when salvareCa calls it; the Deviz editor then first saves the recipe as a norm and
    ''' closes the form afterward. The connection is closed in Finally whatever happens, and
    ''' SqlClient rolls back any transaction still open at that point, so the called save routines
    ''' must commit their own work.
    ''' </summary>
    Private Sub salvare(ByVal CA As Boolean)
        Dim cmd As SqlClient.SqlCommand
        Dim cnn As SqlClient.SqlConnection
        Dim salvat As Boolean = False
        cnn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction
        cmd = New SqlClient.SqlCommand("", cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout


        Try
        Select Case _SursaEditorReteta
            Case TipSursaEditorReteta.Indicatoare
                SalvareIndicatoare(cmd)

            Case TipSursaEditorReteta.Deviz
                If CA Then
                    ' codReteta is the code SalvareIndicatoare returns for the new norm, later
                    ' handed to SalvareDeviz.
                    Dim codReteta As Long = SalvareIndicatoare(cmd)

                    Dim nivelPropagare As clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.PePozitiaCurenta
                    ' A value of -1 means no remembered answer, so the user is asked; any other
                    ' value is reused without asking. The answer is stored only when the dialog's
                    ' remember option is ticked.
                    If _nivelPropagare = -1 Then
                        Dim LstOptiuni As New List(Of String)
                        LstOptiuni.Add("Fara Inlocuire")
                        LstOptiuni.Add("Doar in pozitia curenta")
                        LstOptiuni.Add("Devizul curent")
                        LstOptiuni.Add("Toata investitia")
                        Dim Rezult As MessageBoxMultipleOptions.Rezultat = MessageBoxMultipleOptions.Show("Doriti propagarea modificarilor si in retetele similare?", "Intrebare", LstOptiuni, 0, False, True)

                        ' Matching is on the chosen option's text, case-insensitive under Option
                        ' Compare Text; anything unmatched falls back to FaraInlocuire.
                        Select Case Rezult.RezultatReturn(0)
                            Case "Toata investitia"
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.ToataInvestitia

                            Case "Devizul curent"
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.DevizulCurent

                            Case "Doar in pozitia curenta"
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.PePozitiaCurenta

                            Case "Fara Inlocuire"
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.FaraInlocuire

                            Case Else
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.FaraInlocuire
                        End Select
                        If Rezult.MemorareRaspuns Then
                            _nivelPropagare = CInt(nivelPropagare)
                        End If
                    Else
                        nivelPropagare = _nivelPropagare
                    End If

                    ' With FaraInlocuire the deviz is not written at all. Otherwise a second
                    ' transaction starts on the same connection, which needs the one used by
                    ' SalvareIndicatoare to be finished, since a SqlConnection holds only one open
                    ' transaction at a time.
                    If nivelPropagare <> clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.FaraInlocuire Then
                        tran = cnn.BeginTransaction
                        cmd.Transaction = tran
                        SalvareDeviz(cmd, nivelPropagare, codReteta)
                    End If
                    ' Only DevizulCurent and ToataInvestitia set salvat, which later makes the
                    ' owning deviz form reload its body.
                    Select Case nivelPropagare
                        Case clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.DevizulCurent, clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.ToataInvestitia
                            salvat = True
                    End Select

                Else
                    ' Plain save from the Deviz editor: the same question without "Fara
                    ' Inlocuire", and SalvareDeviz is always called here, with 0 as the recipe
                    ' code.
                    Dim nivelPropagare As clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.PePozitiaCurenta
                    If _nivelPropagare = -1 Then
                        Dim LstOptiuni As New List(Of String)
                        LstOptiuni.Add("Doar in pozitia curenta")
                        LstOptiuni.Add("Devizul curent")
                        LstOptiuni.Add("Toata investitia")
                        Dim Rezult As MessageBoxMultipleOptions.Rezultat = MessageBoxMultipleOptions.Show("Doriti propagarea modificarilor si in retetele similare?", "Intrebare", LstOptiuni, 0, False, True)

                        Select Case Rezult.RezultatReturn(0)
                            Case "Toata investitia"
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.ToataInvestitia

                            Case "Devizul curent"
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.DevizulCurent

                            Case "Doar in pozitia curenta"
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.PePozitiaCurenta

                            Case "Fara Inlocuire"
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.FaraInlocuire

                            Case Else
                                nivelPropagare = clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.FaraInlocuire
                        End Select
                        If Rezult.MemorareRaspuns Then
                            _nivelPropagare = CInt(nivelPropagare)
                        End If
                    Else
                        nivelPropagare = _nivelPropagare
                    End If

                    SalvareDeviz(cmd, nivelPropagare, 0)
                    Select Case nivelPropagare
                        Case clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.DevizulCurent, clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.ToataInvestitia
                            salvat = True
                    End Select
                End If

        End Select
        Finally
            cnn.Close()
        End Try


        ' After a save-as from the Deviz editor the form closes; in every other case it reloads
        ' through MySetup.
        If SursaEditorReteta = TipSursaEditorReteta.Deviz And CA Then
            AmCeSalva = False
            Me.Close()
        Else
            Me.MySetup()
        End If
        If salvat Then
            If Not IsNothing(_frmDev) Then _frmDev.fillCorpDeviz(False, "")
        End If


        ' Runs after either branch, so the pending-save state is cleared even when the form has
        ' just been closed.
        Me.AmCeSalva = False
    End Sub

    ''' <summary>
    ''' Saves the whole recipe as a new norm. A frmIndicatoare save-as dialog picks the destination
    ''' and returns new variant codes; the old codes in _dtVariante, _coduriVariante and the
    ''' quantity column names are replaced by them, and salvare(True) writes the result.
    ''' </summary>
    Private Sub salvareCa()
        Dim codCapitol As Long = codCapitolOrigine

        Dim frmSalvCa As frmIndicatoare
        Select Case _SursaEditorReteta
            Case TipSursaEditorReteta.Indicatoare
                frmSalvCa = frmIndicatoare.getInstanceSaveAs(utilEdDev.TipSalvareIndicatoareCa.CaNormaNoua, _coduriParintiTree, codCapitol, coduriVarianteTree)
                ' Name, symbol and UM are prefilled only when there is a single variant; with
                ' several variants that panel is hidden.
                If _dtVariante.Rows.Count = 1 Then
                    Dim dr As DataRow = _dtVariante.Rows(0)
                    _denumire = dr("Denumire").ToString
                    _simbol = dr("Simbol").ToString
                    _um = dr("UM").ToString

                    frmSalvCa.VizibilPanSimbolDenumireUM = True
                    frmSalvCa.txtDenumire.Text = _denumire
                    frmSalvCa.txtSimbol.Text = _simbol
                    ' If the UM text is not in the combo, a one-row query appends a row with codUM
                    ' -666 and Simbol set to the UM text to the combo's own table, so the value
                    ' can still be shown and selected. TOP 1 FROM UM yields that row only when the
                    ' UM table has at least one row.
                    If frmSalvCa.cmbUM.FindStringExact(_um) <> -1 Then
                        Dim drUM As DataRow = DirectCast(frmSalvCa.cmbUM.DataSource, DataTable).Select("Simbol='" & _um.Replace("'", "''") & "'")(0)
                        frmSalvCa.cmbUM.SelectedValue = drUM("codUM")
                    Else
                        Dim sqlStrUM As String = "SELECT TOP 1 -666 As codUM, @um As Simbol FROM UM "
                        Dim daUM As New SqlClient.SqlDataAdapter(sqlStrUM, utilDB.dataBaseConnectionString)
                        daUM.SelectCommand.Parameters.AddWithValue("@um", If(_um, String.Empty))
                        Dim dtUM As DataTable = DirectCast(frmSalvCa.cmbUM.DataSource, DataTable)
                        daUM.Fill(dtUM)
                        frmSalvCa.cmbUM.DataSource = dtUM
                        frmSalvCa.cmbUM.SelectedValue = -666
                    End If

                Else
                    frmSalvCa.VizibilPanSimbolDenumireUM = False
                End If
            Case TipSursaEditorReteta.Deviz
                ' The Deviz editor always shows the panel and passes String.Empty instead of the
                ' variant tree codes.
                frmSalvCa = frmIndicatoare.getInstanceSaveAs(utilEdDev.TipSalvareIndicatoareCa.CaNormaNoua, _coduriParintiTree, codCapitol, String.Empty)
                frmSalvCa.VizibilPanSimbolDenumireUM = True
                frmSalvCa.txtDenumire.Text = _denumire
                frmSalvCa.txtSimbol.Text = _simbol
                If frmSalvCa.cmbUM.FindStringExact(_um) <> -1 Then
                    Dim drUM As DataRow = DirectCast(frmSalvCa.cmbUM.DataSource, DataTable).Select("Simbol='" & _um.Replace("'", "''") & "'")(0)
                    frmSalvCa.cmbUM.SelectedValue = drUM("codUM")
                Else
                    Dim sqlStrUM As String = "SELECT TOP 1 -666 As codUM, @um As Simbol FROM UM "
                    Dim daUM As New SqlClient.SqlDataAdapter(sqlStrUM, utilDB.dataBaseConnectionString)
                    daUM.SelectCommand.Parameters.AddWithValue("@um", If(_um, String.Empty))
                    Dim dtUM As DataTable = DirectCast(frmSalvCa.cmbUM.DataSource, DataTable)
                    daUM.Fill(dtUM)
                    frmSalvCa.cmbUM.DataSource = dtUM
                    frmSalvCa.cmbUM.SelectedValue = -666
                End If
            Case Else
                ' Any other source value is rejected with an exception.
                Throw New Exception("Mai e vreun tip?")
        End Select


        If frmSalvCa.ShowDialog = Windows.Forms.DialogResult.OK Then

            _denumire = frmSalvCa.txtDenumire.Text
            _simbol = frmSalvCa.txtSimbol.Text
            _um = frmSalvCa.cmbUM.Text

            Me.Cursor = Cursors.WaitCursor

            ' The new codes come back in a SortedList; below they are paired with the _dtVariante
            ' rows by index, the first row with the first key.
            Dim comNoiVariante As SortedList(Of Long, Long) = frmSalvCa._codVarianteArtCurent
            If SursaEditorReteta = TipSursaEditorReteta.Deviz Then
                If codCapitol = -1 Then
                    _coduriVariante = comNoiVariante.Values(0)
                End If
                ' The source is switched to Indicatoare only for the FormatareGridd call and then
                ' restored, so the grid gets the indicator layout while salvare(True) still takes
                ' the Deviz path.
                _SursaEditorReteta = TipSursaEditorReteta.Indicatoare
                FormatareGridd()
                _SursaEditorReteta = TipSursaEditorReteta.Deviz
            End If

            ' The old and new variant counts must match for the pairing by index; a mismatch
            ' throws.
            If _dtVariante.Rows.Count <> comNoiVariante.Count Then
                Throw New Exception("Numarul initial de variante(" & _dtVariante.Rows.Count & ") e diferit de numarul final(" & comNoiVariante.Count & ")")
            End If

            _dtVariante.DefaultView.Sort = "codVarianta"
            _coduriVariante = String.Empty
            ' Example: old codes 12 and 15 with new keys 40 and 41 rename the quantity columns
            ' prefix12 and prefix15 to prefix40 and prefix41 (Indicatoare only), rewrite
            ' codVarianta, and build _coduriVariante as ", 40, 41" before its leading comma is
            ' stripped.
            For indN As Integer = 0 To _dtVariante.Rows.Count - 1
                If SursaEditorReteta = TipSursaEditorReteta.Indicatoare Then
                    'Gridul are coloana cantitate##codV
                    _dtReteta.Columns(prefixColoana & _dtVariante.Rows(indN)("codVarianta")).ColumnName = prefixColoana & comNoiVariante.Keys(indN)

                End If
                _dtVariante.Rows(indN)("codVarianta") = comNoiVariante.Keys(indN)
                _coduriVariante = _coduriVariante & ", " & comNoiVariante.Keys(indN)
                ' codArticol is set from the chosen tree node's code minus a fixed offset, the
                ' same value for every variant row.
                _dtVariante.Rows(indN)("codArticol") = frmSalvCa._codCapitolTree - 3000000000000000L

            Next
            Optim.stergeVirgulaInitiala(_coduriVariante)

            ' Saves under the remapped codes; for the Deviz editor this also closes the form.
            salvare(True)

            _coduriParintiTree = frmSalvCa.getArboreGenealogic
            Me.Cursor = Cursors.Default
        End If
        ' Whether or not the dialog was confirmed, an open frmIndicatoare is reloaded and, when a
        ' parent path is known, its tree nodes are reselected.
        If frmIndicatoare.isInstanced AndAlso Not IsNothing(_coduriParintiTree) Then
            With frmIndicatoare.getInstance
                .mySetup()
                .selectNoduri(_coduriParintiTree)
            End With
        End If

    End Sub

    ''' <summary>
    ''' Saves only the variants whose codes are in coduriVariante, a comma list. The Deviz editor
    ''' instead delegates to salvare(False) between two undo points on the owning deviz form.
    ''' </summary>
    Private Sub salvare(ByVal coduriVariante As String)
        If _SursaEditorReteta = TipSursaEditorReteta.Deviz Then
            _frmDev.SetCurrentRowLiniiSelectateGridPunctUndo()

            Me.salvare(False)

            _frmDev.addUndoPoint("Editare reteta articol")
        Else
            Dim cmd As SqlClient.SqlCommand
            Dim cnn As SqlClient.SqlConnection

            cnn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction
            cmd = New SqlClient.SqlCommand(String.Empty, cnn, tran)
            cmd.CommandTimeout = cnn.ConnectionTimeout
            Dim codVar As Long
            Try
                ' Each variant first saves its name, symbol and UM, then its recipe; a False
                ' result from salvareDenSimbUmVarianta rolls back the work for all listed variants
                ' and stops.
                For Each cod As String In coduriVariante.Split(",")
                    codVar = CLng(cod)
                    Dim dr() As DataRow = _dtVariante.Select("codVarianta = " & codVar)
                    If dr.Length > 0 Then
                        If salvareDenSimbUmVarianta(dr(0), cmd) = False Then
                            tran.Rollback()
                            cnn.Close()
                            Exit Sub
                        End If
                    End If
                    salvareRetetaVarianta(codVar, cmd)
                    ' After each saved variant its flag is cleared, and AmCeSalva stays True only
                    ' while randuriVarianteModificate still has entries.
                    VariantaModificata(codVar) = False
                    AmCeSalva = randuriVarianteModificate.Count > 0
                Next
                tran.Commit()
            Finally
                ' The rollback here undoes the work when an exception escapes the loop; after
                ' Commit or the earlier rollback it throws instead, and the empty Catch swallows
                ' that.
                Try
                    tran.Rollback()
                Catch
                End Try
                cnn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Save-as for the listed variants only. The dialog returns new codes, each old code in the
    ''' list is replaced by the next key in order, both in its quantity column name and in
    ''' _dtVariante, and salvare(String) then saves under the new codes.
    ''' </summary>
    Private Sub salvareCa(ByVal coduriVariante As String)
        Dim sFormBase As frmIndicatoare
        sFormBase = frmIndicatoare.getInstanceSaveAs(utilEdDev.TipSalvareIndicatoareCa.CaNormaNoua, _coduriParintiTree, codCapitolOrigine, coduriVarianteTree(coduriVariante))
        sFormBase.VizibilPanSimbolDenumireUM = False
        If sFormBase.ShowDialog = Windows.Forms.DialogResult.OK Then

            Me.Cursor = Cursors.WaitCursor

            Dim comNoiVariante As SortedList(Of Long, Long) = sFormBase._codVarianteArtCurent

            _dtVariante.DefaultView.Sort = "codVarianta"
            ' A leading ", " gives every code, the first included, the same ", code" form as the
            ' rebuilt list. For example "12, 15" becomes ", 12, 15", and with new keys 40 and 41 it
            ' ends as ", 40, 41". Remove(0, 2) strips the prefix again.
            coduriVariante = ", " & coduriVariante
            Dim comNoiVar() As String = coduriVariante.Split(","c)
            Dim IndexVarianta As Integer = 0
            Dim coduriNoi As String = String.Empty
            For Each comVarVech As String In comNoiVar
                ' Validare.isLong drops the empty first token left by the added prefix, so
                ' IndexVarianta counts only real codes.
                If Validare.isLong(comVarVech) = Validare.RaspunsNumeric.IsInteger Then
                    Dim codV As Long = CLng(comVarVech)
                    'Gridul are coloana cantitate##codV
                    _dtReteta.Columns(Me.prefixColoana & codV).ColumnName = Me.prefixColoana & comNoiVariante.Keys(IndexVarianta)

                    Dim replac3 As String = ", " & comNoiVariante.Keys(IndexVarianta)
                    coduriNoi = coduriNoi & replac3

                    ' Each listed code must have a variant row, since Select(...)(0) throws on an
                    ' empty result.
                    _dtVariante.Select("codVarianta = " & codV)(0)("codVarianta") = comNoiVariante.Keys(IndexVarianta)
                    IndexVarianta += 1
                End If
            Next
            coduriVariante = coduriNoi
            Optim.stergeVirgulaInitiala(_coduriVariante)
            ' _coduriVariante now holds only the new codes from this save-as, without the leading
            ' ", ".
            _coduriVariante = coduriVariante.Remove(0, 2)
            salvare(coduriVariante.Remove(0, 2))

            _coduriParintiTree = sFormBase.getArboreGenealogic
            Me.MySetup()
            Me.Cursor = Cursors.Default
        End If
        ' The indicator form is reloaded even when the dialog was cancelled.
        With frmIndicatoare.getInstance
            .mySetup()
        End With
    End Sub


End Class
