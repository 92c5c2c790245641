' Maintains the form's dictionaries tree and imports terms into a dictionary from investment
' estimates. The tree has a root at level 0, dictionaries at level 1 whose Tag holds codDictionar,
' and resource categories at level 2 whose Tag holds an enum_TipResursaSelectat value. Selection
' handlers turn a node's position into a row filter on _dtTermeni, and context-menu handlers add,
' rename or delete dictionaries. Term import runs on a BackgroundWorker: the menu handler stores
' the checked tree data in _dtDateResBifate, detaches the grid events and starts the worker, which
' gathers symbols from the database and inserts the missing ones through preiaTermen in one
' transaction; the completion handler then reattaches the events and rebinds the grid. Option
' Compare Text makes string comparisons with = in this file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports System.Data.SqlClient
Imports System.Windows.Forms.TreeNode

Partial Public Class frmDictionare
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for a dictionary, then for an investment-level structure that has a parent (codParinte
    ''' &gt; 0), and synchronises the two through utilDictionar inside one transaction. Cancelling
    ''' either list does nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmSelectDictionar As New GarneTo.Utilitare.frmSelectFromList("SELECT codDictionar, Denumire FROM dictionar", "Dictionare", "denumire", "codDictionar")
        Dim lngCodDictionar, lngCodStructura As Long

        lngCodDictionar = 0
        lngCodStructura = 0

        If frmSelectDictionar.ShowDialog = Windows.Forms.DialogResult.OK Then
            lngCodDictionar = Optim.getLongValue(frmSelectDictionar.SelectedValueMember)
            Dim frmSelectStructura As New GarneTo.Utilitare.frmSelectFromList("SELECT codStructura, Denumire FROM Structura WHERE Nivel=" & enum_NivelStructuri.Investitie & " AND codParinte > 0", "Structuri", "Denumire", "codStructura")
            If frmSelectStructura.ShowDialog = Windows.Forms.DialogResult.OK Then
                lngCodStructura = GarneTo.Utilitare.Optim.getLongValue(frmSelectStructura.SelectedValueMember)

                Dim Cnn As New SqlConnection(utilDB.dataBaseConnectionString)
                Cnn.Open()
                Dim tranDeviz As SqlTransaction
                tranDeviz = Cnn.BeginTransaction

                Try
                    utilDictionar.sincronizareDictionarStructura(lngCodStructura, lngCodDictionar, True, Cnn, tranDeviz)

                    tranDeviz.Commit()
                Finally
                    ' After a successful Commit, Rollback throws and the empty Catch swallows it.
                    ' If the synchronisation threw, Rollback undoes its work, and the exception
                    ' still propagates once the connection is closed.
                    Try
                        tranDeviz.Rollback()
                    Catch

                    End Try
                    Cnn.Close()
                End Try
            End If
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Builds a DataView row filter from the selected node's level. Example: a level 1 node with
    ''' Tag 5 gives "codDictionar = 5", and a level 2 node under it gives "codDictionar = 5 AND Tip
    ''' = n", where n is the numeric value of the category's enum Tag. Level 0 matches only code -1,
    ''' and any deeper level returns an empty string, which removes the filter. A node must be
    ''' selected.
    ''' </summary>
    Private Function creeazaFiltruDupaSelectieTree() As String
        If trvDictionare.SelectedNode.Level = 0 Then
            Return "codDictionar = -1"
        ElseIf trvDictionare.SelectedNode.Level = 1 Then
            Dim codExDictionar As Long = trvDictionare.SelectedNode.Tag
            Return "codDictionar = " & codExDictionar.ToString
        ElseIf trvDictionare.SelectedNode.Level = 2 Then
            Dim codExDictionar As Long = trvDictionare.SelectedNode.Parent.Tag
            Dim tipRes As enum_TipResursaSelectat = trvDictionare.SelectedNode.Tag
            Return "codDictionar = " & codExDictionar.ToString & " AND Tip = " & tipRes
        End If

        Return ""

    End Function
    Private Sub trvDictionare_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDictionare.AfterSelect
        ' Refilters the terms grid on every selection change, including the one made in code when
        ' a dictionary is deleted.
        _dtTermeni.DefaultView.RowFilter = creeazaFiltruDupaSelectieTree()

        filtre.Clear()
    End Sub
    ''' <summary>
    ''' Reads all existing names once, then reopens the dialog until the user enters a name not in
    ''' that list or cancels. On success it stores the dictionary and adds a node whose Tag is the
    ''' new code. That node gets six category children whose Tags are the enum values
    ''' creeazaFiltruDupaSelectieTree reads at level 2.
    ''' </summary>
    Private Sub tsmiAdaugareDictionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareDictionar.Click
        'sa se introduca doar dictionare cu denumiri diferite
        Dim strAdt As String = "SELECT Denumire FROM Dictionar"
        Dim Adt As New SqlDataAdapter(strAdt, utilDB.dataBaseConnectionString)
        Dim dt As New DataTable
        Adt.Fill(dt)

        Dim dlgAddDictionar As New DialogGeneral(enum_tipuriDialog.editText)
        dlgAddDictionar.lblModificare.Text = "Denumire dictionar"
        dlgAddDictionar.Text = "Denumire dictionar"
        Dim isValid As Boolean = False
        While isValid = False
            If dlgAddDictionar.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The name is checked after the same OptimizareStrForSql transformation used when
                ' it is saved, so the check and the stored value agree; the tree node still shows
                ' the text as typed.
                If dt.Select("denumire='" & utilDB.OptimizareStrForSql(dlgAddDictionar.txtModificare.Text, True) & "'").Length > 0 Then
                    MessageBox.Show("Introduceti alte denumire! Exista deja un dictionar cu aceasta denumire.", "Adaugare", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    isValid = False
                Else
                    isValid = True
                    Dim codDictionar As Long = adaugaDictionar(utilDB.OptimizareStrForSql(dlgAddDictionar.txtModificare.Text, True))
                    Dim tn As New TreeNode(dlgAddDictionar.txtModificare.Text)
                    tn.Tag = codDictionar
                    Dim tnNorma As New TreeNode("Norme")
                    tnNorma.Tag = enum_TipResursaSelectat.Norma
                    tn.Nodes.Add(tnNorma)

                    Dim tnNrmComp As New TreeNode("Norma compusa")
                    tnNrmComp.Tag = enum_TipResursaSelectat.NormaCompusa
                    tn.Nodes.Add(tnNrmComp)

                    Dim tnMaterial As New TreeNode("Material")
                    tnMaterial.Tag = enum_TipResursaSelectat.Material
                    tn.Nodes.Add(tnMaterial)

                    Dim tnManopera As New TreeNode("Manopera")
                    tnManopera.Tag = enum_TipResursaSelectat.Manopera
                    tn.Nodes.Add(tnManopera)

                    Dim tnUtilaj As New TreeNode("Utilaj")
                    tnUtilaj.Tag = enum_TipResursaSelectat.Utilaj
                    tn.Nodes.Add(tnUtilaj)

                    Dim tnTransport As New TreeNode("Transport")
                    tnTransport.Tag = enum_TipResursaSelectat.Transport
                    tn.Nodes.Add(tnTransport)

                    ' New dictionaries go under the first root node, which keeps them at level 1.
                    trvDictionare.Nodes(0).Nodes.Add(tn)
                End If
            Else
                isValid = True
            End If
        End While


    End Sub

    ''' <summary>
    ''' Works only on a level 1 node. The duplicate check excludes the dictionary's own code, so
    ''' confirming the unchanged name succeeds. A name held by another dictionary reopens the dialog
    ''' without a message, and cancelling leaves the name as it was.
    ''' </summary>
    Private Sub tsmiRedenumireDictionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRedenumireDictionar.Click
        If Not trvDictionare.SelectedNode Is Nothing Then
            If trvDictionare.SelectedNode.Level <> 1 Then
                Exit Sub
            End If
            Dim strAdt As String = "SELECT codDictionar, Denumire FROM Dictionar"
            Dim Adt As New SqlDataAdapter(strAdt, utilDB.dataBaseConnectionString)
            Dim dt As New DataTable
            Adt.Fill(dt)
            Dim codExDictionar As Long = trvDictionare.SelectedNode.Tag

            Dim dlgAddDictionar As New DialogGeneral(enum_tipuriDialog.editText)
            dlgAddDictionar.Text = "Modificare denumire"
            dlgAddDictionar.lblModificare.Text = "Modificare denumire"
            dlgAddDictionar.txtModificare.Text = trvDictionare.SelectedNode.Text
            Dim isValid As Boolean = False
            While isValid = False
                If dlgAddDictionar.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If dt.Select("Denumire= '" & OptimizareStrForSql(dlgAddDictionar.txtModificare.Text, True) & "' AND codDictionar<>" & codExDictionar.ToString).Length > 0 Then
                        isValid = False
                    Else
                        isValid = True
                        modificaDictionar(OptimizareStrForSql(dlgAddDictionar.txtModificare.Text, True), codExDictionar)
                        trvDictionare.SelectedNode.Text = dlgAddDictionar.txtModificare.Text
                    End If

                Else
                    isValid = True

                End If
            End While

        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected dictionary from the database, then marks its term rows in _dtTermeni as
    ''' deleted so they leave the grid without a reload.
    ''' </summary>
    Private Sub tsmiStergereDictionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereDictionar.Click
        If Not trvDictionare.SelectedNode Is Nothing Then
            If trvDictionare.SelectedNode.Level <> 1 Then
                MessageBox.Show("Trebuie sa alegeti un dictionar!")
                Exit Sub
            End If
            Dim codExDictionar As Long = trvDictionare.SelectedNode.Tag

            stergeDictionar(codExDictionar)

            Dim dtRows() As DataRow
            dtRows = _dtTermeni.Select("codDictionar = " & codExDictionar)
            For Each dr As DataRow In dtRows
                dr.Delete()
            Next

            Dim tnDeSters As TreeNode
            tnDeSters = trvDictionare.SelectedNode
            ' Selection moves to the node shown above before removal, so AfterSelect refilters the
            ' grid for a node that still exists.
            trvDictionare.SelectedNode = tnDeSters.PrevVisibleNode
            tnDeSters.Remove()
        End If
    End Sub

    ''' <summary>
    ''' A TreeView does not select a node on right-click by itself; selecting it here makes the
    ''' context menu and cmsDictionare_Opening act on the clicked node.
    ''' </summary>
    Private Sub trvDictionare_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvDictionare.NodeMouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            trvDictionare.SelectedNode = e.Node
        End If
    End Sub

    ''' <summary>
    ''' With the root or no node selected, every action is disabled. A category node (level 2)
    ''' allows only term import, and any other level, such as a dictionary, enables all three.
    ''' </summary>
    Private Sub cmsDictionare_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsDictionare.Opening
        If trvDictionare.SelectedNode Is Nothing OrElse trvDictionare.SelectedNode.Level = 0 Then
            tsmiStergereDictionar.Enabled = False
            tsmiRedenumireDictionar.Enabled = False
            PreiaTermeniToolStripMenuItem.Enabled = False
        ElseIf trvDictionare.SelectedNode.Level = 2 Then
            tsmiStergereDictionar.Enabled = False
            tsmiRedenumireDictionar.Enabled = False
            PreiaTermeniToolStripMenuItem.Enabled = True
        Else
            tsmiStergereDictionar.Enabled = True
            tsmiRedenumireDictionar.Enabled = True
            PreiaTermeniToolStripMenuItem.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Inserts one term into the per-type table for the dictionary, unless a row with the same
    ''' symbol already exists there. The type chooses the table, its id column and the column that
    ''' holds the symbol: norms and composite norms key on their symbol columns, the other types on
    ''' codEx columns. Runs on the caller's connection and transaction, so the count sees terms
    ''' inserted earlier in the same import, and nothing persists until the caller commits.
    ''' </summary>
    Private Sub preiaTermen(ByVal codDictionar As Long, ByVal Simbol As String, ByVal termen As String, ByVal tip As enum_TipResursaSelectat, _
                            ByVal cnn As SqlConnection, ByVal tran As SqlTransaction)
        Dim totalDetaliereString As String
        Dim strSql As String
        Dim cmd As New SqlCommand("", cnn, tran)

        Dim NumeTabela As String = ""
        Dim CampId As String = ""
        Dim CampCodEx As String = ""

        Select Case tip
            Case enum_TipResursaSelectat.Material
                NumeTabela = "TermeniMaterial"
                CampId = "codTermenMaterial"
                CampCodEx = "codExMaterial"
            Case enum_TipResursaSelectat.Manopera
                NumeTabela = "TermeniManopera"
                CampId = "codTermenManopera"
                CampCodEx = "codExManopera"
            Case enum_TipResursaSelectat.Utilaj
                NumeTabela = "TermeniUtilaj"
                CampId = "codTermenUtilaj"
                CampCodEx = "codExUtilaj"
            Case enum_TipResursaSelectat.Transport
                NumeTabela = "TermeniTransport"
                CampId = "codTermenTransport"
                CampCodEx = "codExTransport"
            Case enum_TipResursaSelectat.ResursDiverse
                NumeTabela = "TermeniListaResurse"
                CampId = "codTermenListaResurse"
                CampCodEx = "codExListaResurse"
            Case enum_TipResursaSelectat.Norma
                NumeTabela = "TermeniVariante"
                CampId = "codTermenVarianta"
                CampCodEx = "SimbolVarianta"
            Case enum_TipResursaSelectat.NormaCompusa
                NumeTabela = "TermeniNormaCompusa"
                CampId = "codTermenNormaCompusa"
                CampCodEx = "SimbolNormaCompusa"
        End Select


        totalDetaliereString = "SELECT COUNT(*) FROM " & NumeTabela & " WHERE coddictionar =" & _
                               codDictionar & " AND " & CampCodEx & "=@Simbol"

        cmd.CommandText = totalDetaliereString
        cmd.Parameters.AddWithValue("@Simbol", Simbol)
        Dim nrTermeni As Integer = cmd.ExecuteScalar

        If nrTermeni = 0 Then

            Dim clsID As GarneTo.Utilitare.clsGetCod = New GarneTo.Utilitare.clsGetCod(NumeTabela, CampId, cnn, tran)
            ' The new id comes from clsGetCod.getCodMax, run on the same connection and
            ' transaction.
            Dim codTermen As Long = clsID.getCodMax()

            ' The INSERT reuses the @Simbol parameter already on cmd from the count query, so only
            ' @Termen is added. Predefinit is always written as 1.
            cmd.CommandText = "INSERT INTO " & NumeTabela & "(codDictionar, " & CampCodEx & ", " & CampId & ", Denumire, Predefinit)" & vbCrLf & _
                            "VALUES (" & codDictionar.ToString & ", @Simbol, " & codTermen & ", @Termen,1)"
            cmd.Parameters.AddWithValue("@Termen", termen)
            cmd.ExecuteNonQuery()

        End If
    End Sub

    ''' <summary>
    ''' Starts an import from investment estimates into the dictionary of the selected node, or of
    ''' its parent when a category is selected. It refuses while any of the three term workers is
    ''' busy, because _dtDateResBifate, which the investment worker reads, is overwritten here and
    ''' by the resources handler.
    ''' </summary>
    Private Sub InvestitiiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreiaTermeniInvestitiiGrid.Click, tsmiPreiaTermeniInvestitiiTree.Click
        If trvDictionare.SelectedNode Is Nothing Then Exit Sub
        If trvDictionare.SelectedNode.Level = 0 Then Exit Sub

        If bkwAduTermeniIndicatoare.IsBusy = True OrElse bkwAduTermeniInvestitii.IsBusy = True OrElse bkwTermeni.IsBusy = True Then
            MessageBox.Show("Asteptati sa se termine transferul de termeni!")
            Exit Sub
        End If

        Dim codDictionar As Long
        If trvDictionare.SelectedNode.Level = 1 Then
            codDictionar = CLng(trvDictionare.SelectedNode.Tag)
        Else
            codDictionar = CLng(trvDictionare.SelectedNode.Parent.Tag)
        End If

        Dim frmTreeInvestitii As New frmTreeCuCheck(frmTreeCuCheck.enum_SursaTree.Investitii, False)
        If frmTreeInvestitii.ShowDialog = DialogResult.OK Then
            Me._dtDateResBifate = frmTreeInvestitii.DateTree
            Dim ParamAducereTermeni As New clsAducereTermeni(codDictionar, frmTreeInvestitii.chkCuResurse.Checked)

            ' Grid events stay detached while the worker changes the data behind the grid.
            ' RunWorkerCompleted reattaches them whether the import succeeded or failed.
            RemoveHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged
            RemoveHandler dgvAliasuri.CurrentCellChanged, AddressOf dgvAliasuri_CurrentCellChanged
            bkwAduTermeniInvestitii.RunWorkerAsync(ParamAducereTermeni)
        End If
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. Collects symbols from the estimates under the checked nodes,
    ''' passes each row to preiaTermen in a single transaction, then reloads the dictionary terms.
    ''' </summary>
    Private Sub aduTermeniInvestitii(ByVal codDictionar As Long, ByVal cuResurse As Boolean)
        Dim selectedNods As String = ""
        ' Keeps only checked nodes whose parent is unchecked, which is the top of each checked
        ' branch. Example: checked nodes 3 (parent 1, unchecked) and 7 (parent 3) give ", 3",
        ' which Substring(2) turns into "3".
        For Each drNode As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow In Me._dtDateResBifate.Select("Checked = True", "Nivel")
            If Me._dtDateResBifate.FindBycodNod(drNode.codParinte).Checked = False Then
                selectedNods &= ", " & drNode.codNod.ToString
            End If
        Next
        ' When nothing is checked there are no queries, no inserts and no reload.
        If selectedNods = "" Then Exit Sub

        selectedNods = selectedNods.Substring(2)
        Dim strCoduriDeviz As String = GarneTo.Utilitare.UtilInv.getCoduriDeviz(selectedNods)


        ' DenumireAlternativa matches none of these columns, so Fill adds it under the adapter's
        ' default missing-schema action. The insert loop reads that column, while Denumire stays
        ' empty.
        Dim dtGrupuriModele As New DataTable
        Dim dcCod As New DataColumn("Cod", System.Type.GetType("System.Int64"))
        Dim dcSimbol As New DataColumn("Simbol", System.Type.GetType("System.String"))
        Dim dcDenumire As New DataColumn("Denumire", System.Type.GetType("System.String"))
        Dim dcTip As New DataColumn("Tip", System.Type.GetType("System.Int32"))
        dtGrupuriModele.Columns.Add(dcCod)
        dtGrupuriModele.Columns.Add(dcSimbol)
        dtGrupuriModele.Columns.Add(dcDenumire)
        dtGrupuriModele.Columns.Add(dcTip)


        Dim sqlCom, sqlRes As String

        ' Groups of type A become norm terms and groups of type NC become composite norm terms.
        ' The Tip value is the enum's number written into the SQL, and rows without a symbol are
        ' skipped.
        sqlCom = "SELECT DISTINCT codGrupResursa AS cod, Simbol, DenumireAlternativa, " & enum_TipResursaSelectat.Norma & " AS Tip " & vbCrLf & _
                 "FROM GrupResursa " & vbCrLf & _
                 "WHERE codDeviz IN (" & strCoduriDeviz & ") AND Simbol IS NOT NULL AND Simbol <> '' AND Tip ='A'"


        Dim da As New SqlDataAdapter(sqlCom, dataBaseConnectionString)
        da.Fill(dtGrupuriModele)


        sqlCom = "SELECT DISTINCT codGrupResursa AS cod, Simbol, DenumireAlternativa, " & enum_TipResursaSelectat.NormaCompusa & " AS Tip " & vbCrLf & _
                 "FROM GrupResursa " & vbCrLf & _
                 "WHERE codDeviz IN (" & strCoduriDeviz & ") AND Simbol IS NOT NULL AND Simbol <> '' AND Tip ='NC'"

        da.SelectCommand.CommandText = sqlCom
        da.Fill(dtGrupuriModele)


        ' Resources of groups of type D are always imported, each with the resource's own Tip.
        sqlRes = "SELECT DISTINCT R.codResursa AS cod, R.Simbol, R.DenumireAlternativa, R.Tip " & vbCrLf & _
                 "FROM GrupResursa GR INNER JOIN Link_GrupResursa_Resursa LGRR ON GR.codGrupResursa = LGRR.codGrupResursa" & vbCrLf & _
                 "   AND GR.codDeviz = LGRR.codDeviz AND GR.PozitieInDeviz = LGRR.PozitieInDeviz INNER JOIN Resursa R " & vbCrLf & _
                 "   ON LGRR.codDeviz = R.codDeviz AND LGRR.codResursa = R.codResursa " & vbCrLf & _
                 "WHERE GR.codDeviz IN (" & strCoduriDeviz & ") AND R.Simbol IS NOT NULL AND R.Simbol <> '' AND GR.Tip ='D'"

        da.SelectCommand.CommandText = sqlRes
        da.Fill(dtGrupuriModele)


        ' Resources of all other group types are added only when chkCuResurse was checked.
        If cuResurse = True Then
            sqlRes = "SELECT DISTINCT R.codResursa AS cod, R.Simbol, R.DenumireAlternativa, R.Tip " & vbCrLf & _
                     "FROM GrupResursa GR INNER JOIN Link_GrupResursa_Resursa LGRR ON GR.codGrupResursa = LGRR.codGrupResursa" & vbCrLf & _
                     "   AND GR.codDeviz = LGRR.codDeviz AND GR.PozitieInDeviz = LGRR.PozitieInDeviz INNER JOIN Resursa R " & vbCrLf & _
                     "   ON LGRR.codDeviz = R.codDeviz AND LGRR.codResursa = R.codResursa " & vbCrLf & _
                     "WHERE GR.codDeviz IN (" & strCoduriDeviz & ") AND R.Simbol IS NOT NULL AND R.Simbol <> '' AND GR.Tip <>'D'"

            da.SelectCommand.CommandText = sqlRes
            da.Fill(dtGrupuriModele)
        End If


        Dim Cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Cnn.Open()
        Dim tranInv As SqlTransaction
        tranInv = Cnn.BeginTransaction

        Try
            ' DISTINCT applies to each query on its own, so a symbol can appear twice for the same
            ' type. In that case the count check in preiaTermen, inside the shared transaction,
            ' skips the second row.
            For Each drGrup As DataRow In dtGrupuriModele.Select
                preiaTermen(codDictionar, drGrup("Simbol").ToString(), drGrup("DenumireAlternativa").ToString, drGrup("Tip"), Cnn, tranInv)
            Next
            ' All inserts commit together. Any failure rolls them all back and reaches
            ' RunWorkerCompleted as e.Error, which also skips the reload below.
            tranInv.Commit()
        Finally
            Try
                tranInv.Rollback()
            Catch

            End Try
            Cnn.Close()
        End Try

        fillTermeniDictionar()


    End Sub
    ''' <summary>
    ''' Unpacks the dictionary code and the resources flag from clsAducereTermeni.
    ''' </summary>
    Private Sub bkwAduTermeniInvestitii_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkwAduTermeniInvestitii.DoWork
        Dim param As clsAducereTermeni = e.Argument
        aduTermeniInvestitii(param.codDictionar, param.cuResurse)
    End Sub
    ''' <summary>
    ''' Reports the outcome, reattaches the grid handlers detached when the import started, and
    ''' rebinds the grid. Setting DataSource to Nothing first forces the grid to bind to _dtTermeni
    ''' again.
    ''' </summary>
    Private Sub bkwAduTermeniInvestitii_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkwAduTermeniInvestitii.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Transferul a esuat: " & e.Error.Message, "Transfer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Transfer reusit!")
        End If
        AddHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged
        AddHandler dgvAliasuri.CurrentCellChanged, AddressOf dgvAliasuri_CurrentCellChanged

        dgvAliasuri.AutoGenerateColumns = False
        dgvAliasuri.DataSource = Nothing
        dgvAliasuri.DataSource = _dtTermeni

    End Sub

    ''' <summary>
    ''' Uses the same guards and dictionary choice as the investment import, but picks from the
    ''' resources tree. It starts bkwTermeni with only the dictionary code, and the checked data
    ''' travels through _dtDateResBifate.
    ''' </summary>
    Private Sub ResurseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreiaTermeniResurseGrid.Click, tsmiPreiaTermeniResurseTree.Click
        If trvDictionare.SelectedNode Is Nothing Then Exit Sub
        If trvDictionare.SelectedNode.Level = 0 Then Exit Sub

        If bkwAduTermeniIndicatoare.IsBusy = True OrElse bkwAduTermeniInvestitii.IsBusy = True OrElse bkwTermeni.IsBusy = True Then
            MessageBox.Show("Asteptati sa se termine transferul de termeni!")
            Exit Sub
        End If

        Dim codDictionar As Long
        If trvDictionare.SelectedNode.Level = 1 Then
            codDictionar = CLng(trvDictionare.SelectedNode.Tag)
        Else
            codDictionar = CLng(trvDictionare.SelectedNode.Parent.Tag)
        End If

        Dim frmTreeResurse As New frmTreeCuCheck(frmTreeCuCheck.enum_SursaTree.Resurse, False)
        If frmTreeResurse.ShowDialog = DialogResult.OK Then
            Me._dtDateResBifate = frmTreeResurse.DateTree

            RemoveHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged
            RemoveHandler dgvAliasuri.CurrentCellChanged, AddressOf dgvAliasuri_CurrentCellChanged
            bkwTermeni.RunWorkerAsync(codDictionar)
        End If


    End Sub

End Class
