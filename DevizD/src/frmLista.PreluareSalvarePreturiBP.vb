' Context-menu actions of the price-list form: reset the price source of selected resources, send
' the selection to the price-base transfer dialog, and index selected material prices. Each
' row-level action works on the grid's SelectedRows. It changes the bound DataRow so the grid
' shows the new value, then repeats the change in the work table named by _denumTabelResursaTMP.
' That UPDATE is limited to the estimate codes from getCoduriDeviz and to the row's codResursa,
' Cod, DenumireAlternativa and UM. Indexing first asks getProcentActuailzarePreturi for a
' percentage, which is either typed by the user or computed in frmCalculSporuri from totals built
' by getValoareTotalaLiniiSelectate. A result of 0 means nothing is changed. Option Compare Text
' makes string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilListePreturi
Imports GarneTo.Utilitare.Optim

Partial Public Class frmLista
    Inherits Form

    ''' <summary>
    ''' Clears the price source of every selected material row by setting SursaPret to a single
    ''' space. The same value is written to the work table so a later reload agrees with the grid.
    ''' Zero selected rows means no query runs.
    ''' </summary>
    Private Sub tsmiReinitializareMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReinitializareMaterial.Click
        ' The estimate code list is read once and reused for every row. It is inserted as-is
        ' inside IN(...), so it must already be a valid comma-separated SQL list.
        Dim valCoduri As String = getCoduriDeviz()
        Dim idDeviz As String = "0"
        For Each row As DataGridViewRow In dgvListaPreturiMateriale.SelectedRows
            Dim Item As dsListaPreturi.MaterialeRow
            Item = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
            ' Setting the typed DataRow column refreshes the bound grid cell at once, without
            ' waiting for a reload.
            Item.SursaPret = " "
            ' IN() with the single resource code matches the same rows as the equality test used
            ' by the other resource types.
            Dim SQLstring As String = "   UPDATE " + _denumTabelResursaTMP + _
                                     "   SET          SursaPret=' '" + _
                                     "   WHERE codResursa IN(" + Item.codResursa.ToString _
                                         + ") AND codDeviz IN(" + valCoduri + ")"
            ' Cod and UM have single quotes doubled so names containing apostrophes stay inside
            ' the SQL literal; DenumireAlternativa is prepared by OptimizareStrForSql instead.
            SQLstring += " AND Cod='" + Item.Cod.ToString.Replace("'", "''") + _
                         "'         AND DenumireAlternativa='" + OptimizareStrForSql(Item.DenumireAlternativa.ToString, False) + _
                         "'         AND UM='" + Item.UM.ToString.Replace("'", "''") + "'"
            ' A new connection object is created for each row and handed to executeNonQuery, so
            ' each selected row is its own UPDATE statement.
            Dim sqlCnt As New SqlClient.SqlConnection(dataBaseConnectionString)
            executeNonQuery(SQLstring, sqlCnt)
            ' Runs inside the loop, so it is called once per selected row.
            EnableBtnSalvare()
        Next
    End Sub

    ''' <summary>
    ''' Same reset as for materials, applied to the labour grid. The only difference is that
    ''' codResursa is matched with equality.
    ''' </summary>
    Private Sub tsmiReinitializareManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReinitializareManopera.Click
        For Each row As DataGridViewRow In dgvListaPreturiManopera.SelectedRows
            Dim Item As dsListaPreturi.ManoperaRow
            Item = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)
            Item.SursaPret = " "
            ' Here the estimate code list is re-read on every iteration rather than once before
            ' the loop.
            Dim valCoduri As String = getCoduriDeviz()
            Dim SQLstring As String = "   UPDATE " + _denumTabelResursaTMP + _
                                      "   SET          SursaPret=' '" + _
                                      "   WHERE codResursa=" + Item.codResursa.ToString _
                                          + " AND codDeviz IN(" + valCoduri + ")"
            SQLstring += " AND Cod='" + Item.Cod.ToString.Replace("'", "''") + _
                         "'         AND DenumireAlternativa='" + OptimizareStrForSql(Item.DenumireAlternativa.ToString, False) + _
                         "'         AND UM='" + Item.UM.ToString.Replace("'", "''") + "'"
            Dim sqlCnt As New SqlClient.SqlConnection(dataBaseConnectionString)
            executeNonQuery(SQLstring, sqlCnt)
            EnableBtnSalvare()
        Next
    End Sub

    ''' <summary>
    ''' Same price-source reset, applied to the equipment grid's selected rows and their work-table
    ''' records.
    ''' </summary>
    Private Sub tsmiReinitializareUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReinitializareUtilaj.Click
        For Each row As DataGridViewRow In dgvListaPreturiUtilaj.SelectedRows
            Dim Item As dsListaPreturi.UtilajRow
            Item = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
            Item.SursaPret = " "
            Dim valCoduri As String = getCoduriDeviz()
            Dim SQLstring As String = "   UPDATE " + _denumTabelResursaTMP + _
                                      "   SET          SursaPret=' '" + _
                                      "   WHERE codResursa=" + Item.codResursa.ToString _
                                          + " AND codDeviz IN(" + valCoduri + ")"
            SQLstring += " AND Cod='" + Item.Cod.ToString.Replace("'", "''") + _
                         "'         AND DenumireAlternativa='" + OptimizareStrForSql(Item.DenumireAlternativa.ToString, False) + _
                         "'         AND UM='" + Item.UM.ToString.Replace("'", "''") + "'"
            Dim sqlCnt As New SqlClient.SqlConnection(dataBaseConnectionString)
            executeNonQuery(SQLstring, sqlCnt)
            EnableBtnSalvare()
        Next
    End Sub

    ''' <summary>
    ''' Same price-source reset, applied to the transport grid's selected rows.
    ''' </summary>
    Private Sub tsmiReinitializareTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReinitializareTransport.Click
        For Each row As DataGridViewRow In dgvListaPreturiTransport.SelectedRows
            Dim Item As dsListaPreturi.TransportRow
            Item = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)
            Item.SursaPret = " "
            Dim valCoduri As String = getCoduriDeviz()
            Dim SQLstring As String = "   UPDATE " + _denumTabelResursaTMP + _
                                      "   SET          SursaPret=' '" + _
                                      "   WHERE codResursa=" + Item.codResursa.ToString _
                                          + " AND codDeviz IN(" + valCoduri + ")"
            SQLstring += " AND Cod='" + Item.Cod.ToString.Replace("'", "''") + _
                         "'         AND DenumireAlternativa='" + OptimizareStrForSql(Item.DenumireAlternativa.ToString, False) + _
                         "'         AND UM='" + Item.UM.ToString.Replace("'", "''") + "'"
            Dim sqlCnt As New SqlClient.SqlConnection(dataBaseConnectionString)
            executeNonQuery(SQLstring, sqlCnt)
            EnableBtnSalvare()
        Next
    End Sub

    ''' <summary>
    ''' Shared path for every save-to and load-from price-base menu item; tippropagare selects the
    ''' direction. It builds a comma-separated list of the resource codes selected in the given grid
    ''' and passes it, with the list type, connection string, estimate codes and join clause, to
    ''' frmTipTransferPreturi.
    ''' </summary>
    Private Sub PreluareSalvarePreturiBP_PeSelectie(ByVal textFereastra As String, ByRef grid As Utilitare.DataGridViewExport, ByVal tippropagare As frmTipTransferPreturi.enum_tipPropagarePreturi)
        ' The transfer is abandoned when verificarePreturiSalvatePentruTransfer returns False,
        ' before any selection is read.
        If Not verificarePreturiSalvatePentruTransfer() Then Exit Sub
        Dim CoduriResurse As String = ""
        ' Example: if the selected codes are 12 and 45, the loop builds ", 12, 45", and the
        ' Substring(2) below removes the leading separator to give "12, 45".
        For Each cod As Long In getCoduriResurseSelectateGrid(grid.Name)
            CoduriResurse += ", " + cod.ToString
        Next
        ' An empty string means no code was returned for the grid's selection, so the dialog is
        ' not opened and an error box is shown instead.
        If CoduriResurse.Length > 0 Then
            CoduriResurse = CoduriResurse.Substring(2)
            Dim fPreluarePreturi As New frmTipTransferPreturi(_tipLista, _frmListaConnectionString, getCoduriDeviz, tippropagare, getInnerJoinDeviz, CoduriResurse, CType(IIf(tippropagare = frmTipTransferPreturi.enum_tipPropagarePreturi.SalvarePreturi, frmTipTransferPreturi.enum_ActiuneResurseNoi.Adaugare, frmTipTransferPreturi.enum_ActiuneResurseNoi.Adaugare), frmTipTransferPreturi.enum_ActiuneResurseNoi))
            ' Always-on-top is switched off while the modal dialog is open, so that the dialog is
            ' not hidden behind this form.
            Me.Dezactivare_AlwaysOnTop_Caracteristici()
            ' The form reloads its data only when the dialog returns OK; a cancel leaves the grid
            ' unchanged.
            If fPreluarePreturi.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Reactivare_AlwaysOnTop_Caracteristici()
                Me.reinitializare()
            End If
            Me.Reactivare_AlwaysOnTop_Caracteristici()
        Else
            MessageBox.Show("Selectati cel putin o resursa pentru a prelua preturile", "Nici o resursa selectata", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' The four save handlers differ only in the grid they pass; all of them use the SalvarePreturi
    ''' propagation type.
    ''' </summary>
    Private Sub tsmiSalveazaInBPMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalveazaInBPMaterial.Click
        PreluareSalvarePreturiBP_PeSelectie("Salvare preturi in baza de pret", Me.dgvListaPreturiMateriale, frmTipTransferPreturi.enum_tipPropagarePreturi.SalvarePreturi)
    End Sub

    Private Sub tsmiSalvareInBPManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalvareInBPManopera.Click
        PreluareSalvarePreturiBP_PeSelectie("Salvare preturi in baza de pret", Me.dgvListaPreturiManopera, frmTipTransferPreturi.enum_tipPropagarePreturi.SalvarePreturi)
    End Sub

    Private Sub tsmiSalveazaInBPUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalveazaInBPUtilaj.Click
        PreluareSalvarePreturiBP_PeSelectie("Salvare preturi in baza de pret", Me.dgvListaPreturiUtilaj, frmTipTransferPreturi.enum_tipPropagarePreturi.SalvarePreturi)
    End Sub

    Private Sub tsmiSalveazaInBPTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalveazaInBPTransport.Click
        PreluareSalvarePreturiBP_PeSelectie("Salvare preturi in baza de pret", Me.dgvListaPreturiTransport, frmTipTransferPreturi.enum_tipPropagarePreturi.SalvarePreturi)
    End Sub

    ''' <summary>
    ''' The four load handlers pass the Preluare propagation type together with the grid of their
    ''' resource kind.
    ''' </summary>
    Private Sub tsmiPreluareDinBPMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreluareDinBPMaterial.Click
        PreluareSalvarePreturiBP_PeSelectie("Preluare preturi din baza de pret", Me.dgvListaPreturiMateriale, frmTipTransferPreturi.enum_tipPropagarePreturi.Preluare)
    End Sub

    Private Sub tsmiPreluareDinBPManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreluareDinBPManopera.Click
        PreluareSalvarePreturiBP_PeSelectie("Preluare preturi din baza de pret", Me.dgvListaPreturiManopera, frmTipTransferPreturi.enum_tipPropagarePreturi.Preluare)
    End Sub

    Private Sub tsmiPreluareDinBPUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreluareDinBPUtilaj.Click
        PreluareSalvarePreturiBP_PeSelectie("Preluare preturi din baza de pret", Me.dgvListaPreturiUtilaj, frmTipTransferPreturi.enum_tipPropagarePreturi.Preluare)
    End Sub

    Private Sub tsmiPreluareDinBPTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreluareDinBPTransport.Click
        PreluareSalvarePreturiBP_PeSelectie("Preluare preturi din baza de pret", Me.dgvListaPreturiTransport, frmTipTransferPreturi.enum_tipPropagarePreturi.Preluare)
    End Sub

    ''' <summary>
    ''' Returns the percentage used to scale selected prices. The default of 0 is returned when the
    ''' user cancels either dialog, and callers treat 0 as "do nothing". Calculat derives the
    ''' percentage from totals of the selection through frmCalculSporuri; Procentual asks the user
    ''' for it directly.
    ''' </summary>
    Private Function getProcentActuailzarePreturi(ByVal tip As tipIndexarePret, ByVal tipResursa As Utilitare.enum_TipResursaSelectat) As Decimal
        getProcentActuailzarePreturi = 0.0D
        Select Case tip
            Case tipIndexarePret.Calculat
                ' This table collects two total rows for the selection. Both are filled by
                ' getValoareTotalaLiniiSelectate and are told apart by their Tip key.
                Dim TotalDirectCheltuieli As New dsDeviz.TotaluriDecontDataTable

                Dim nrArticoleSelectate As Long = 0
                Dim CantitateArticoleSelectate As Decimal = 0
                ' For each resource kind, the first call totals the ValoareIn-style column under
                ' Tip "FaraRecap" and the second call totals the PretTotalCuRecap-style column
                ' under Tip "CuRecap". Freight uses GreutateTotala and the Fraht columns instead.
                Select Case tipResursa
                    Case Utilitare.enum_TipResursaSelectat.Material
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiMateriale, nrArticoleSelectate, CantitateArticoleSelectate, "Cantitate", "ValoareIn", Utilitare.enum_TipResursaSelectat.Material, "FaraRecap")
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiMateriale, nrArticoleSelectate, CantitateArticoleSelectate, "Cantitate", "PretTotalCuRecap", Utilitare.enum_TipResursaSelectat.Material, "CuRecap")
                    Case Utilitare.enum_TipResursaSelectat.Manopera
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiManopera, nrArticoleSelectate, CantitateArticoleSelectate, "Cantitate", "ValoareIn", Utilitare.enum_TipResursaSelectat.Manopera, "FaraRecap")
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiManopera, nrArticoleSelectate, CantitateArticoleSelectate, "Cantitate", "PretTotalCuRecap", Utilitare.enum_TipResursaSelectat.Manopera, "CuRecap")
                    Case Utilitare.enum_TipResursaSelectat.Utilaj
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiUtilaj, nrArticoleSelectate, CantitateArticoleSelectate, "Cantitate", "ValoareIn", Utilitare.enum_TipResursaSelectat.Utilaj, "FaraRecap")
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiUtilaj, nrArticoleSelectate, CantitateArticoleSelectate, "Cantitate", "PretTotalCuRecap", Utilitare.enum_TipResursaSelectat.Utilaj, "CuRecap")
                    Case Utilitare.enum_TipResursaSelectat.TransportUtilaj
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiTransport, nrArticoleSelectate, CantitateArticoleSelectate, "Cantitate", "ValoareIn", Utilitare.enum_TipResursaSelectat.TransportUtilaj, "FaraRecap")
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiTransport, nrArticoleSelectate, CantitateArticoleSelectate, "Cantitate", "PretTotalCuRecap", Utilitare.enum_TipResursaSelectat.TransportUtilaj, "CuRecap")
                    Case Utilitare.enum_TipResursaSelectat.TransportFrah
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiFraht, nrArticoleSelectate, CantitateArticoleSelectate, "GreutateTotala", "ValoareFrahtIn", Utilitare.enum_TipResursaSelectat.TransportFrah, "FaraRecap")
                        getValoareTotalaLiniiSelectate(TotalDirectCheltuieli, dgvListaPreturiFraht, nrArticoleSelectate, CantitateArticoleSelectate, "GreutateTotala", "PretTotalCuRecapFraht", Utilitare.enum_TipResursaSelectat.TransportFrah, "CuRecap")
                End Select
                ' FindByTip fetches the two rows that the calls above added, using the keys they
                ' were given.
                Dim Totaluri_sporuri_Ron As dsDeviz.TotaluriDecontRow = TotalDirectCheltuieli.FindByTip("FaraRecap")
                Dim Totaluri_sporuri_Euro As dsDeviz.TotaluriDecontRow = TotalDirectCheltuieli.FindByTip("CuRecap")

                Dim Transport_Utilaj_Euro, Transport_Fraht_Euro As Decimal
                Dim Transport_Utilaj_Ron, Transport_Fraht_Ron As Decimal
                Transport_Utilaj_Ron = 0.0D
                Transport_Utilaj_Euro = 0.0D
                Transport_Fraht_Ron = 0.0D
                Transport_Fraht_Euro = 0.0D
                ' Transport totals are passed as separate inputs to the surcharge calculator and
                ' only for the two transport kinds. For any other kind, both transport inputs stay
                ' 0.
                If tipResursa = Utilitare.enum_TipResursaSelectat.TransportUtilaj Then
                    Transport_Utilaj_Ron = Totaluri_sporuri_Ron.Transport
                    Transport_Utilaj_Euro = Totaluri_sporuri_Euro.Transport

                ElseIf tipResursa = Utilitare.enum_TipResursaSelectat.TransportFrah Then
                    Transport_Fraht_Ron = Totaluri_sporuri_Ron.Transport
                    Transport_Fraht_Euro = Totaluri_sporuri_Euro.Transport

                End If

                ' The VAT percentage comes from the Structura record whose code is
                ' CodStructuraSursa.
                Dim procentTvaStructura As Decimal = getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & CodStructuraSursa))
                Dim impStructura As New frmCalculSporuri.clsImputValoriCalculSporuri(Totaluri_sporuri_Ron.Material, Totaluri_sporuri_Ron.Manopera, Totaluri_sporuri_Ron.Utilaj, _
                                                                                     Transport_Utilaj_Ron, Transport_Fraht_Ron, 0, Totaluri_sporuri_Ron.Greutate_Materiale, Totaluri_sporuri_Ron.Ore_Manopera)
                Dim impStructura_Euro As New frmCalculSporuri.clsImputValoriCalculSporuri(Totaluri_sporuri_Euro.Material, Totaluri_sporuri_Euro.Manopera, Totaluri_sporuri_Euro.Utilaj, _
                                                                                        Transport_Utilaj_Euro, Transport_Fraht_Euro, 0, Totaluri_sporuri_Euro.Greutate_Materiale, Totaluri_sporuri_Euro.Ore_Manopera)

                ' Both input sets go to the calculator in CalculSporPreturi mode, together with
                ' the selected-row count and quantity. On OK, only the surcharge that matches
                ' tipResursa is taken as the result.
                Dim F22locale As frmCalculSporuri = frmCalculSporuri.getInstance(impStructura, Nothing, impStructura_Euro, Nothing, procentTvaStructura, frmCalculSporuri.TipSporireValori.CalculSporPreturi, nrArticoleSelectate, CantitateArticoleSelectate)
                If F22locale.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Select Case tipResursa
                        Case Utilitare.enum_TipResursaSelectat.Material
                            getProcentActuailzarePreturi = F22locale.SporMaterial
                        Case Utilitare.enum_TipResursaSelectat.Manopera
                            getProcentActuailzarePreturi = F22locale.SporManopera
                        Case Utilitare.enum_TipResursaSelectat.Utilaj
                            getProcentActuailzarePreturi = F22locale.SporUtilaj
                        Case Utilitare.enum_TipResursaSelectat.TransportUtilaj
                            getProcentActuailzarePreturi = F22locale.SporTransport_TRA
                        Case Utilitare.enum_TipResursaSelectat.TransportFrah
                            getProcentActuailzarePreturi = F22locale.SporTransport_Fraht
                    End Select
                Else
                    ' When the calculator is cancelled, the function leaves with the default 0.
                    Exit Function
                End If

            Case tipIndexarePret.Procentual
                ' msgCnt prompts for a value shown with a "%" unit, and its Suma becomes the
                ' percentage only on OK.
                Dim msg As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Indexare", "Introduceti procentul cu care se vor indexa preturile resurselor selectate", "%")

                If msg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    getProcentActuailzarePreturi = msg.Suma
                End If
        End Select
    End Function

    ''' <summary>
    ''' Adds one TotaluriDecont row to dt. The row sums coloanaPretTotal over the grid's selected
    ''' rows into the bucket chosen by tipResursa, and both transport kinds go into Transport.
    ''' Example: two selected material rows valued 100 and 50 give Material 150, Cheltuieli_Directe
    ''' 150 and Total 150, with TVA 0 and Tip set to ID.
    ''' </summary>
    Private Sub getValoareTotalaLiniiSelectate(ByRef dt As dsDeviz.TotaluriDecontDataTable, ByRef dgv As Utilitare.DataGridViewExport, ByRef nrArticoleSelectate As Long, ByRef CantitateArticoleSelectate As Decimal, ByVal ColoanaCantitate As String, ByVal coloanaPretTotal As String, ByVal tipResursa As Utilitare.enum_TipResursaSelectat, _
                                               ByVal ID As String)

        ' The count is reset on each call, so after the paired calls it holds the selection size
        ' once rather than twice.
        nrArticoleSelectate = 0
        ' Every numeric column is zeroed first, so the sums below start from 0 and the unused
        ' buckets stay at 0.
        Dim TotalSporuriDecont As dsDeviz.TotaluriDecontRow = dt.NewTotaluriDecontRow
        TotalSporuriDecont.Material = 0.0
        TotalSporuriDecont.Manopera = 0.0
        TotalSporuriDecont.Utilaj = 0.0
        TotalSporuriDecont.Transport = 0.0
        TotalSporuriDecont.Cheltuieli_Directe = 0.0
        TotalSporuriDecont.Greutate_Materiale = 0.0
        TotalSporuriDecont.Ore_Manopera = 0.0

        For Each row As DataGridViewRow In dgv.SelectedRows
            Dim drResursa As DataRow = CType(row.DataBoundItem, DataRowView).Row
            nrArticoleSelectate += 1
            CantitateArticoleSelectate = getDecimalValue(drResursa.Item(ColoanaCantitate))
            Select Case tipResursa
                Case Utilitare.enum_TipResursaSelectat.Material
                    TotalSporuriDecont.Material += getDecimalValue(drResursa.Item(coloanaPretTotal))
                Case Utilitare.enum_TipResursaSelectat.Manopera
                    TotalSporuriDecont.Manopera += getDecimalValue(drResursa.Item(coloanaPretTotal))
                Case Utilitare.enum_TipResursaSelectat.Utilaj
                    TotalSporuriDecont.Utilaj += getDecimalValue(drResursa.Item(coloanaPretTotal))
                Case Utilitare.enum_TipResursaSelectat.TransportUtilaj
                    TotalSporuriDecont.Transport += getDecimalValue(drResursa.Item(coloanaPretTotal))
                Case Utilitare.enum_TipResursaSelectat.TransportFrah
                    TotalSporuriDecont.Transport += getDecimalValue(drResursa.Item(coloanaPretTotal))

            End Select

        Next
        ' Direct costs are the sum of the four buckets. Only one bucket is non-zero, so this
        ' equals the selection total.
        TotalSporuriDecont.Cheltuieli_Directe = TotalSporuriDecont.Material + TotalSporuriDecont.Manopera + TotalSporuriDecont.Utilaj + TotalSporuriDecont.Transport
        TotalSporuriDecont.Total = TotalSporuriDecont.Cheltuieli_Directe
        TotalSporuriDecont.TVA = 0.0
        TotalSporuriDecont.Tip = ID
        ' The row is added with Tip = ID, which is the key that FindByTip later uses to find it.
        dt.AddTotaluriDecontRow(TotalSporuriDecont)

    End Sub

    ''' <summary>
    ''' Procentual mode takes the percentage as typed by the user.
    ''' </summary>
    Private Sub tsmiIndexarePreturiMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndexarePreturiMaterial.Click
        IndexPreturiMaterial(tipIndexarePret.Procentual)
    End Sub

    ''' <summary>
    ''' Calculat mode takes the percentage from the surcharge calculator's result for materials.
    ''' </summary>
    Private Sub tsmiCalculIndexPretMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculIndexPretMaterial.Click
        IndexPreturiMaterial(tipIndexarePret.Calculat)
    End Sub

    ''' <summary>
    ''' Scales the unit price of every selected material row by the percentage, both in the grid and
    ''' in the work table. If the percentage is 0, which includes a cancelled dialog, nothing is
    ''' touched.
    ''' </summary>
    Private Sub IndexPreturiMaterial(ByVal tip As tipIndexarePret)
        Dim procentual As Decimal = getProcentActuailzarePreturi(tip, Utilitare.enum_TipResursaSelectat.Material)
        If procentual <> 0.0D Then
            Dim valCoduri As String = getCoduriDeviz()
            For Each row As DataGridViewRow In dgvListaPreturiMateriale.SelectedRows
                Dim Item As dsListaPreturi.MaterialeRow
                Item = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                Dim coloanaHidden As String = ""
                ' For the Deviz_decontare and Deviz_refacturare list types, the price columns
                ' carry the "Decontare" suffix. For example, PretUnitarDecontare is scaled instead
                ' of PretUnitar.
                If _tipLista = Utilitare.enum_TipEditor.Deviz_decontare OrElse _tipLista = Utilitare.enum_TipEditor.Deviz_refacturare Then
                    coloanaHidden = "Decontare"
                End If
                ' Rows with no unit price are skipped, because there is nothing to scale.
                If Not IsDBNull(Item("PretUnitar" + coloanaHidden)) Then
                    ' The price is multiplied by 1 + p/100. Example: 200 at 5% becomes 200 × 1.05
                    ' = 210, and a negative value such as -10% gives 180.
                    Item("PretUnitar" + coloanaHidden) = CDec(Item("PretUnitar" + coloanaHidden)) * (1 + (procentual / 100))
                    ' The UPDATE writes the new price read back from the DataRow and formatted by
                    ' VirgulaInPunctDec. It marks the price source as
                    ' Egalizare_PretMaterialSelectie and sets the offer, new-price,
                    ' reference-index and source-code columns to 0.
                    Dim SQLstring As String = "   UPDATE " + _denumTabelResursaTMP + _
                                              "   SET        PretUnitar" + coloanaHidden + "=" + VirgulaInPunctDec(getDecimalValue(Item("PretUnitar" + coloanaHidden))) + _
                                              "       , SursaPret" + coloanaHidden + "='" + SursaPret.Egalizare_PretMaterialSelectie.ToString + _
                                              "'       , ConsultOfertaMat = 0" & _
                                              "       , OfertaNoua = 0" & _
                                              "       , PretManoperaNou = 0" & _
                                              "       , PretUtilajNou = 0 " & _
                                              "       , IndexPretReferinta" + coloanaHidden + " = 0 " & _
                                              "       , codPretSursa" + coloanaHidden + " = 0 " & _
                                              "   WHERE codResursa=" + Item.codResursa.ToString & _
                                              " AND codDeviz IN(" + valCoduri + ") " & _
                                              "        AND Cod='" + Item.Cod.ToString.Replace("'", "''") + _
                                              "'         AND DenumireAlternativa='" + OptimizareStrForSql(Item.DenumireAlternativa.ToString, False) + _
                                              "'         AND UM='" + Item.UM.ToString.Replace("'", "''") + "'"
                    Dim sqlCnt As New SqlClient.SqlConnection(dataBaseConnectionString)
                    executeNonQuery(SQLstring, sqlCnt)
                End If
            Next
            ' Called once after the loop, and only when a non-zero percentage was applied.
            EnableBtnSalvare()

        End If
    End Sub

    ''' <summary>
    ''' Typed-percentage indexing for labour, passed on to IndexarePreturiManopera.
    ''' </summary>
    Private Sub tsmiIndexarePreturiManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndexarePreturiManopera.Click
        IndexarePreturiManopera(tipIndexarePret.Procentual)
    End Sub

    ''' <summary>
    ''' Calculated indexing for labour, also passed on to IndexarePreturiManopera.
    ''' </summary>
    Private Sub tsmiCalculIndexPretManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculIndexPretManopera.Click
        IndexarePreturiManopera(tipIndexarePret.Calculat)
    End Sub

End Class
