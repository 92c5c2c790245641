' Adds new child structures (general estimates, reporting folders, comparatives, measurement
' lists, estimates, equipment lists, templates) under the node chosen in the investments tree or
' grid, and runs template-related copy and option-propagation actions. Each Adaugare_* routine
' resolves the parent code, picks a level and a name prototype, and hands off to
' AdaugareStructuraNouaDB. That routine caps the count at 30, works out payment-statement dates
' when needed and calls AdaugareStructuraNouaDB_Efectiv once per item. That function writes each
' item in its own SQL transaction and returns the new Structura code, which AddStructuraNouaTree
' loads into the shared _dtTree table before the grid is refreshed once at the end.
Option Compare Text

Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office
Imports GarneTo.Utilitare
Imports GarneTo.PMClase
Imports GarneTo.ComparativInvestitii
Imports GarneTo.DataSourceComponents
Imports GarneTo.DevizGeneral


Partial Public Class frmInvestitii_2011
    Inherits Form

#Region "Adaugare elemente"

#Region "Deviz general"
    ''' <summary>
    ''' Asks for a general-estimate template and adds nr copies of it under the resolved parent;
    ''' nothing is added unless the selection dialog is confirmed with OK.
    ''' </summary>
    Private Sub Adaugare_DevizGeneral(ByVal nr As Long)

        Dim dataSourceTreeView As dataSourceTreeView = _
            CType(trvInvestitii, dataSourceTreeView)
        ' The parent defaults to the node selected in the tree; the cast assumes trvInvestitii is
        ' a dataSourceTreeView that has a selected node.
        Dim codParinte As Long = dataSourceTreeView.SelectedDataSourceNode.codNod

        ' When the structure grid is the last selected control, its current row wins over the tree
        ' selection, so the new item goes under the row chosen in the grid.
        If _controlSelectat Is dgvInvestitiiStructura Then
            Dim treeNod As DSDateGrid.TreeViewSourceRow = _
                CType(CType(CType(dgvInvestitiiStructura, DataGridViewExport).CurrentRow.DataBoundItem, _
                DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            codParinte = treeNod.codNod
        End If

        ' The dialog is opened in add-new mode with the parent code; after OK its list's
        ' SelectedValue is taken as the template code.
        Dim frmSelectieEditare As New frmSelectieEditare(moduriEditare.addNou, False, codParinte)
        frmSelectieEditare.Text = "Adaugare deviz general"

        If frmSelectieEditare.ShowDialog() = DialogResult.OK Then
            Dim codSablonDevizGeneral As Long = CLng(frmSelectieEditare.lstSelectie.SelectedValue)
            ' The name is the template's Denumire with "Sablon" replaced by "conf.", e.g. "Sablon
            ' drumuri" becomes "DG conf. drumuri"; String.Replace is case-sensitive, so a
            ' lower-case "sablon" is kept.
            Dim denumireDevizGeneral As String = "DG " & utilDB.executeScalar( _
                "SELECT Denumire FROM SablonDevizGeneral WHERE codSablonDevizGeneral=" & _
                codSablonDevizGeneral).ToString().Replace("Sablon", "conf.")
            ' The template code is the one argument that differs from the other add routines;
            ' AdaugareStructuraNouaDB_Efectiv hands it to UtilDG for the sablonDevizGeneral level.
            AdaugareStructuraNouaDB(denumireDevizGeneral, "devize generale", codParinte, _
                                    enum_NivelStructuri.sablonDevizGeneral, getTipColectie(), _
                                    nr, True, True, codSablonDevizGeneral, False)
        End If
    End Sub
#End Region

#Region "Dosar raportare"
    ''' <summary>
    ''' Adds nr reporting folders under the resolved parent, with both the level and the name
    ''' depending on context.
    ''' </summary>
    Private Sub Adaugare_DosarRaportare(ByVal nr As Long)

        Dim dataSourceTreeView As dataSourceTreeView = _
            CType(trvInvestitii, dataSourceTreeView)
        Dim codParinte As Long = dataSourceTreeView.SelectedDataSourceNode.codNod

        If _controlSelectat Is dgvInvestitiiStructura Then
            Dim treeNod As DSDateGrid.TreeViewSourceRow = _
                CType(CType(CType(dgvInvestitiiStructura, DataGridViewExport).CurrentRow.DataBoundItem, _
                DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            codParinte = treeNod.codNod
        End If

        Dim nivel As enum_NivelStructuri
        ' The parent's level is read from the in-memory tree table, so the parent must already be
        ' loaded in _dtTree.
        Dim nivelParinte As Long = _dtTree.FindBycodNod(codParinte).Nivel
        ' Under a DecontInvestitie parent the folder is stored as dosarAntemasuratori, anywhere
        ' else as dosarRaportare; AdaugareStructuraNouaDB_Efectiv handles both levels through the
        ' same helper.
        If nivelParinte = enum_NivelStructuri.DecontInvestitie Then
            nivel = enum_NivelStructuri.dosarAntemasuratori
        Else
            nivel = enum_NivelStructuri.dosarRaportare
        End If
        Dim numeDosar As String = "Dosar raportare"
        ' The name prototype follows the window's collection type, e.g. a decontare collection
        ' gives "Dosar decontare"; the Case Else repeats the default set just above.
        Select Case getTipColectie()
            Case enum_tipuriColectii.antemasuratoare : numeDosar = "Dosar antemasuratoare"
            Case enum_tipuriColectii.ofertare : numeDosar = "Dosar ofertare"
            Case enum_tipuriColectii.decontare : numeDosar = "Dosar decontare"
            Case Else : numeDosar = "Dosar raportare"
        End Select

        AdaugareStructuraNouaDB(numeDosar, "dosare de raportare", codParinte, nivel, _
                                getTipColectie(), nr, True, True, 0, False)
    End Sub
#End Region

#Region "Comparativ"
    ''' <summary>
    ''' Adds nr investment comparatives under the resolved parent, using the fixed prototype
    ''' "Comparativ Investitii".
    ''' </summary>
    Private Sub Adaugare_ComparativInvestitii(ByVal nr As Long)

        Dim dataSourceTreeView As dataSourceTreeView = _
            CType(trvInvestitii, dataSourceTreeView)
        Dim codParinte As Long = dataSourceTreeView.SelectedDataSourceNode.codNod

        If _controlSelectat Is dgvInvestitiiStructura Then
            Dim treeNod As DSDateGrid.TreeViewSourceRow = _
                CType(CType(CType(dgvInvestitiiStructura, DataGridViewExport).CurrentRow.DataBoundItem, _
                DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            codParinte = treeNod.codNod
        End If

        AdaugareStructuraNouaDB("Comparativ Investitii", "comparative de investitii", codParinte, _
                                enum_NivelStructuri.comparativeInvestitii, getTipColectie(), _
                                nr, True, True, 0, False)

    End Sub
#End Region

#Region "Antemasuratoare"
    ''' <summary>
    ''' Adds nr measurement lists under the resolved parent; this level selects the addDevizNou call
    ''' whose first flag is False in AdaugareStructuraNouaDB_Efectiv.
    ''' </summary>
    Private Sub Adaugare_Antemasuratoare(ByVal nr As Long)

        Dim dataSourceTreeView As dataSourceTreeView = _
            DirectCast(trvInvestitii, dataSourceTreeView)
        Dim codParinte As Long = dataSourceTreeView.SelectedDataSourceNode.codNod

        If _controlSelectat Is dgvInvestitiiStructura Then
            Dim treeNod As DSDateGrid.TreeViewSourceRow = _
                CType(CType(CType(dgvInvestitiiStructura, DataGridViewExport).CurrentRow.DataBoundItem, _
                DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            codParinte = treeNod.codNod
        End If

        AdaugareStructuraNouaDB("Antemasuratoare", "antemasuratori", codParinte, _
                                enum_NivelStructuri.antemasuratoare, getTipColectie(), _
                                nr, True, True, 0, False)
    End Sub
#End Region

#Region "Deviz"
    ''' <summary>
    ''' Adds nr estimates under the resolved parent; the deviz level selects addDevizNou with all
    ''' three trailing flags set to True.
    ''' </summary>
    Private Sub Adaugare_Devize(ByVal nr As Long)

        Dim dataSourceTreeView As dataSourceTreeView = _
            CType(trvInvestitii, dataSourceTreeView)
        Dim codParinte As Long = dataSourceTreeView.SelectedDataSourceNode.codNod

        If _controlSelectat Is dgvInvestitiiStructura Then
            Dim treeNod As DSDateGrid.TreeViewSourceRow = _
                CType(CType(CType(dgvInvestitiiStructura, DataGridViewExport).CurrentRow.DataBoundItem, _
                DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            codParinte = treeNod.codNod
        End If

        AdaugareStructuraNouaDB("Deviz", "devize", codParinte, _
                                enum_NivelStructuri.deviz, getTipColectie(), _
                                nr, True, True, 0, False)

    End Sub
#End Region

#Region "Lista echipamente"
    ''' <summary>
    ''' Adds nr equipment lists; they use the level bazaPret_judet_cheltuieli_sablonDeviz, which
    ''' AdaugareStructuraNouaDB_Efectiv maps to addListaEchipamenteNouaCodStructura.
    ''' </summary>
    Private Sub Adaugare_ListaEchipamente(ByVal nr As Long)

        Dim dataSourceTreeView As dataSourceTreeView = _
            CType(trvInvestitii, dataSourceTreeView)
        Dim codParinte As Long = dataSourceTreeView.SelectedDataSourceNode.codNod

        If _controlSelectat Is dgvInvestitiiStructura Then
            Dim treeNod As DSDateGrid.TreeViewSourceRow = _
                CType(CType(CType(dgvInvestitiiStructura, DataGridViewExport).CurrentRow.DataBoundItem, _
                DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            codParinte = treeNod.codNod
        End If

        AdaugareStructuraNouaDB("Lista echipamente", "liste de echipamente", codParinte, _
                                enum_NivelStructuri.bazaPret_judet_cheltuieli_sablonDeviz, getTipColectie(), _
                                nr, True, True, 0, False)

    End Sub
#End Region

#Region "Sablon"
    ''' <summary>
    ''' Adds nr project templates under the resolved parent; despite the Click suffix it takes a
    ''' count, not event arguments.
    ''' </summary>
    Private Sub Adaugare_Sablon_Click(ByVal nr As Long)

        Dim dataSourceTreeView As dataSourceTreeView = _
            CType(trvInvestitii, dataSourceTreeView)
        Dim codParinte As Long = dataSourceTreeView.SelectedDataSourceNode.codNod

        If _controlSelectat Is dgvInvestitiiStructura Then
            Dim treeNod As DSDateGrid.TreeViewSourceRow = _
                CType(CType(CType(dgvInvestitiiStructura, DataGridViewExport).CurrentRow.DataBoundItem, _
                DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            codParinte = treeNod.codNod
        End If

        AdaugareStructuraNouaDB("Sablon", "sabloane", codParinte, _
                                enum_NivelStructuri.sablon, getTipColectie(), _
                                nr, True, True, 0, False)

    End Sub
#End Region

    ''' <summary>
    ''' Shared driver for all add routines: validates the count, prepares payment-statement dates
    ''' for decontare collections, creates NrAdaugari items one by one and updates the tree and
    ''' grid. fill_Tree and fill_Grid switch the UI refresh on or off, and SelectareNodTree decides
    ''' whether each new node is selected, so the last one ends selected.
    ''' </summary>
    Private Sub AdaugareStructuraNouaDB( _
        ByVal prototipDenumire As String, _
        ByVal denumireArticulataMessagebox As String, _
        ByVal codParinte As Long, _
        ByVal nivel As Long, _
        ByVal tipColectie As enum_tipuriColectii, _
        ByVal NrAdaugari As Long, _
        ByVal fill_Tree As Boolean, _
        ByVal fill_Grid As Boolean, _
        ByVal codSablonDevizGeneral As Long, _
        ByVal SelectareNodTree As Boolean)

        ' Requests above 30 are rejected rather than trimmed: for 45 nothing is added and the
        ' message tells the user to add them in batches of 30.
        If NrAdaugari > 30 Then

            MessageBox.Show("Nu se pot adauga mai mult de 30 de " & _
                            denumireArticulataMessagebox & "." & _
                            ControlChars.NewLine & _
                            "Daca totusi doriti adaugarea a " & NrAdaugari & _
                            " de " & denumireArticulataMessagebox & _
                            " va trebui sa le adaugati repetat cate 30", _
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ' The context menu is closed before leaving, as at the normal end of the method.
            cmsInvestitii.Close()
            Exit Sub
        End If

        Dim codStructuraNewRow As Long
        Dim notificareAdaugariEfectuate As Boolean = False

        ' Default date for items that are not payment statements; it is passed to
        ' AdaugareStructuraNouaDB_Efectiv for every item.
        Dim DataSPCurenta As Date = Today.AddDays(-1)
        ' Step added to DataSPCurenta at the start of each date search in the add loop; it stays 0
        ' unless the payment-statement branch below runs.
        Dim iDateAvailale As Integer = 0
        ' Payment statements (DecontInvestitie under a decontare collection) each get a date,
        ' proposed from the latest existing statement of the same parent.
        If tipColectie = enum_tipuriColectii.decontare And nivel = enum_NivelStructuri.DecontInvestitie Then

            Dim frmDateTimePicker As New frmDateTimePicker()
            frmDateTimePicker.Text = "Data situatie plata"
            frmDateTimePicker.lblExplicatii.Text = "Alegeti data situatiei de plata"

            ' Reads the dates of all existing payment statements that are siblings of the new one.
            Dim comandaSQL As String = "SELECT Data FROM Structura WHERE codParinte=" _
                & codParinte & " AND Nivel=" & enum_NivelStructuri.DecontInvestitie
            Dim dt As New DataTable
            Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim cmm As New SqlCommand(comandaSQL, cn)
            cmm.CommandTimeout = cn.ConnectionTimeout
            Dim da As New SqlDataAdapter(cmm)
            cn.Open()
            da.Fill(dt)
            da.Dispose()
            cn.Close()

            ' The proposal is the day after the latest sibling statement, but not earlier than
            ' today; with no siblings Today-1 is passed as the fallback, which then becomes today.
            ' E.g. last statement on the 10th: if today is the 5th the proposal is the 11th, if
            ' today is the 20th it is the 20th.
            DataSPCurenta = Optim.getDateValue(dt.Compute("MAX(Data)", String.Empty), Today.AddDays(-1))
            DataSPCurenta = DataSPCurenta.AddDays(1)
            If DataSPCurenta < Today Then
                DataSPCurenta = Today
            End If

            frmDateTimePicker.dtpData.Value = DataSPCurenta.Date

            ' Runs once: iDateAvailale is set to 1 at its end, which ends the loop.
            Do
                ' Only a single addition shows the date picker; for several additions the proposed
                ' date is used without asking. Cancelling the picker leaves the method with
                ' nothing added.
                If NrAdaugari = 1 Then
                    If frmDateTimePicker.ShowDialog <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                End If

                DataSPCurenta = frmDateTimePicker.dtpData.Value.Date

                Dim comandaSQL_CautaSP As String = _
                   "   SELECT COUNT(codStructura)   FROM Structura    WHERE codParinte=" & codParinte & _
                   "       AND Nivel=" & enum_NivelStructuri.DecontInvestitie & _
                   "       AND Data = " & Optim.DataInString(DataSPCurenta)

                ' A count above 0 means a sibling statement already has this date; the user may
                ' still go on, and Cancel leaves with nothing added.
                Dim iSPExistenta As Long = Optim.getLongValue(utilDB.executeScalar(comandaSQL_CautaSP))
                If iSPExistenta > 0 Then
                    Dim hotarare = MessageBox.Show("Exista deja o situatie de plata la data selectata. " & vbCrLf & _
                                       "Totusi puteti crea inca o situatie de plata la aceasta data in situatii speciale. " & vbCrLf & _
                                       "Continuati cu crearea situatiei de plata?", _
                                       "Atentie", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                    If hotarare = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                End If


                ' la sfarsit decrementeaza DataSPCurenta cu o zi


                DataSPCurenta = DataSPCurenta.AddDays(-1)
                ' The day was taken back by one just above, so the first +iDateAvailale step in
                ' the add loop lands again on the chosen date.
                iDateAvailale = 1
            Loop While iDateAvailale <> 1

        End If

        ' Each iteration creates one item in its own transaction; an exception ends the loop and
        ' the method, while items already committed stay in the database.
        For i As Long = 1 To NrAdaugari
            Dim DenumireAdaugare As String = prototipDenumire
            ' orice adaugare de situatie de plata poate sa se faca si pe zile anterioare inclusive 
            ' cele anterioare ultimei situatii de plata
            If tipColectie = enum_tipuriColectii.decontare And nivel = enum_NivelStructuri.DecontInvestitie Then
                ' cauta in baza de date existenta situatiilor de plata la data aleasa

                Do
                    ' Moves one day forward per pass (iDateAvailale is 1 here), so the first pass
                    ' restores the chosen date and each later item starts searching the day after
                    ' the previous item's date.
                    DataSPCurenta = DataSPCurenta.AddDays(iDateAvailale)

                    If NrAdaugari = 1 Then ' daca se adauga o singura situatie de plata merge la data implicit propusa
                        Exit Do
                    End If

                    ' For several additions, days that already hold a sibling statement are
                    ' skipped: with the 10th chosen and the 10th and 11th taken, the first item
                    ' gets the 12th and the next search starts from the 13th.
                    Dim comandaSQL_CautaSP As String = _
                       "   SELECT COUNT(codStructura)   FROM Structura    WHERE codParinte=" & codParinte & _
                       "       AND Nivel=" & enum_NivelStructuri.DecontInvestitie & _
                       "       AND Data = " & Optim.DataInString(DataSPCurenta)

                    Dim iSPExistenta As Long = Optim.getLongValue(utilDB.executeScalar(comandaSQL_CautaSP))

                    If iSPExistenta = 0 Then Exit Do  ' o data libera in calendar

                Loop

                ' The date is appended after " - " in dd/MM/yyyy form, and
                ' getDenumireStructuraNoua then checks uniqueness on that full name.
                DenumireAdaugare &= " - " & getDataFormatataDenumireSP(DataSPCurenta)
            End If

            ' DataSPCurenta is passed for every level, but only the Case Else path of
            ' AdaugareStructuraNouaDB_Efectiv forwards it.
            codStructuraNewRow = AdaugareStructuraNouaDB_Efectiv(DenumireAdaugare, _
                                  codParinte, nivel, tipColectie, codSablonDevizGeneral, DataSPCurenta)

            ' A Long used as a condition is true when non-zero, so any returned code other than 0
            ' counts as an addition.
            If codStructuraNewRow Then notificareAdaugariEfectuate = True

            If fill_Tree Then
                If codStructuraNewRow Then
                    ' The parent node is expanded before and after inserting the child, except
                    ' when the parent is the tree's top-level parent code; this assumes getNod
                    ' finds the parent node.
                    If codParinte <> CType(trvInvestitii, dataSourceTreeView).codParinteTop Then
                        CType(CType(trvInvestitii, dataSourceTreeView). _
                        getNod(codParinte), TreeNode).Expand()
                    End If
                    AddStructuraNouaTree(codStructuraNewRow, SelectareNodTree)
                    If codParinte <> CType(trvInvestitii, dataSourceTreeView).codParinteTop Then
                        CType(CType(trvInvestitii, dataSourceTreeView). _
                        getNod(codParinte), TreeNode).Expand()
                    End If
                End If
            End If

        Next

        If fill_Grid Then
            If notificareAdaugariEfectuate Then
                ' The grid is reloaded once after the loop, and only if at least one item returned
                ' a non-zero code.
                FillGridStructura(True)
            End If

        End If

        cmsInvestitii.Close()

    End Sub

    ''' <summary>
    ''' Formats the payment-statement date used in names; in .NET custom formats "/" is the current
    ''' culture's date separator, so the output need not contain slashes.
    ''' </summary>
    Private Shared Function getDataFormatataDenumireSP(ByVal data As Date) As String
        Return Format(data, "dd/MM/yyyy")
    End Function

    ''' <summary>
    ''' Creates one structure of the given level in a single transaction and returns its Structura
    ''' code. The unique name is computed first on the same command, then the level selects the
    ''' helper; where a helper returns another table's code, the Structura code is read back from
    ''' that table inside the transaction. On any exception a rollback is attempted, its own errors
    ''' are ignored and the original exception is rethrown; the connection is closed in every case.
    ''' </summary>
    Private Shared Function AdaugareStructuraNouaDB_Efectiv(ByVal prototipDenumire As String, _
                                                            ByVal codParinte As Long, _
                                                            ByVal nivel As Long, _
                                                            ByVal tipColectie As enum_tipuriColectii, _
                                                            ByVal codSablonDevizGeneral As Long, _
                                                            ByVal Data As Date) As Long

        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim resultCodStructura As Long
        Dim denumireInvestitie As String
        cn.Open()

        Dim trans As SqlTransaction = cn.BeginTransaction
        Try
        Dim cmm As New SqlCommand("", cn, trans)
        cmm.CommandTimeout = cn.ConnectionTimeout

        ' Passing 0 as codStructura means no existing row is left out of the name check.
        denumireInvestitie = getDenumireStructuraNoua(cmm, codParinte, 0, prototipDenumire)

        Select Case nivel

            Case enum_NivelStructuri.antemasuratoare

                ' Both estimate kinds go through addDevizNou and differ only in its boolean flags;
                ' it returns a Deviz code, so the Structura code is looked up in Deviz.
                Dim codInvestitie As Long = UtilInv.addDevizNou(codParinte, denumireInvestitie, cn, trans, False, True, False)
                resultCodStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & _
                                                                          codInvestitie, cn, trans))
            Case enum_NivelStructuri.deviz

                Dim codInvestitie As Long = UtilInv.addDevizNou(codParinte, denumireInvestitie, cn, trans, True, True, True)
                resultCodStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & _
                                                                          codInvestitie, cn, trans))

            Case enum_NivelStructuri.bazaPret_judet_cheltuieli_sablonDeviz

                ' This helper returns the Structura code directly, so no lookup follows.
                resultCodStructura = UtilInv.addListaEchipamenteNouaCodStructura(codParinte, _
                                                            denumireInvestitie, tipColectie, cn, trans, True)

            Case enum_NivelStructuri.dosarRaportare, enum_NivelStructuri.dosarAntemasuratori

                ' resultCodStructura is also passed to the helper; whatever it holds afterwards is
                ' replaced by the lookup in DosarRaportare.
                Dim codInvestitie As Long = UtilInv.addDosarRaportareNou(codParinte, denumireInvestitie, _
                    cn, trans, CType(nivel, enum_NivelStructuri), True, resultCodStructura)
                resultCodStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM DosarRaportare WHERE codDosarRaportare=" & _
                                                                         codInvestitie, cn, trans))
            Case enum_NivelStructuri.bazaPret_an

                ' The new price base is read back through the Deviz table, as the estimates are.
                Dim codInvestitie As Long = UtilInv.addBazaPretNoua_2011(codParinte, denumireInvestitie, cn, trans, True)
                resultCodStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & _
                                                                           codInvestitie, cn, trans))
            Case enum_NivelStructuri.sablonDevizGeneral, enum_NivelStructuri.devizGeneral

                ' Attaches the chosen template to the parent; this call receives neither the
                ' connection nor the transaction opened here.
                resultCodStructura = UtilDG.ataseazaSablonLaInvestitie(codParinte, _
                                          codSablonDevizGeneral, denumireInvestitie)

            Case enum_NivelStructuri.comparativeInvestitii

                ' Same pattern as the reporting folders: the returned comparative code is used to
                ' read codStructura from ComparativInvestitii.
                Dim codInvestitie As Long = UtilInv.addComparativInvestitiiNou( _
                                            codParinte, denumireInvestitie, cn, trans, True, _
                                            resultCodStructura)
                resultCodStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM ComparativInvestitii WHERE codComparativ=" & _
                                                                         codInvestitie, cn, trans))

            Case enum_NivelStructuri.sablon

                ' A template is a Structura row with level 1006 dated today, a SablonDevizGeneral
                ' row pointing to it, and a first chapter added below.
                Dim codStructuraSablonNoua As Long = _
                    UtilInv.AddStructuraNoua(codParinte, 1006, denumireInvestitie, False, cn, trans, 0, True, Today)
                ' The new template code comes from clsGetCod on the same transaction;
                ' clsGetCod.SalvareCod is called only after the inserts.
                Dim codSablonNou As Long = New clsGetCod("SablonDevizGeneral", "codSablonDevizGeneral", _
                    cn, trans).getCod
                ' Single quotes in the name are doubled so the string literal stays valid SQL.
                Dim commSQL As String = "INSERT INTO SablonDevizGeneral (codSablonDevizGeneral,Denumire, codStructura)" & vbCrLf & _
                       "VALUES (" & codSablonNou & ", '" & denumireInvestitie.Replace("'", "''") & "', " & _
                        codStructuraSablonNoua & ")"
                utilDB.executeNonQuery(commSQL, cn, trans)

                ' adaugare automata paragraf
                frmSabloaneDevizGeneral.adaugareCapitol(codSablonNou, _
                      CoduriParintiDevizGeneral.codParinteCapMari, "Capitol", "1", _
                      cn, trans, 1)
                clsGetCod.SalvareCod()

                ' Returns the Structura code rather than the template code, so the tree can load
                ' the new node.
                resultCodStructura = codStructuraSablonNoua

            Case Else
                ' Every other level becomes a plain Structura row; this is the only path that uses
                ' the Data argument.
                resultCodStructura = UtilInv.AddStructuraNoua(codParinte, nivel, denumireInvestitie, False, cn, trans, tipColectie, True, Data)
        End Select

        trans.Commit()
        Catch
            Try
                trans.Rollback()
            Catch
            End Try
            Throw
        Finally
            cn.Close()
        End Try

        Return resultCodStructura
    End Function

    ''' <summary>
    ''' Returns the prototype, or the prototype plus " (n)" for the smallest n from 2 upward whose
    ''' name is not yet used under the same parent. E.g. with "Deviz" and "Deviz (2)" present the
    ''' result is "Deviz (3)"; with "Deviz" and "Deviz (3)" present it is "Deviz (2)". Row
    ''' codStructura is left out of the check.
    ''' </summary>
    Private Shared Function getDenumireStructuraNoua( _
    ByRef cmm As SqlCommand, _
    ByVal codParinte As Long, _
    ByVal codStructura As Long, _
    ByVal prototip As String) As String
        Dim denumireNewRow As String
        Dim pcEntry As Integer
        Dim tipColectie As Long

        denumireNewRow = prototip
        pcEntry = 1
        Dim andWhere As String = ""
        If codParinte = 0 Then
            ' Root-level names (codParinte 0) only need to be unique within one collection type,
            ' which is read from row codStructura.
            tipColectie = Optim.getLongValue(utilDB.executeScalar("SELECT TipColectie FROM Structura WHERE codStructura=" & codStructura, cmm))
            andWhere = " AND TipColectie=" & tipColectie
        End If
        Do While Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(codStructura) FROM Structura WHERE codParinte=" & _
            codParinte & " AND Denumire='" & denumireNewRow.Replace("'", "''") & "' " & _
            "AND codStructura<>" & codStructura & andWhere, cmm)) <> 0

            pcEntry += 1
            denumireNewRow = prototip & " (" & pcEntry & ")"
        Loop

        Return denumireNewRow
    End Function

    ''' <summary>
    ''' Loads structure codStructura and, recursively, its descendants from the database into
    ''' _dtTree, replacing any copy already there. Each level issues its own query for the node and
    ''' its direct children; the node is added only when its parent is already in _dtTree, and its
    ''' children are loaded only if the node was added. Recursive calls pass False, so only the top
    ''' call can select a node.
    ''' </summary>
    Public Sub AddStructuraNouaTree(ByVal codStructura As Long, ByVal selectareNod As Boolean)
        Dim dtNodParinte As New DSDate.TreeViewSourceDataTable

        Dim sql As String = UtilInv_2011.getSQLSFillInvestitiiTree_2011(True, _tipFereastra, _
                                                          True, False, "", True, True, True, True)

        Dim da As New SqlDataAdapter("", utilDB.dataBaseConnectionString)
        ' The tree query is wrapped as a subquery, so one round trip returns the node row plus its
        ' direct children.
        da.SelectCommand.CommandText = "SELECT * FROM (" & sql & ") AS trv WHERE codNod=" & codStructura & " OR codParinte=" & codStructura
        da.Fill(dtNodParinte)

        Dim adaugatCelPutinUnNod As Boolean = False
        For Each structura As DSDate.TreeViewSourceRow In dtNodParinte.Select("codNod=" & codStructura)
            ' A node whose parent is not in the tree is skipped, and with it its whole subtree.
            If Not _dtTree.FindBycodNod(structura.codParinte) Is Nothing Then
                If Not _dtTree.FindBycodNod(CLng(structura.Item("codNod"))) Is Nothing Then
                    ' An existing row with the same codNod is deleted first, so the fresh data
                    ' replaces it without a key clash.
                    _dtTree.FindBycodNod(CLng(structura.Item("codNod"))).Delete()
                End If
                Dim rowTree As DSDate.TreeViewSourceRow = _dtTree.NewTreeViewSourceRow
                ' Copies values by column name, so every column of the query must also exist in
                ' _dtTree.
                For Each columnTree As DataColumn In dtNodParinte.Columns
                    rowTree.Item(columnTree.ColumnName) = structura.Item(columnTree.ColumnName)
                Next
                _dtTree.AddTreeViewSourceRow(rowTree)
                adaugatCelPutinUnNod = True
            End If
        Next

        If adaugatCelPutinUnNod Then 'Daca s-a adaugat ceva in TreeView adaugam si toti fii recursiv
            For Each structura As DSDate.TreeViewSourceRow In dtNodParinte.Select("codParinte=" & codStructura)
                AddStructuraNouaTree(structura.codNod, False)
            Next
            If selectareNod Then CType(trvInvestitii, dataSourceTreeView).selectNod(codStructura, True)
        End If
    End Sub
#End Region

#Region "Lucrul cu sabloanele de proiect"
    ''' <summary>
    ''' Pastes the template whose code is stored in the menu item's Tag under the selected tree
    ''' node, by filling the copy buffer, the target parent level and the source type before calling
    ''' the paste handler.
    ''' </summary>
    Private Sub Adaugare_Sablon_NumeSablon(ByRef sablon As ToolStripMenuItem)

        ' Cleared first so that only this template is pasted.
        _coduri_Copy.Clear()

        Dim dataSource As DSDate.TreeViewSourceRow = CType(trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.DataSource
        _coduri_Copy.Add(Optim.getLongValue(sablon.Tag))
        _nivelParintePaste = dataSource.Nivel
        _tipSursaCopiere = _tipFereastra

        Handler_tsmiPaste_Click()
    End Sub

    ''' <summary>
    ''' Saves the selected investment as a project template by copying it, as a background paste,
    ''' under a fixed parent chosen by window type.
    ''' </summary>
    Private Sub SabloneProiect_SalvareCa()

        _coduri_Copy.Clear()
        _coduri_Copy.Add(Optim.getLongValue(CType(trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.codNod))

        _tipSursaCopiere = _tipFereastra
        _tipDestinatieLipire = _tipFereastra

        ' The template parent depends on the window type; for any other window type
        ' _codStructura_ParinteNou keeps whatever value it already had.
        Select Case _tipFereastra
            Case enum_TipFereastraInvestitii.structuraZeroPreliminarii
                _codStructura_ParinteNou = 13
            Case enum_TipFereastraInvestitii.structuraPropunereTemaProiectare
                _codStructura_ParinteNou = 12
        End Select

        executaTransferInvestitieInSablon( _
            Optim.getLongValue(CType(trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.codNod))

    End Sub

    ''' <summary>
    ''' Starts copying structure cod under _codStructura_ParinteNou on the bgwPaste worker and locks
    ''' the form while the copy runs.
    ''' </summary>
    Private Sub executaTransferInvestitieInSablon(ByVal cod As Long)

        Dim transferData As New clsPasteStructura(0, cod, _codStructura_ParinteNou, _
              clsPasteStructura.tipPaste.paste, True)

        ' inceput copiere

        _dtProgress = New DSDate.ProgressBarSourceDataTable

        ' Two progress rows, one for estimates and one for structures, are bound to the multi
        ' progress bar before the worker starts.
        _dtProgress.AddProgressBarSourceRow(1, _
                                            20, "Deviz", 170, 0, 0, 200, "Green", "Silver")
        _dtProgress.AddProgressBarSourceRow(2, _
                                            20, "Structura", 170, 0, 0, 200, "Green", "Silver")

        CType(mpbInvestitii, MultiProgressBar).dataSource = _dtProgress
        mpbInvestitii.Visible = True
        ' All top-level controls are disabled; this method does not re-enable them.
        For Each ctl As Control In Me.Controls
            ctl.Enabled = False
        Next

        ' RunWorkerAsync throws if bgwPaste is already busy, so a second start before the first
        ' copy ends fails.
        bgwPaste.RunWorkerAsync(transferData)
    End Sub

    ''' <summary>
    ''' Lets the user pick an investment and copies its reporting options onto the selected node,
    ''' but only when that node's level is 100; for any other level a confirmed choice does nothing.
    ''' </summary>
    Private Sub SabloneProiect_PreluareParametriiRaportare()

        Dim dataSource As DSDate.TreeViewSourceRow = CType(trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.DataSource
        Dim frmSablonesCuInvestitii As New frmAtasareOptiuniDinSabloane(_dtTree, _tipFereastra)
        If frmSablonesCuInvestitii.ShowDialog = DialogResult.OK Then

            Dim codInvestitie As Long = frmSablonesCuInvestitii.codInvestitieSelectat
            If dataSource.Nivel = 100 Then

                ExecutaPropagareOptiuniRaportare(dataSource.codNod, codInvestitie)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the reporting options, copying the "Antet" parameter group through
    ''' ExecutaPropagareParametri.
    ''' </summary>
    Private Sub SabloneProiect_PreluareParametriiAntet()

        Dim dataSource As DSDate.TreeViewSourceRow = CType(trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.DataSource
        Dim frmSablonesCuInvestitii As New frmAtasareOptiuniDinSabloane(_dtTree, _tipFereastra)
        If frmSablonesCuInvestitii.ShowDialog = DialogResult.OK Then

            Dim codInvestitie As Long = frmSablonesCuInvestitii.codInvestitieSelectat
            If dataSource.Nivel = 100 Then

                ExecutaPropagareParametri("Antet", dataSource.codNod, codInvestitie)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow again, copying the "Diverse" parameter group.
    ''' </summary>
    Private Sub SabloneProiect_PreluareParametriiDiversi()

        Dim dataSource As DSDate.TreeViewSourceRow = CType(trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.DataSource
        Dim frmSablonesCuInvestitii As New frmAtasareOptiuniDinSabloane(_dtTree, _tipFereastra)
        If frmSablonesCuInvestitii.ShowDialog = DialogResult.OK Then

            Dim codInvestitie As Long = frmSablonesCuInvestitii.codInvestitieSelectat
            If dataSource.Nivel = 100 Then

                ExecutaPropagareParametri("Diverse", dataSource.codNod, codInvestitie)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces the reporting-option links of codStructura with those of codNodPropagare inside one
    ''' transaction: the target's rows are deleted, then DuplicareLiniiTabel duplicates the source
    ''' rows on column codStructura into the target.
    ''' </summary>
    Private Sub ExecutaPropagareOptiuniRaportare(ByVal codStructura As Long, ByVal codNodPropagare As Long)

        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim result
        cn.Open()

        Dim trans As SqlTransaction = cn.BeginTransaction
        ' stergere linii existente din Link_OptiuniRaportare_Structura
        Try
            Dim commStr As String
            ' Deleting first keeps the target from ending up with both its old links and the
            ' copied ones.
            commStr = "DELETE FROM Link_OptiuniRaportare_Structura WHERE codStructura=" & codStructura

            result = utilDB.executeNonQuery(commStr, cn, trans)

            ' copiere din codNodPropagare in codStructura
            Optim.DuplicareLiniiTabel(cn, trans, "Link_OptiuniRaportare_Structura", _
                                      "codStructura", codNodPropagare, codStructura, "", 0)

            trans.Commit()
        Finally
            ' The Finally block attempts a rollback on every exit; after a successful commit there
            ' is nothing left to undo and any exception from the attempt is swallowed. Errors from
            ' the delete or the copy are not caught here and propagate after the rollback.
            Try
                trans.Rollback()
            Catch ex As Exception
            End Try
            cn.Close()
        End Try

    End Sub

#End Region

End Class
