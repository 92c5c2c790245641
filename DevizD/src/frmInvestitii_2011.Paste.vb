' Cut, copy and paste for a hierarchy of Structura records shown both in the trvInvestitii tree
' and in the dgvInvestitiiStructura grid. Cut and copy collect node codes into _coduri_Cut or
' _coduri_Copy and store the level of the items' common parent in _nivelParintePaste. Paste then
' reads whichever list is filled and checks each item's level against the destination. Cut items
' are moved in place with SQL updates on Structura and Deviz, mirrored into _dtTree and
' _dtGridStructura. A copied item is duplicated on the bgwPaste background worker through
' clsPasteStructura, with a two-row progress table. Option Compare Text makes the string = and <>
' comparisons below, such as the control Name checks, case-insensitive.
Option Compare Text

Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Windows.Forms.DataGridViewRow
Imports System.Windows.Forms.TreeNode

Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.UtilInv_2011
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.clsPasteStructura
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare.frmWinDocBase

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Handlers"

#Region "ContextMenu"

    Private Sub Handler_tsmiCut_Click()
        ' Both lists are emptied so that a new cut replaces any earlier pending copy or cut; at
        ' most one kind of operation is pending at a time.
        _coduri_Copy.Clear()
        _coduri_Cut.Clear()
        If _controlSelectat Is Nothing Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Else

            ' The level test uses the tree's selected node even when the grid is the selected
            ' control, so a top structure with Nivel 0 blocks cutting from its grid as well.
            If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < 1L Then
                MessageBox.Show("NU se poate decupa aceasta structura. puteti copia colectii, investitii, obiecte, etc")
            ElseIf trvInvestitii.Name = _controlSelectat.Name Then 'tip fereastra arbore 
                If Structura.AreElementeBlocateDeAltii(trvInvestitii.GetCodNod, False) Then
                    MessageBox.Show("Nu puteti utiliza functia deoarece devizul " & trvInvestitii.SelectedDataSourceNode.DataSource.Denumire & "  este blocat de un alt utilizator")
                Else
                    _coduri_Cut.Add(trvInvestitii.GetCodNod)
                    ' The paste target level comes from the tree parent of the selected node, read
                    ' through its Nivel.
                    _nivelParintePaste = CType(trvInvestitii.getNod(trvInvestitii.GetCodParinte).DataSource.Nivel, Utilitare.enum_NivelStructuri)
                End If
            ElseIf dgvInvestitiiStructura.Name = _controlSelectat.Name Then 'tip fereastra grid
                Dim deviz_blocat As Boolean = False
                Dim dr As DataRow = Nothing
                ' Despite its name, the list stores TreeNode.Level depths of the selected rows,
                ' not parent codes; one distinct depth means all rows sit on the same tree level.
                Dim coduri_parinte_distincte As New List(Of Integer) ' contine ierarhia parintelui. daca dupa iteratia prin toate rindurile continutul listei e >1 => selectie multipla

                For Each row As DataGridViewRow In getSelectedRowsOf_dgvInvestitiiStructura()

                    dr = CType(row.DataBoundItem, DataRowView).Row
                    ' Rows whose level NuEsteFisierStructura rejects are skipped and add neither a
                    ' code nor a depth.
                    If NuEsteFisierStructura(dr) Then
                        Continue For
                    End If

                    ' A locked row stops the loop; codes already gathered are discarded after the
                    ' loop because deviz_blocat is set.
                    If Structura.AreElementeBlocateDeAltii(getLongValue(dr("codNod")), False) Then
                        deviz_blocat = True
                        MessageBox.Show("Functia nu se permite deoarece exista devize utilizate de alti utilizatori")
                        Exit For
                    Else
                        Dim cod As Long = getLongValue(dr("codNod"))

                        Dim nivelNod As Integer = CType(trvInvestitii.getNod(cod), TreeNode).Level
                        ' Guards against the same code being added twice when several cells of one
                        ' row are selected.
                        If Not _coduri_Cut.Contains(cod) Then
                            _coduri_Cut.Add(getLongValue(dr("codNod")))
                        End If
                        If Not coduri_parinte_distincte.Contains(nivelNod) Then

                            coduri_parinte_distincte.Add(nivelNod)
                        End If
                    End If

                Next
                If deviz_blocat Then
                    _nivelParintePaste = CType(0L, Utilitare.enum_NivelStructuri)
                    _coduri_Cut.Clear()
                Else
                    ' Example: three selected rows all at Level 2 give Count 1, so the parent
                    ' level is taken from the tree parent of the first collected code. Rows at
                    ' Levels 2 and 3 give Count 2 and the cut is cancelled. If every row was
                    ' skipped, Count is 0.
                    Select Case coduri_parinte_distincte.Count
                        Case 0
                            MessageBox.Show("Selectati cel putin o casuta pentru a putea decupa", "Nimic selectat", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            _nivelParintePaste = CType(0L, Utilitare.enum_NivelStructuri)
                            _coduri_Cut.Clear()
                        Case 1
                            _nivelParintePaste = CType(CType(trvInvestitii.getNod(_coduri_Cut(0)), TreeNode).Parent, DataSourceTreeNode).DataSource.Nivel
                        Case Else
                            MessageBox.Show("Selectati doar elemente de pe acelasi nivel pentru a putea decupa (doar devize, doar obiecte, etc)", "Selectie multipla", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            _nivelParintePaste = CType(0L, Utilitare.enum_NivelStructuri)
                            _coduri_Cut.Clear()
                    End Select
                End If
            End If

        End If
    End Sub

    Private Sub Handler_tsmiCopy_Click()
        _coduri_Copy.Clear()
        _coduri_Cut.Clear()
        ' The source window type is kept for paste, which passes it to
        ' getSQLSFillInvestitiiTree_2011 when reloading each copied row.
        _tipSursaCopiere = _tipFereastra

        If _controlSelectat Is Nothing Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        ElseIf trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < 1L Then
            MessageBox.Show("NU se poate copia aceasta structura. puteti copia colectii, investitii, obiecte, etc")
            Exit Sub
        End If
        If trvInvestitii.Name = _controlSelectat.Name Then 'tip fereastra arbore 
            If Structura.AreElementeBlocateDeAltii(trvInvestitii.GetCodNod, False) Then
                MessageBox.Show("Nu se poate copia elementul selectat deoarece exista alti utilizatori care lucreaza pe acesta")
                Exit Sub
            End If
            _coduri_Copy.Add(trvInvestitii.GetCodNod)
            ' A collection at the top stands under the tree's top (codParinteTop), which has no node:
            ' it is pasted into a collection, as a collection's own parent is one.
            _nivelParintePaste = CType(If(trvInvestitii.getNod(trvInvestitii.GetCodParinte), trvInvestitii.SelectedDataSourceNode).DataSource.Nivel, Utilitare.enum_NivelStructuri)
        ElseIf dgvInvestitiiStructura.Name = _controlSelectat.Name Then 'tip fereastra grid
            Dim dr As DataRow = Nothing
            ' Copying from a node with level 1012 sets _SaCopiatBazeDePret. This lets
            ' NuEsteFisierStructura accept level 2001 rows. It also makes paste read levels from
            ' _dtGridStructura and skip its per-item validation loop.
            If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1012L Then
                _SaCopiatBazeDePret = True
            End If

            Dim coduri_parinte_distincte As New List(Of Integer) ' contine ierarhia parintelui. daca dupa iteratia prin toate rindurile continutul listei e >1 => selectie multipla


            For Each row As DataGridViewRow In getSelectedRowsOf_dgvInvestitiiStructura()
                dr = CType(row.DataBoundItem, DataRowView).Row
                If NuEsteFisierStructura(dr) Then
                    Continue For
                End If


                ' Unlike cut, a locked row here leaves the handler at once and drops everything
                ' collected so far.
                If Structura.AreElementeBlocateDeAltii(getLongValue(dr("codNod")), False) Then
                    MessageBox.Show("Nu se pot copia elementele selectate deoarece exista alti utilizatori care lucreaza pe acestea")
                    _nivelParintePaste = CType(0L, Utilitare.enum_NivelStructuri)
                    _coduri_Copy.Clear()
                    Exit Sub
                Else
                    Dim cod As Long = getLongValue(dr("codNod"))

                    If Not _coduri_Copy.Contains(cod) Then
                        _coduri_Copy.Add(cod)
                    End If
                    ' The depth is read from the tree node, so each selected code must also be
                    ' loaded in trvInvestitii.
                    Dim nivelNod As Integer = CType(trvInvestitii.getNod(cod), TreeNode).Level
                    If Not coduri_parinte_distincte.Contains(nivelNod) Then

                        coduri_parinte_distincte.Add(nivelNod)
                    End If

                End If

            Next
            ' Same depth rule as cut: zero depths means nothing usable was selected, and more than
            ' one means mixed levels, which cancels the copy.
            Select Case coduri_parinte_distincte.Count
                Case 0
                    MessageBox.Show("Selectati cel putin o casuta pentru a putea copia", "Nimic selectat", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    _nivelParintePaste = CType(0L, Utilitare.enum_NivelStructuri)
                    _coduri_Copy.Clear()
                Case 1
                    _nivelParintePaste = CType(CType(trvInvestitii.getNod(_coduri_Copy(0)), TreeNode).Parent, DataSourceTreeNode).DataSource.Nivel
                Case Else
                    MessageBox.Show("Selectati doar elemente de pe acelasi nivel pentru a putea copia (doar devize, doar obiecte, etc)", "Selectie multipla", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    _nivelParintePaste = CType(0L, Utilitare.enum_NivelStructuri)
                    _coduri_Copy.Clear()
            End Select

        End If
    End Sub

    Private Sub Handler_tsmiPaste_Click()
        _tipDestinatieLipire = _tipFereastra
        Dim restrictiiEliminate As Boolean = False
        ' Both lists are reversed in place, so items are processed in the reverse of their
        ' collection order. After this, _coduri_Copy(0), the item later handed to
        ' ExecutaPasteLaCopyCut, is the last one collected.
        _coduri_Copy.Reverse()
        _coduri_Cut.Reverse()
        ' verificarea exista doar daca avem de copiat. deoarece si echivalentele sunt tot in categoria 1008
        If _coduri_Cut.Count = 0 Then
            ' Level ranges here: 1008 only sets restrictiiEliminate; 101 to 999, 1001 and 1005
            ' abort the whole paste when the selected tree node has exactly the same level.
            ' Example: copying a 1001 item while a 1001 node is selected shows the message and
            ' exits.
            For Each cod As Long In _coduri_Copy
                Dim tipDeSursa As Long
                If _SaCopiatBazeDePret Then
                    ' For base prices the level comes from the grid table row, which must exist
                    ' there; otherwise it is read from Structura by a query built from the code.
                    tipDeSursa = getLongValue(_dtGridStructura.FindBycodNod(cod).Nivel)
                Else
                    tipDeSursa = CType(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & cod), Long)
                End If
                If tipDeSursa = 1008L Then
                    restrictiiEliminate = True
                ElseIf tipDeSursa < 1000L AndAlso tipDeSursa > 100L Then
                    If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <> tipDeSursa Then
                        Continue For
                    Else
                        MessageBox.Show("Nu e posibila copierea aceluasi tip de fisier ca parinte")
                        Exit Sub
                    End If
                ElseIf tipDeSursa = 1001L Then

                    If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <> tipDeSursa Then
                        Continue For
                    Else
                        MessageBox.Show("Nu e posibila copierea aceluasi tip de fisier ca parinte")
                        Exit Sub
                    End If

                ElseIf tipDeSursa = 1005L Then
                    If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = tipDeSursa Then
                        MessageBox.Show("Nu e posibila copierea aceluasi tip de fisier ca parinte")
                        Exit Sub
                    End If

                End If


            Next

            If restrictiiEliminate Then 'sursa este de tip fisier deviz, decont, raport
                ' Example: a destination of level 1001 is refused, while 1007 or any level up to
                ' 1000 passes.
                If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel > 1000L AndAlso trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <> 1007L Then
                    MessageBox.Show("Nu puteti da paste intr-un folder deviz, decont sau raport partial!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub 'prevenire eroare stiva!!!!!!!!!!!
                End If

            End If

        End If

        Dim drParinteNou As DataRow = Nothing
        Dim drSource As DataRow = Nothing
        ' Cut branch: the parent is the grid's current row when the grid has focus, otherwise the
        ' tree selection.
        If _coduri_Cut.Count > 0 Then ' tip cut

            Dim nume As String = _controlSelectat.Name
            If nume = dgvInvestitiiStructura.Name Then ' tip fereastra grid (datagrid)
                _codStructura_ParinteNou = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod

            Else
                _codStructura_ParinteNou = trvInvestitii.GetCodNod

            End If
            ' Every source is checked for a circular relation before any record is changed, so a
            ' paste into a descendant leaves the database untouched.
            For Each codSursa As Long In _coduri_Cut
                If Utilitare.UtilInv.relatieCirculara(codSursa, _codStructura_ParinteNou) Then
                    MessageBox.Show("Nu puteti da paste intr-un descendent!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                End If
            Next


            For Each codSursa As Long In _coduri_Cut
                Dim cmdSQL As String = ""
                Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
                Dim pozNou As Long
                Dim codParinteVechi As Integer

                ' The new position is the largest Pozitie among the new parent's children plus
                ' one, with 0 when it has none. Because it is recomputed for each source after the
                ' previous update, an existing maximum of 4 gives 5 to the first moved item and 6
                ' to the next.
                Dim cmd As String = "Select CASE WHEN Max(Pozitie) IS NULL THEN 0 ELSE Max(Pozitie) END from Structura where codParinte = " & _codStructura_ParinteNou
                pozNou = CType(utilDB.executeScalar(cmd, conn), Long) + 1

                cmdSQL = "SELECT codParinte FROM Structura WHERE codStructura=" & codSursa
                codParinteVechi = CType(utilDB.executeScalar(cmdSQL, conn), Integer)
                ' An item already under the new parent keeps its parent, name and position.
                If codParinteVechi <> _codStructura_ParinteNou Then
                    Dim coduri_Continue_Copy As New List(Of Long)
                    Dim _nivelDeLucruParinteNou As DataRow = Nothing

                    Dim _nivelDeLucruGridNou As Long = utilDB.executeScalar("Select Nivel FROM Structura WHERE codStructura=" & codSursa, conn)
                    Dim valida As Boolean = True
                    _nivelDeLucruParinteNou = trvInvestitii.getNod(_codStructura_ParinteNou).DataSource

                    ' Destination rules: level 100 rejects sources of 100, 1001, 1005 and 1008;
                    ' 101 to 999 rejects sources in that same range; below 100 rejects 101 to 999
                    ' and 1001. A 1005 source is also rejected below 100, unless the destination
                    ' name starts with "#".
                    If getLongValue(_nivelDeLucruParinteNou("Nivel")) = 100 Then ' CL
                        If _nivelDeLucruGridNou = 1001 OrElse _nivelDeLucruGridNou = 1005 OrElse _nivelDeLucruGridNou = 1008 OrElse _nivelDeLucruGridNou = 100 Then
                            valida = False
                            coduri_Continue_Copy.Add(codSursa)
                        End If

                    ElseIf getLongValue(_nivelDeLucruParinteNou("Nivel")) > 100 AndAlso getLongValue(_nivelDeLucruParinteNou("Nivel")) < 1000 Then ' subparinti
                        If _nivelDeLucruGridNou > 100 AndAlso _nivelDeLucruGridNou < 1000 Then
                            valida = False
                            coduri_Continue_Copy.Add(codSursa)
                        End If


                    ElseIf getLongValue(_nivelDeLucruParinteNou("Nivel")) < 100 Then ' Devize
                        If _nivelDeLucruGridNou = 1001 OrElse _nivelDeLucruGridNou = 1005 Then
                            If _nivelDeLucruGridNou = 1005 AndAlso _nivelDeLucruParinteNou("denumire").ToString().StartsWith("#") Then
                                'daca echivalentul este continut in # atunci eliminat
                            Else
                                valida = False
                                coduri_Continue_Copy.Add(codSursa)
                            End If
                        ElseIf _nivelDeLucruGridNou > 100 AndAlso _nivelDeLucruGridNou < 1000 Then
                            valida = False
                            coduri_Continue_Copy.Add(codSursa)
                        End If
                    End If

                    ' anyway un salt pentru achivare. inainte dc nu permitea altceva intra la valid = false
                    ' dc avea ceva in coduri_continue daca exista de exemplu si comparativul si progresul era nevoie sa se realizeze doar pt comparativ. 
                    ' dupa ce se facea acest pas inainte trecea pasul urmator acum continua pasul 
                    If Not valida Then
                        ' Only this item is skipped. The remaining sources are still moved, the
                        ' tree is reloaded and the cut list is emptied after the loop.
                        Continue For
                    End If


                    ' The source's name and symbol are read so a name can be computed for the new
                    ' parent.
                    cmdSQL = "SELECT Denumire,Simbol FROM Structura WHERE codStructura = " & codSursa
                    Dim adp As New SqlDataAdapter(cmdSQL, conn)
                    Dim dt As New DataTable
                    adp.Fill(dt)
                    Dim denSursa As String = ""
                    Dim simbSorsa As String = ""
                    If dt.Rows.Count > 0 Then
                        denSursa = dt.Rows(0).Item("Denumire").ToString()
                        simbSorsa = dt.Rows(0).Item("Simbol").ToString()
                    End If

                    ' Only the Denumire returned for the new parent is used; it is written back to
                    ' the source row below.
                    Dim obj As Structura.StructuraInfo = Structura.getSimbolDenumire("Structura", "codParinte", _codStructura_ParinteNou, "", "", "Simbol", simbSorsa, "Denumire", denSursa)


                    ' Single quotes are doubled so the name can sit inside the SQL string literal.
                    cmdSQL = "UPDATE Structura SET Denumire = '" & obj.Denumire.Replace("'", "''") & "' WHERE codStructura=" & codSursa
                    utilDB.executeNonQuery(cmdSQL, conn)

                    cmdSQL = "UPDATE Structura SET codParinte = " & _codStructura_ParinteNou.ToString & vbCrLf & _
                             "WHERE codStructura = " & codSursa

                    utilDB.executeNonQuery(cmdSQL, conn)

                    cmdSQL = "UPDATE Structura SET Pozitie = " & pozNou & " WHERE codStructura = " & codSursa
                    utilDB.executeNonQuery(cmdSQL, conn)

                    ' The Deviz row with the same structure code gets the same position as its
                    ' Structura row.
                    cmdSQL = "UPDATE Deviz SET Pozitie = " & pozNou & " WHERE codStructura = " & codSursa
                    utilDB.executeNonQuery(cmdSQL, conn)
                    ' The in-memory tree and grid tables are patched to match the database before
                    ' the current node is reloaded.
                    For Each row As DSDate.TreeViewSourceRow In _dtTree.Select("codNod = " & codSursa)
                        row.codParinte = _codStructura_ParinteNou

                        row.Denumire = obj.Denumire
                    Next
                    For Each row As DSDateGrid.TreeViewSourceRow In _dtGridStructura.Select("codNod = " & codSursa)
                        row.codParinte = _codStructura_ParinteNou

                        row.Denumire = obj.Denumire
                    Next
                    'datagrid

                End If

            Next
            trvInvestitii.selectNod(_codStructura_ParinteNou, False)
            reincarcareNodCurentTree()
            ' Both lists are cleared, so a cut can be pasted only once.
            _coduri_Copy.Clear()
            _coduri_Cut.Clear()


        ElseIf _coduri_Copy.Count > 0 Then

            Dim nume As String = _controlSelectat.Name
            If nume = dgvInvestitiiStructura.Name Then ' tip fereastra grid (datagrid)
                _codStructura_ParinteNou = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod

            Else
                _codStructura_ParinteNou = trvInvestitii.GetCodNod
            End If

            ' The destination row comes from the tree, so the new parent must be loaded in
            ' trvInvestitii even when it was chosen in the grid.
            drParinteNou = trvInvestitii.getNod(_codStructura_ParinteNou).DataSource

            Dim adaugaerrori As Boolean = False
            ' When base prices were copied, the level rules below are not applied and nothing is
            ' removed from _coduri_Copy.
            If Not _SaCopiatBazeDePret Then

                Dim coduri_Continue_Copy As New List(Of Long)
                For Each codSursa As Long In _coduri_Copy
                    Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
                    Dim _nivelDeLucruGridNou As Long = utilDB.executeScalar("Select Nivel FROM Structura WHERE codStructura=" & codSursa, conn)
                    Dim valida As Boolean = True


                    If getLongValue(drParinteNou("Nivel")) = 100 Then ' CL
                        If _nivelDeLucruGridNou = 1001 OrElse _nivelDeLucruGridNou = 1005 OrElse _nivelDeLucruGridNou = 1008 OrElse _nivelDeLucruGridNou = 100 Then
                            valida = False
                            coduri_Continue_Copy.Add(codSursa)
                        End If

                    ElseIf getLongValue(drParinteNou("Nivel")) > 100 AndAlso getLongValue(drParinteNou("Nivel")) < 1000 Then ' subparinti
                        If _nivelDeLucruGridNou > 100 AndAlso _nivelDeLucruGridNou < 1000 Then
                            valida = False
                            coduri_Continue_Copy.Add(codSursa)

                        End If


                    ElseIf getLongValue(drParinteNou("Nivel")) < 100 Then ' Devize
                        If _nivelDeLucruGridNou = 1001 OrElse _nivelDeLucruGridNou = 1005 Then
                            If _nivelDeLucruGridNou = 1005 AndAlso drParinteNou("denumire").ToString().StartsWith("#") Then
                                'daca echivalentul este continut in # atunci eliminat
                            Else
                                valida = False
                                coduri_Continue_Copy.Add(codSursa)
                            End If
                        ElseIf _nivelDeLucruGridNou > 100 AndAlso _nivelDeLucruGridNou < 1000 Then
                            valida = False
                            coduri_Continue_Copy.Add(codSursa)
                        End If
                    End If
                    If valida Then
                        'asta nu se executa doar daca e invalida. cu chestia asta ramane doar ce e valid. aici lipim copiat decupat progresul si comparativul
                        Dim dt As New DSDate.TreeViewSourceDataTable
                        Dim adp As New SqlDataAdapter("", utilDB.dataBaseConnectionString)
                        adp.SelectCommand.CommandText = UtilInv_2011.getSQLSFillInvestitiiTree_2011(False, _tipSursaCopiere, True, True, codSursa.ToString, False, True, False, True)
                        adp.Fill(dt)
                        drSource = dt.FindBycodNod(codSursa)
                        adaugaerrori = PasteCentralizatoare(False, drSource, drParinteNou)
                    End If
                Next
                'daca exista in coduri_continue_copy vecinii altfel output-ul
                For Each cod As Long In coduri_Continue_Copy
                    'asta se sterge cu vecinii
                    _coduri_Copy.Remove(cod)
                Next

            Else
                adaugaerrori = False
            End If
            ' daca exista o intorcere anume din errori il adaugam si ne intoarcem in poziitia aceea..
            If adaugaerrori Then
                Init()
                Exit Sub
            End If
            ' de aici jos doar daca ai elementul care e la data paste in coduri_copy.
            'verif nu cumva este circular
            For Each codSursa As Long In _coduri_Copy
                If Utilitare.UtilInv.relatieCirculara(codSursa, _codStructura_ParinteNou) Then
                    MessageBox.Show("Nu puteti da paste intr-un descendent!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                End If
            Next
            ' Only the first remaining code is passed to the background copy.
            If _coduri_Copy.Count > 0 Then
                ExecutaPasteLaCopyCut(_coduri_Copy(0))
            End If
        End If

        ' Reached only when no check above exited early; those exits leave the paste button as it
        ' was.
        tsbPaste.Enabled = False

    End Sub

#End Region

    ''' <summary>
    ''' Ignores its arguments and returns False for any input, so the Init path in the copy branch
    ''' of paste is never taken.
    ''' </summary>
    Private Function PasteCentralizatoare(ByVal cut As Boolean, ByRef drSursa As DataRow, ByRef drDestinatie As DataRow) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns True for rows that cut and copy must skip: levels 2002, 2003, 4001, 5001, 6001 and
    ''' 7001, plus 2001 unless base prices are being copied. Example: a 2001 row is skipped normally
    ''' but is collected after copying from a node of level 1012.
    ''' </summary>
    Public Function NuEsteFisierStructura(ByRef dr As DataRow) As Boolean

        If getLongValue(dr("Nivel")) = 2002L Then
            Return True
        End If

        If getLongValue(dr("Nivel")) = 2001L AndAlso Not _SaCopiatBazeDePret Then 'nu copiem baze de pret in propriile foldere
            Return True
        End If

        If getLongValue(dr("Nivel")) = 4001L Then
            Return True
        End If

        If getLongValue(dr("Nivel")) = 5001L Then
            Return True
        End If

        If getLongValue(dr("Nivel")) = 7001L Then
            Return True
        End If


        If getLongValue(dr("Nivel")) = 2003L Then
            Return True
        End If

        If getLongValue(dr("Nivel")) = 6001L Then
            Return True
        End If

        Return False

    End Function

#End Region
    ''' <summary>
    ''' _codStructura_ParinteNou must already hold the destination before this is called. Children
    ''' are copied unless the node is found in _dtTree with level 1606; a code missing from _dtTree
    ''' copies its children. Two progress rows, codProgress 1 and 2, are created for the worker's
    ''' progress reports. Every top-level control is disabled before the worker starts.
    ''' RunWorkerAsync throws if bgwPaste is still busy.
    ''' </summary>
    Public Sub ExecutaPasteLaCopyCut(ByVal cod As Long) 'asta se apeleaza in cursorul pasteLaCopyCut in handler paste si in handler DroppingObject
        Dim par As Utilitare.clsPasteStructura
        Dim copyChilds As Boolean = True
        If _dtTree.FindBycodNod(cod) IsNot Nothing Then
            copyChilds = (_dtTree.FindBycodNod(cod).Nivel <> 1606L)
        End If
        par = New Utilitare.clsPasteStructura(0L, cod, _codStructura_ParinteNou, clsPasteStructura.tipPaste.SIMPLU, copyChilds)

        _dtProgress = New DSDate.ProgressBarSourceDataTable
        _dtProgress.AddProgressBarSourceRow( _
        1L, _
        20L, _
        "Deviz", _
        170L, _
        0L, 0L, _
                200L, "Green", "Silver")
        _dtProgress.AddProgressBarSourceRow(2L, _
                    20L, _
                    "Structura", _
                    170L, _
                    0L, 0L, _
                200L, "Green", "Silver")


        mpbInvestitii.dataSource = _dtProgress
        mpbInvestitii.Visible = True
        Dim ctrl As Control

        For Each ctrl In Me.Controls
            ctrl.Enabled = False
        Next

        bgwPaste.RunWorkerAsync(par)

    End Sub

    ''' <summary>
    ''' functia adauga o linie in tree si datagrid. doar daca e permisa
    ''' </summary>
    ''' <param name="codNou"></param>
    ''' <remarks></remarks>
    Private Sub AdaugaLinieInTreeSiLista(ByVal codNou As Long)
        ' Adds the new structure through AddStructuraNouaTree, always passing True.
        AddStructuraNouaTree(codNou, True)
    End Sub

#Region "Functii generale"


#End Region

#Region " Events "
    ''' <summary>
    ''' Sets InvestitieCalculata to 0 only for the row with the given code.
    ''' </summary>
    Private Sub setCalculareInvestitie(ByVal codStructura As Long, ByVal cudezactivareGrid As Boolean, ByVal valoare As Integer)
        Dim codInv As Long = getCodInvestitie(codStructura)
        Dim cmd As String = " UPDATE Structura SET InvestitieCalculata=CAST(0 AS BIT) WHERE codStructura=" & codStructura
        utilDB.executeNonQuery(cmd)

    End Sub

#End Region

    ''' <summary>
    ''' Runs on the worker thread. The code returned by start is kept in _codStructuraNou, and the
    ''' same clsPasteStructura object is returned as the result.
    ''' </summary>
    Private Sub Handler_bgwPaste_DoWork(ByVal e As System.ComponentModel.DoWorkEventArgs)
        frmCronometru_startCronometrare()

        _codStructuraNou = CType(e.Argument, clsPasteStructura).start(bgwPaste)
        e.Result = e.Argument

    End Sub

    ''' <summary>
    ''' Each report names a codProgress row (1 or 2, as created in ExecutaPasteLaCopyCut), a column
    ''' and a value. Select(...)(0) throws when no row matches the index.
    ''' </summary>
    Private Sub Handler_bgwPaste_ProgressChanged(ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        Dim row As ProgressBarSourceRow
        Dim val As clsPasteStructura.clsMultiProgressBarValue
        val = CType(e.UserState, clsPasteStructura.clsMultiProgressBarValue)
        row = CType(_dtProgress.Select("codProgress=" & val.index.ToString)(0), ProgressBarSourceRow)
        row.Item(val.coloana) = val.valoare

        mpbInvestitii.Refresh()

    End Sub

End Class
