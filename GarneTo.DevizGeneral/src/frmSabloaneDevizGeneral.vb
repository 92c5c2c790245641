' Lets the user manage general-estimate templates (SablonDevizGeneral), the chapters inside the
' shown template (StructuraSablonDevizGeneral) and the fields each chapter carries (CampuriDG).
' trvSabloane lists collections and templates. Selecting a template loads its chapters into
' _tblTreeCapitoleSablon and then flattens them into dgvValoriCampuri, with one row per chapter
' and one column per field name. The chapter table must be filled before the grid, because the
' grid walks it from the row whose codParinte is -1; both the timer tick and AfterSelect call them
' in that order. Each edit is written straight to the database, and the affected table, tree or
' grid is then refilled or patched in place. Forms are cached per template code in a shared list
' through getInstance.
Imports System.ComponentModel
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class frmSabloaneDevizGeneral
    ''' <summary>
    ''' Shared list of the open forms. getInstance searches it by codSablon, and FormClosed removes
    ''' the closing form from it, so a closed form is not handed out again.
    ''' </summary>
    Private Shared _listaInstante As List(Of frmSabloaneDevizGeneral) = New List(Of frmSabloaneDevizGeneral)

    ''' <summary>
    ''' -1 means no template is shown, and fillTreeCapitoleSablon with -1 then builds only the root
    ''' row. fillTreeCapitoleSablon overwrites this field on each call, so after a tree selection it
    ''' holds the selected template. Every query on this form filters on it, and getInstance matches
    ''' against it.
    ''' </summary>
    Private _codSablonAfisat As Long = -1
    ''' <summary>
    ''' Exposes the code of the template currently loaded, not necessarily the one passed to the
    ''' constructor.
    ''' </summary>
    Public ReadOnly Property codSablon() As Long
        Get
            Return _codSablonAfisat
        End Get
    End Property

    ''' <summary>
    ''' Flat parent/child table of the shown template's chapters. Its first row is always a
    ''' synthetic root with codNod codParinteCapMari and codParinte -1, and real chapters hang below
    ''' it through codParinte.
    ''' </summary>
    Private _tblTreeCapitoleSablon As New TreeViewSourceDataTable
    ''' <summary>
    ''' Flat rows for trvSabloane: collections have codParinte 0 and templates point at their
    ''' collection's code.
    ''' </summary>
    Private _tblTreeSabloane As New TreeViewSourceDataTable
    ''' <summary>
    ''' Codes whose codParinte equals this value appear at the top of trvSabloane; new collections
    ''' are inserted with this parent.
    ''' </summary>
    Private Const _codParinteTopTreeSabloane As Long = 0
    ''' <summary>
    ''' One row per distinct field of the template (Denumire, Tip, Simbol, IndexCamp plus the
    ''' smallest codCampDevizGeneral). It is used to type the grid columns, tag them, and resolve
    ''' symbols for header text.
    ''' </summary>
    Private _dtCampuri As DataTable

    ''' <summary>
    ''' Template name, used as the text of the chapter table's root row.
    ''' </summary>
    Private _denumireSablon As String = ""
    ''' <summary>
    ''' Data source of dgvValoriCampuri. Its columns are built in fillGridValoriCampuri as the field
    ''' columns in IndexCamp order, followed by Denumire, codDevizGeneral and ReadOnly;
    ''' fillTblValoriCampuri relies on the last two positions.
    ''' </summary>
    Private tblCampuri As New DataTable

    ''' <summary>
    ''' Private, so the form can only be obtained through getInstance. It applies formatting and
    ''' fixes the template code, then reads the template name for the window and label titles.
    ''' </summary>
    Private Sub New(ByVal codSablon As Long)
        InitializeComponent()

        trvSabloane.Font = SetariFormatare.FontTabele
        SetariFormatare.FormateazaDataGridViewExport(dgvValoriCampuri)

        ' The editing toolbar is shown and styled the same way as the other toolbars through
        ' SetariFormatare.
        Me.tsEditareSablonDG.Visible = True
        SetariFormatare.FormateazaToolStrip(Me.tsEditareSablonDG)

        ' Set before the name lookup below and before Load, so the first timer tick fills this
        ' template.
        _codSablonAfisat = codSablon

        'aceeasi denumire as deviz
        Dim obj As Object
        ' The code is a Long concatenated into the text, so only a numeric value reaches the
        ' query.
        Dim cmdText As String = "SELECT Denumire FROM SablonDevizGeneral WHERE codSablonDevizGeneral = " & _codSablonAfisat
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        obj = utilDB.executeScalar(cmdText, cnn)
        ' When no name comes back, the label is cleared and the window caption keeps its designer
        ' text.
        If IsNothing(obj) Then
            _denumireSablon = String.Empty
            lblTitlu.Text = ""
        Else
            _denumireSablon = CType(obj, String)
            Me.Text = _denumireSablon
            lblTitlu.Text = _denumireSablon
        End If

    End Sub

    ''' <summary>
    ''' Scans the whole list, so when several entries share a code the last one wins. A new form is
    ''' created both when no entry matches and when the matching form was already disposed; only the
    ''' first case adds it to the list.
    ''' </summary>
    Public Shared Function getInstance(ByVal codSablon As Long) As frmSabloaneDevizGeneral
        'daca exista deja o instanta
        'se returneaza referinta
        Dim frm As frmSabloaneDevizGeneral = Nothing
        For Each sir As frmSabloaneDevizGeneral In _listaInstante
            If sir.codSablon = codSablon Then
                frm = sir
            End If
        Next

        If frm Is Nothing Then
            'daca nu exista, se creaza
            frm = New frmSabloaneDevizGeneral(codSablon)
            _listaInstante.Add(frm)

        ElseIf frm.IsDisposed Then
            'owner-ul e dispus. Formul e inca in lista. Se creaza o noua referinta
            frm = New frmSabloaneDevizGeneral(codSablon)

        End If

        Return frm

    End Function

#Region " fill Treeview Sabloane "

    ''' <summary>
    ''' Reloads every template and collection from SablonDevizGeneral as tree rows. Pozitie comes
    ''' from ROW_NUMBER ordered by Denumire, so siblings appear alphabetically. Level, image and
    ''' folder columns are constants, and the ReadOnly column is carried through for the delete
    ''' checks.
    ''' </summary>
    Private Sub fillSabloane()

        Dim cmdText As String = "SELECT codSablonDevizGeneral AS codNod, codParinte, " & vbCrLf & _
                                "       '' AS Simbol, (ROW_NUMBER() OVER(ORDER BY Denumire)) AS Pozitie, " & vbCrLf & _
                                "       Denumire, Denumire AS ToolTip, 'Black' AS CuloareFont, " & vbCrLf & _
                                "       26 AS ImageIndex, 26 AS SelectedImageIndex, " & vbCrLf & _
                                "       0 AS Expanded, -1 AS IsFolder, -1 AS HasSubFolders, 1 AS Nivel, 0 AS TipColectie, ReadOnly " & vbCrLf & _
                                "   FROM SablonDevizGeneral"
        Dim adpt As New SqlDataAdapter(cmdText, utilDB.dataBaseConnectionString)

        ' Cleared first so a reload after rename, delete or clone does not duplicate rows.
        _tblTreeSabloane.Clear()
        adpt.Fill(_tblTreeSabloane)

        'treeView
        trvSabloane.codParinteTop = _codParinteTopTreeSabloane
        ' codParinteTop is set before DataSource so the control knows which rows are roots when it
        ' builds the nodes.
        trvSabloane.DataSource = _tblTreeSabloane
        trvSabloane.ExpandAll()

    End Sub

    ''' <summary>
    ''' Creates one SablonDevizGeneral row inside the caller's connection and transaction and
    ''' returns its new code. The code comes from clsGetCod on the same transaction, so it is read
    ''' together with the insert that uses it. The name is passed as a parameter, and the row starts
    ''' editable (ReadOnly 0). The caller commits or rolls back.
    ''' </summary>
    Private Function adaugaSablon(ByVal denumire As String, ByVal codParinte As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim cmd As SqlCommand
        Dim cmdText As String

        cmd = cnn.CreateCommand
        cmd.Transaction = tran

        Dim codSablon As Long = 0

        codSablon = New clsGetCod("SablonDevizGeneral", "codSablonDevizGeneral", cnn, tran).getCodMax

        cmdText = "INSERT INTO SablonDevizGeneral(codSablonDevizGeneral, Denumire, codParinte, ReadOnly) " & vbCrLf & _
                  "VALUES(" & codSablon & ", @Denumire," & codParinte & ", 0)"
        cmd.CommandText = cmdText
        cmd.Parameters.AddWithValue("@Denumire", denumire)
        cmd.ExecuteNonQuery()

        Return codSablon

    End Function

    ''' <summary>
    ''' Level 0 nodes are collections and have no chapters, so the grid is emptied and disabled.
    ''' Level 1 nodes are templates: their chapters are loaded, then the grid is built from them.
    ''' </summary>
    Private Sub trvSabloane_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvSabloane.AfterSelect
        If trvSabloane.SelectedNode Is Nothing Then Exit Sub

        If trvSabloane.SelectedNode.Level = 0 Then
            ' Detached while DataSource is cleared, so removing the columns does not write
            ' IndexCamp updates to CampuriDG; it is reattached straight after.
            RemoveHandler dgvValoriCampuri.ColumnDisplayIndexChanged, AddressOf dgvValoriCampuri_ColumnDisplayIndexChanged
            dgvValoriCampuri.Enabled = False
            dgvValoriCampuri.DataSource = Nothing
            AddHandler dgvValoriCampuri.ColumnDisplayIndexChanged, AddressOf dgvValoriCampuri_ColumnDisplayIndexChanged
            Exit Sub
        End If

        dgvValoriCampuri.Enabled = True

        ' Must run before fillGridValoriCampuri: it also switches _codSablonAfisat to the selected
        ' template, and the grid walk reads the rows it creates.
        fillTreeCapitoleSablon(trvSabloane.SelectedDataSourceNode.DataSource.codNod, trvSabloane.SelectedDataSourceNode.DataSource.Denumire)
        fillGridValoriCampuri(trvSabloane.SelectedDataSourceNode.codNod)

    End Sub

    ''' <summary>
    ''' Renames the selected template in SablonDevizGeneral. frmInformatii receives the table,
    ''' column and code. The tree is then reloaded and the same code selected again so the user
    ''' stays on the renamed node.
    ''' </summary>
    Private Sub tsmiModificaSablon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificaSablon.Click
        If trvSabloane.SelectedNode Is Nothing Then Exit Sub

        Dim codNod As Long = trvSabloane.SelectedDataSourceNode.DataSource.codNod
        Dim frm As New frmInformatii("SablonDevizGeneral", "Denumire", codNod, "codSablonDevizGeneral")

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim cmdText As String = "UPDATE SablonDevizGeneral SET Denumire='" & _
                utilDB.OptimizareStrForSql(frm.txtDenumire.Text) & _
                "' WHERE codSablonDevizGeneral=" & codNod.ToString
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            utilDB.executeNonQuery(cmdText, cnn)

            fillSabloane()
            trvSabloane.selectNod(codNod)
        End If


    End Sub

    ''' <summary>
    ''' Adds an empty template. When a template (level 1) is selected, the new one goes into that
    ''' template's collection; when a collection (level 0) is selected, it goes directly under it.
    ''' Only the local tree table gets a new row, so the rest of the tree is not reloaded.
    ''' </summary>
    Private Sub tsbtnAdaugaSablonNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugaSablon.Click
        If trvSabloane.SelectedNode Is Nothing Then Exit Sub

        Dim codNod As Long
        Dim codNodSablonNou As Long
        Dim frm As New frmInformatii
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)


        ' Nothing is opened or written when the name dialog is cancelled.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction


            ' Taken outside the Try, so a level 0 selection keeps the collection's own code as
            ' parent.
            codNod = trvSabloane.SelectedDataSourceNode.codNod
            ' The Finally always attempts Rollback. After a successful Commit that call raises and
            ' the empty Catch absorbs it; it only undoes work when adaugaSablon threw, and that
            ' exception still propagates.
            Try
                If trvSabloane.SelectedNode.Level = 1 Then
                    codNod = trvSabloane.SelectedDataSourceNode.DataSource.codParinte
                End If
                codNodSablonNou = adaugaSablon(frm.txtDenumire.Text, codNod, cnn, tran)
                tran.Commit()
            Finally
                Try
                    tran.Rollback()
                Catch ex As Exception

                End Try
                cnn.Close()
            End Try

            ' The positional arguments mirror the column order of TreeViewSourceDataTable; the
            ' parent passed is the collection chosen above.
            With _tblTreeSabloane.AddTreeViewSourceRow(codNodSablonNou, codNod _
                , frm.txtDenumire.Text, frm.txtDenumire.Text _
                , "Black", 26 _
                , 26, True _
                , 1, "", True, 0, False, True, 0, "", 0, 0, 0, False, "" _
                , Today, Today, Today, False, 0D)
                ' Set explicitly so the delete check in tsmiStergeSablon_Click treats the new
                ' template as deletable.
                .Item("ReadOnly") = 0
            End With

            ' Selecting the node raises AfterSelect, which loads the new (still empty) template
            ' into the grid.
            trvSabloane.selectNod(codNodSablonNou, False)

        End If


    End Sub

    ''' <summary>
    ''' Refuses templates whose ReadOnly column is true and asks for confirmation. It then deletes
    ''' the SablonDevizGeneral row by code and reloads the template tree.
    ''' </summary>
    Private Sub tsmiStergeSablon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergeSablon.Click
        If trvSabloane.SelectedNode Is Nothing Then Exit Sub
        If CBool(trvSabloane.SelectedDataSourceNode.DataSource.Item("ReadOnly")) Then
            MessageBox.Show("Nu puteti sterge acest sablon!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("Stergeti sablonul selectat?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim cnText As String = "DELETE FROM SablonDevizGeneral WHERE codSablonDevizGeneral=" & trvSabloane.SelectedDataSourceNode.DataSource.codNod.ToString
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            utilDB.executeNonQuery(cnText, cnn)

            fillSabloane()

        End If


    End Sub

    ''' <summary>
    ''' Copies the selected template under a new name through UtilDG.cloneazaSablon inside one
    ''' transaction. frmInformatii gets the table and column, presumably to check the name. After
    ''' Commit, the tree is refilled and the copy is selected, which loads it.
    ''' </summary>
    Private Sub tsmiCloneazaSablon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCloneazaSablon.Click
        If trvSabloane.SelectedNode Is Nothing Then Exit Sub

        Dim frm As New frmInformatii("SablonDevizGeneral", "Denumire")
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction

            Try
                Dim codSablon As Long = UtilDG.cloneazaSablon(trvSabloane.SelectedDataSourceNode.DataSource.codNod, frm.txtDenumire.Text, cnn, tran)
                tran.Commit()

                ' Runs inside the Try after Commit; if refilling fails, the later Rollback attempt
                ' is absorbed like the post-commit one.
                fillSabloane()
                trvSabloane.selectNod(codSablon)


            Finally
                Try
                    tran.Rollback()
                Catch ex As Exception

                End Try
                cnn.Close()
            End Try
        End If

    End Sub

#End Region

#Region " fill TreeView Capitole Sablon + adaugarea/modificarea capitolelor in sablon"

    ''' <summary>
    ''' Reloads whichever template is current, using the stored name for the root row.
    ''' </summary>
    Public Sub fillTreeCapitoleSablon()

        fillTreeCapitoleSablon(_codSablonAfisat, _denumireSablon)

    End Sub

    ''' <summary>
    ''' Rebuilds _tblTreeCapitoleSablon. The root row (codNod codParinteCapMari, codParinte -1,
    ''' Nivel 0, titled with the template name) is always added first. Real chapters follow only
    ''' when a template code is given; with -1 the table holds just the root. Finally it records
    ''' codSablon as the shown template.
    ''' </summary>
    Public Sub fillTreeCapitoleSablon(ByVal codSablon As Long, ByVal denumSablon As String)

        If codSablon = -1 Then
            _tblTreeCapitoleSablon.Clear()

            _tblTreeCapitoleSablon.AddTreeViewSourceRow( _
                CoduriParintiDevizGeneral.codParinteCapMari, -1, _
                denumSablon, denumSablon, "Black", _
                26, 26, True, _
                0, "", True, 0, False, False, _
                0, "", 1, 1, 1, False, "", _
                Today, Today, Today, False, 0D)

        Else

            Dim cmdText As String
            cmdText = UtilDG.getSqlFillTreeSablonDevizGeneral(moduriEditare.Sablon, codSablon)
            Dim adpt As New SqlDataAdapter(cmdText, utilDB.dataBaseConnectionString)
            ' Cleared before the root row is re-added, so each call leaves exactly one root and
            ' the adapter rows below can hang from it.
            _tblTreeCapitoleSablon.Clear()

            _tblTreeCapitoleSablon.AddTreeViewSourceRow( _
                CoduriParintiDevizGeneral.codParinteCapMari, -1, _
                denumSablon, denumSablon, "Black", _
                26, 26, True, _
                0, "", True, 0, False, False, _
                0, "", 1, 1, 1, False, "", _
                Today, Today, Today, False, 0D)

            ' Fill appends to the rows already present, so the root row added above is kept and
            ' the chapter rows produced by UtilDG for moduriEditare.Sablon are added after it.
            adpt.Fill(_tblTreeCapitoleSablon)
        End If

        _codSablonAfisat = codSablon

    End Sub

    ''' <summary>
    ''' Inserts a chapter under codParinte and returns its code. pozitieStr and nivel are passed
    ''' back to the caller for the local tree row. The caller owns the transaction. Every query and
    ''' insert here goes through tran, so a failure leaves nothing behind once the caller rolls
    ''' back.
    ''' </summary>
    Public Shared Function adaugareCapitol(ByVal codSablon As Long, ByVal codParinte As Long, ByVal denumire As String, ByRef pozitieStr As String, _
                                    ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, Optional ByRef nivel As Integer = 1) As Long

        Dim cmdText As String
        Dim codCapitolInvizibil As Long = -1
        Dim codCapitol As Long = -1

        ' Next free chapter code, taken from StructuraSablonDevizGeneral inside the transaction.
        codCapitol = New clsGetCod("StructuraSablonDevizGeneral", "codDevizGeneral", cnn, tran).getCodMax

        Dim pozitie As Long = 1


        cmdText = "SELECT CASE WHEN MAX(PozitieInParinte) IS NULL THEN 0 ELSE MAX(PozitieInParinte) END " & vbCrLf & _
                  "FROM StructuraSablonDevizGeneral WHERE codParinte = " & codParinte.ToString & " AND codSablonDevizGeneral=" & codSablon.ToString
        ' Position is one past the highest PozitieInParinte among the parent's children in this
        ' template; the CASE turns an empty set into 0. For example, no children gives 1, and
        ' children at 1, 2 and 3 give 4.
        pozitie = CLng(utilDB.executeScalar(cmdText, cnn, tran)) + 1

        '*** STRING POZITIE, NIVEL
        If codParinte = CoduriParintiDevizGeneral.codParinteCapMari Or _
            codParinte = CoduriParintiDevizGeneral.codParinteCapInvizibil Then
            pozitieStr = pozitie.ToString
        Else
            '*** pozitie a parintelui
            cmdText = "SELECT StrPozitie FROM StructuraSablonDevizGeneral WHERE codDevizGeneral = " & codParinte.ToString & " AND codSablonDevizGeneral=" & codSablon.ToString
            ' Deeper chapters append their position to the parent's StrPozitie. For example,
            ' parent "2" and pozitie 4 give "2.4", and a child of that gives "2.4.1".
            pozitieStr = utilDB.executeScalar(cmdText, cnn, tran).ToString & "." & pozitie.ToString


            '*** nivel
            cmdText = "SELECT CASE WHEN Nivel IS NULL THEN 0 ELSE Nivel END AS nivel " & vbCrLf & _
                      "FROM StructuraSablonDevizGeneral WHERE codDevizGeneral = " & codParinte.ToString & " AND codSablonDevizGeneral=" & codSablon.ToString
            ' Level is the parent's Nivel plus one, with NULL counted as 0; the caller limits
            ' parents to levels below 5.
            nivel = CInt(utilDB.executeScalar(cmdText, cnn, tran).ToString) + 1
        End If


        'verific daca exista capitole in sablon
        cmdText = "SELECT COUNT(*) FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = " & codSablon
        ' A template that already has structure rows already owns an invisible chapter and its
        ' fields, so the new chapter only needs its own row plus copies of those field
        ' definitions.
        If CInt(utilDB.executeScalar(cmdText, cnn, tran)) >= 1 Then
            cmdText = "INSERT INTO StructuraSablonDevizGeneral (codDevizGeneral, Denumire, codParinte, PozitieInParinte, codSablonDevizGeneral, Nivel, StrPozitie)" & vbCrLf & _
                "VALUES (" & _
                codCapitol.ToString & ", '" & utilDB.OptimizareStrForSql(denumire) & "', " & _
                codParinte & ", " & _
                pozitie & ", " & codSablon & ", " & _
                nivel & ", '" & pozitieStr & "')"
            utilDB.executeNonQuery(cmdText, cnn, tran)

            'Se adauga cu campurile completate
            '-------------------------------------------------------------------------
            Dim cod As Long = 1
            ' Highest field code across all of CampuriDG. The copied fields are numbered from it;
            ' for example, a maximum of 500 and three source fields give 501, 502 and 503.
            cmdText = "SELECT CASE WHEN MAX(codCampDevizGeneral) IS NULL THEN 0 ELSE MAX(codCampDevizGeneral) END FROM CampuriDG"
            cod = CLng(utilDB.executeScalar(cmdText, cnn, tran))

            ' By default, field definitions are copied from this template's own invisible chapter.
            Dim codOriginal As Long = codSablon
            Dim numeSablon As String = Optim.getStringValue(utilDB.executeScalar("SELECT Denumire FROM SablonDevizGeneral WHERE codSablonDevizGeneral=" & codSablon, cnn, tran))
            ' IndexOf = 0 means the name starts with "Sablon HG 907.2016". Such templates copy
            ' their fields from the lowest-coded template named exactly "Sablon HG 28.2008", then
            ' from one whose name starts with it. If neither is found, the code falls back to this
            ' template.
            If numeSablon.IndexOf("Sablon HG 907.2016") = 0 Then
                codOriginal = Optim.getLongValue(utilDB.executeScalar("SELECT MIN(codSablonDevizGeneral) FROM SablonDevizGeneral WHERE Denumire='Sablon HG 28.2008'", cnn, tran))
                If codOriginal = 0 Then
                    codOriginal = Optim.getLongValue(utilDB.executeScalar("SELECT MIN(codSablonDevizGeneral) FROM SablonDevizGeneral WHERE Denumire LIKE 'Sablon HG 28.2008%'", cnn, tran))
                    If codOriginal = 0 Then codOriginal = codSablon
                End If
            End If

            Dim rez As Integer
            ' Copies name, symbol, editability, content, type, index and default of every field on
            ' the source template's invisible-parent chapters onto the new chapter, renumbering
            ' codCampDevizGeneral as cod + ROW_NUMBER.
            cmdText = "INSERT INTO CampuriDG(codCampDevizGeneral, codDevizGeneral, Denumire, Simbol, Editabil, Continut, Tip, IndexCamp, ValoareImplicita )" & vbCrLf & _
                      "SELECT " & cod & "+ (ROW_NUMBER() OVER(ORDER BY codCampDevizGeneral)) AS codCampDevizGeneral, " & codCapitol & " AS codDevizGeneral, " & _
                      "   CDG.Denumire, CDG.Simbol, Editabil, Continut, Tip, IndexCamp, ValoareImplicita " & vbCrLf & _
                      "FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral" & vbCrLf & _
                      "WHERE SSDG.codParinte = " & CoduriParintiDevizGeneral.codParinteCapInvizibil & " AND codSablonDevizGeneral=" & codOriginal

            rez = utilDB.executeNonQuery(cmdText, cnn, tran)
            '-------------------------------------------------------------------------

        Else
            ' First chapter of an empty template. An invisible chapter is written first with the
            ' same position data, so later chapters have a field set to copy from.
            cmdText = "INSERT INTO StructuraSablonDevizGeneral (codDevizGeneral, Denumire, codParinte, PozitieInParinte, codSablonDevizGeneral, Nivel, StrPozitie)" & vbCrLf & _
                      "VALUES (" & codCapitol.ToString & ", 'Cap invizibil', " & _
                      CoduriParintiDevizGeneral.codParinteCapInvizibil & ", " & _
                      pozitie & ", " & codSablon & ", " & _
                      nivel & ", '" & pozitieStr & "')"
            utilDB.executeNonQuery(cmdText, cnn, tran)

            codCapitolInvizibil = codCapitol
            ' The real chapter needs a second fresh code, because the first one now belongs to the
            ' invisible chapter.
            codCapitol = New clsGetCod("StructuraSablonDevizGeneral", "codDevizGeneral", cnn, tran).getCodMax
            cmdText = "INSERT INTO StructuraSablonDevizGeneral (codDevizGeneral, Denumire, codParinte, PozitieInParinte, codSablonDevizGeneral, Nivel, StrPozitie)" & vbCrLf & _
                    "VALUES (" & codCapitol.ToString & ", '" & _
                    utilDB.OptimizareStrForSql(denumire) & "', " & _
                    codParinte & ", " & _
                    pozitie & ", " & codSablon & ", " & _
                    nivel & ", '" & pozitieStr & "')"
            utilDB.executeNonQuery(cmdText, cnn, tran)

            'adaugare camp implicit pentru noul capitol
            adaugaCamp(codSablon, "Valoare", "Val", "", enum_TipCampDG.editabil, cnn, tran)
            adaugaCamp(codSablon, "Sumar", "Sumar", "", enum_TipCampDG.bool, cnn, tran)

        End If


        ' Returns the visible chapter's code in both branches, not the invisible one.
        Return codCapitol

    End Function

    ''' <summary>
    ''' Renames one chapter of one template on its own connection, outside any transaction.
    ''' formatareTip supplies the quoted SQL literal for the name.
    ''' </summary>
    Private Sub modificareCapitol(ByVal codSablon As Long, ByVal codDevizGeneral As Long, ByVal denumire As String)

        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmdText As String

        cmdText = "UPDATE StructuraSablonDevizGeneral SET Denumire = " & _
            utilDB.formatareTip(denumire, enum_TipFormatare.sir) & _
            "WHERE codDevizGeneral = " & codDevizGeneral & _
            " AND codSablonDevizGeneral= " & codSablon
        utilDB.executeNonQuery(cmdText, cnn)

    End Sub

    ''' <summary>
    ''' Deletes the chapter of the grid's current row. The first query refuses when the template has
    ''' only one structure row outside the invisible parent. The second check refuses when the
    ''' chapter is the only direct child of the root row. After confirmation, only that chapter's
    ''' row is deleted by code, its local table row is removed, and the grid is rebuilt without
    ''' reloading the chapter table.
    ''' </summary>
    Private Sub tsmiStergeCapitol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergeCapitol.Click

        Dim cmdText As String
        Dim cnn As SqlConnection
        Dim dr As TreeViewSourceRow

        cmdText = "SELECT COUNT(*) FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = " & _
            _codSablonAfisat & " AND codParinte <> " & CoduriParintiDevizGeneral.codParinteCapInvizibil
        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        ' Assumes a current row exists; cmsCampuri_Opening only enables this item when CurrentRow
        ' is set and its code exceeds 50000000.
        dr = _tblTreeCapitoleSablon.FindBycodNod(CLng(dgvValoriCampuri.CurrentRow.Cells("codDevizGeneral").Value))
        If CInt(utilDB.executeScalar(cmdText, cnn)) = 1 Then
            '(daca exista numai un capitol)
            MessageBox.Show("Nu puteti sterge acest capitol!" & ControlChars.CrLf & "Fiecare sablon trebuie sa aiba cel putin un capitol!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            '(daca exista mai multe capitole)

            Dim drParinte As TreeViewSourceRow = _tblTreeCapitoleSablon.FindBycodNod(dr.codParinte)
            ' A parent whose own parent is absent from the table is the root row, whose codParinte
            ' is -1. For example, root R with a single child A: deleting A finds R, finds no row
            ' for -1, and counts one child of R, so it is refused.
            If Not IsNothing(drParinte) AndAlso IsNothing(_tblTreeCapitoleSablon.FindBycodNod(drParinte.codParinte)) AndAlso _
                _tblTreeCapitoleSablon.Select(_tblTreeCapitoleSablon.codParinteColumn.ColumnName & " = " & dr.codParinte).Length = 1 Then
                '(daca este ultimul capitol principal din sablon)
                MessageBox.Show("Nu puteti sterge acest capitol!" & ControlChars.CrLf & "Fiecare sablon trebuie sa aiba cel putin un capitol!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        If MessageBox.Show("Stergeti capitolul selectat?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Only this chapter's row is deleted here; the local dr.Delete below removes only the
        ' matching tree row.
        cmdText = "DELETE FROM StructuraSablonDevizGeneral WHERE codDevizGeneral=" & dr.codNod
        Dim cnn2 As New SqlConnection(utilDB.dataBaseConnectionString)
        utilDB.executeNonQuery(cmdText, cnn2)

        dr.Delete()
        fillGridValoriCampuri()

    End Sub

    ''' <summary>
    ''' Adds a chapter under the grid's current chapter, or under the root when there is no current
    ''' row or the root row is current. Parents already at level 5 are refused. The name dialog is
    ''' shown repeatedly until the name passes the checks or the user cancels. The insert runs in a
    ''' transaction, then a local tree row is added and the grid rebuilt.
    ''' </summary>
    Private Sub tsmiAdauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugaCapitol.Click

        Const MaxNivel As Integer = 5

        Dim codParinte As Long
        Dim frmAdd As New frmInformatii()
        Dim corectInfo As Boolean = False
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)

        'verific nivelul parinte
        If IsNothing(dgvValoriCampuri.CurrentRow) OrElse CLng(dgvValoriCampuri.CurrentRow.Cells("codDevizGeneral").Value) = CoduriParintiDevizGeneral.codParinteCapMari Then
            codParinte = CoduriParintiDevizGeneral.codParinteCapMari
        Else
            ' Nivel of the current chapter comes from the local tree table; parents at level 5
            ' would push the child to level 6.
            If _tblTreeCapitoleSablon.FindBycodNod(CLng(dgvValoriCampuri.CurrentRow.Cells("codDevizGeneral").Value)).Nivel >= MaxNivel Then
                MessageBox.Show("Nu puteti adauga capitole pe mai mult de 5 nivele!")
                Exit Sub
            End If
            ' The cell value is converted to Long implicitly here.
            codParinte = dgvValoriCampuri.CurrentRow.Cells("codDevizGeneral").Value
        End If


        ' The same frmAdd instance is reused, so the typed text and the ErrorProvider message stay
        ' visible when the dialog reopens.
        While Not corectInfo
            If frmAdd.ShowDialog = DialogResult.Cancel Then Exit Sub

            ' "da", "nu" and "curs" are compared case-insensitively after OptimizareStrForSql and
            ' rejected as chapter names.
            If utilDB.OptimizareStrForSql(frmAdd.txtDenumire.Text).ToLower = "da" OrElse utilDB.OptimizareStrForSql(frmAdd.txtDenumire.Text).ToLower = "nu" _
                    OrElse utilDB.OptimizareStrForSql(frmAdd.txtDenumire.Text).ToLower = "curs" Then
                frmAdd.err.SetError(frmAdd.txtDenumire, "Denumirea nu este valida!")
                corectInfo = False
                Continue While
            End If

            '*** se verifica daca exista denumire in cadrul campurilor impartite
            Dim cmdText As String = "SELECT TOP 1 codDevizGeneral FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = " & _
                                    _codSablonAfisat & " AND codParinte = " & CoduriParintiDevizGeneral.codParinteCapInvizibil
            ' Looks up the template's invisible chapter. IsDBNull is false for Nothing, so a
            ' template without one (no rows) passes on to the first-chapter branch of
            ' adaugareCapitol.
            Dim obj As Object = utilDB.executeScalar(cmdText, cnn)
            If IsDBNull(obj) Then
                MessageBox.Show("Eroare baza de date!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Names only need to be unique among siblings: the count is limited to this template
            ' and this parent.
            cmdText = "SELECT COUNT(*) FROM StructuraSablonDevizGeneral WHERE Denumire=" & _
                        utilDB.formatareTip(frmAdd.txtDenumire.Text, enum_TipFormatare.sir) & " AND codSablondevizGeneral=" & _
                        _codSablonAfisat & " AND codParinte = " & codParinte
            If CInt(utilDB.executeScalar(cmdText, cnn)) > 0 Then
                frmAdd.err.SetError(frmAdd.txtDenumire, "Exista un capitol cu aceasta denumire!")
                corectInfo = False
                Continue While
            End If

            corectInfo = True
        End While

        cnn.Open()
        Dim codCapitol As Long = 0
        Dim pozitieStr As String = ""
        Dim tran As SqlTransaction = cnn.BeginTransaction
        ' Starts at 1 because adaugareCapitol leaves nivel unchanged for top-level parents; deeper
        ' parents overwrite it through ByRef.
        Dim nivel As Integer = 1

        Try
            codCapitol = adaugareCapitol(_codSablonAfisat, codParinte, frmAdd.txtDenumire.Text, pozitieStr, cnn, tran, nivel)
            tran.Commit()
        Finally
            Try
                tran.Rollback()
            Catch ex As Exception
            End Try
            cnn.Close()
        End Try

        'adaug capitolul la _tblTreeCapitoleSablon
        _tblTreeCapitoleSablon.AddTreeViewSourceRow(codCapitol, codParinte, _
            pozitieStr & " " & frmAdd.txtDenumire.Text, pozitieStr & " " & frmAdd.txtDenumire.Text, "Black", 27, 28, True, _
            1, "", True, nivel, False, False, _
            0, "", 0, 0, 0, False, "", _
            Today, Today, Today, False, 0D)

        ' Uses the returned code to select the new chapter's row in the grid before the rebuild;
        ' the row added just above gives the chapter text such as "2.4 Name" for
        ' PopulareCampDenumire.
        utilControale.selectLinieInGrid(dgvValoriCampuri, "codDevizGeneral", codCapitol, False)

        fillGridValoriCampuri(_codSablonAfisat)

    End Sub

    ''' <summary>
    ''' Renames the current row's chapter. Code 0 is ignored. The old name is read from the database
    ''' to prefill the dialog and to patch the grid text afterwards.
    ''' </summary>
    Private Sub tsmiModificaCapitol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificaCapitol.Click

        If dgvValoriCampuri.CurrentRow Is Nothing Then Exit Sub

        Dim codDevizGeneral As Long = CLng(dgvValoriCampuri.CurrentRow.Cells("codDevizGeneral").Value)
        If codDevizGeneral = 0 Then Exit Sub

        Dim denumVeche As String
        Dim cmdText As String = "SELECT Denumire FROM StructuraSablonDevizGeneral WHERE codDevizGeneral=" & codDevizGeneral
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        denumVeche = utilDB.executeScalar(cmdText, cnn).ToString
        Dim frm As New frmInformatii

        frm.txtDenumire.Text = denumVeche
        frm.Text = "Redenumire capitol"
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            modificareCapitol(_codSablonAfisat, codDevizGeneral, frm.txtDenumire.Text)

            'modificare in trv
            Dim dr As TreeViewSourceRow = CType(_tblTreeCapitoleSablon.Select("codNod=" & codDevizGeneral)(0), TreeViewSourceRow)
            ' Keeps the first space-separated token, the position prefix, and replaces the rest.
            ' For example, "2.4 Old name" becomes "2.4 " plus the new name; this assumes the row
            ' text has a prefix before the first space.
            dr.Denumire = dr.Denumire.Split(" "c)(0) & " " & utilDB.OptimizareStrForSql(frm.txtDenumire.Text)

            ' Replace on the displayed text keeps the indentation spaces and position. For
            ' example, "      2.4 Old" becomes "      2.4 New".
            dgvValoriCampuri.CurrentRow.Cells("Denumire").Value = dgvValoriCampuri.CurrentRow.Cells("Denumire").Value.ToString.Replace(denumVeche, frm.txtDenumire.Text)
        End If

    End Sub

#End Region

#Region " Form Load - FormClose "

    Private Sub btnSalveaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Removes this form from the shared list so getInstance builds a new one for the same template
    ''' next time. It then disposes the form and forces garbage collection.
    ''' </summary>
    Private Sub frmSabloaneDevizGeneral_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        _listaInstante.Remove(Me)
        Me.Dispose()
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()

    End Sub

    Private Sub frmSabloaneDevizGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Deferring the fill to the timer lets the form finish loading and show before the
        ' database reads run.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the fill runs once per Load.
        Timer1.Enabled = False

        ' Same order as AfterSelect: chapters first, because the grid reads them.
        fillTreeCapitoleSablon()

        fillGridValoriCampuri()

    End Sub

#End Region

#Region " fillGridValoriCampuri + campuri "

    Private Sub fillGridValoriCampuri()
        fillGridValoriCampuri(_codSablonAfisat)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for one template. The three edit handlers are detached first, so rebinding
    ''' and column setup do not write to CampuriDG or run validation, and they are reattached at the
    ''' end. The steps are: distinct fields from CampuriDG, one typed column per field, per-chapter
    ''' values, a recursive walk from the root row, Denumire moved first and indented, then binding,
    ''' sizing and per-column rules.
    ''' </summary>
    Private Sub fillGridValoriCampuri(ByVal codSablon As Long)


        RemoveHandler dgvValoriCampuri.ColumnDisplayIndexChanged, AddressOf dgvValoriCampuri_ColumnDisplayIndexChanged
        RemoveHandler dgvValoriCampuri.CellValidating, AddressOf dgvValoriCampuri_CellValidating
        RemoveHandler dgvValoriCampuri.CellValueChanged, AddressOf dgvValoriCampuri_CellValueChanged

        'preiau valori campuri
        Dim cmdText As String = "SELECT     CDG.Denumire, CDG.Tip, CDG.Simbol, CDG.IndexCamp, MIN(CDG.codCampDevizGeneral) AS codMinim" & vbCrLf & _
                                "FROM         CampuriDG AS CDG INNER JOIN" & vbCrLf & _
                                "                      StructuraSablonDevizGeneral AS SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral" & vbCrLf & _
                                "WHERE     (SSDG.codSablonDevizGeneral = " & codSablon & ")" & vbCrLf & _
                                "GROUP BY CDG.Denumire, CDG.Tip, CDG.Simbol, CDG.IndexCamp" & vbCrLf & _
                                "ORDER BY CDG.IndexCamp"
        Dim adptCampuri As New SqlDataAdapter(cmdText, utilDB.dataBaseConnectionString)
        _dtCampuri = New DataTable
        adptCampuri.Fill(_dtCampuri)


        'tabel proiectie campuri
        tblCampuri = New DataTable
        ' Bool fields become Boolean columns, so the grid shows checkboxes; every other type is a
        ' String column.
        For ii As Integer = 0 To _dtCampuri.Rows.Count - 1
            Dim dr As DataRow = _dtCampuri.Rows(ii)
            Dim dc As DataColumn = Nothing
            If CInt(dr.Item("tip")) = enum_TipCampDG.bool Then
                dc = New DataColumn(dr.Item("Denumire").ToString, Type.GetType("System.Boolean"))
            Else
                dc = New DataColumn(dr.Item("Denumire").ToString, Type.GetType("System.String"))
            End If
            tblCampuri.Columns.Add(dc)
        Next
        ' These three are added after the field columns. fillTblValoriCampuri writes
        ' codDevizGeneral and ReadOnly into the last two slots and leaves Denumire empty for
        ' PopulareCampDenumire.
        tblCampuri.Columns.Add(New DataColumn("Denumire", Type.GetType("System.String")))
        tblCampuri.Columns.Add(New DataColumn("codDevizGeneral", Type.GetType("System.Int64")))
        tblCampuri.Columns.Add(New DataColumn("ReadOnly", Type.GetType("System.Boolean")))

        'preluare continut campuri pentru toate capitolele 
        cmdText = "SELECT SSDG.StrPozitie, SSDG.codDevizGeneral , CDG.Denumire, " & vbCrLf & _
                  "   ISNULL(CDG.ValoareImplicita,'') AS ValoareImplicita, Indexcamp, ISNULL(CDG.Continut,'') AS Continut, CDG.Tip " & vbCrLf & _
                  "FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                  "WHERE SSDG.codSablonDevizGeneral = " & codSablon & vbCrLf & _
                  "   AND SSDG.Denumire <> 'Sablon (invizibil)'" & vbCrLf & _
                  "ORDER BY SSDG.StrPozitie, CDG.IndexCamp "
        ' Reuses the same adapter with new SQL, so the connection string is kept.
        adptCampuri.SelectCommand.CommandText = cmdText
        Dim tblDate As New DataTable
        adptCampuri.Fill(tblDate)

        Dim existaCopii As Boolean = False

        ' The walk starts at the root row (codParinte -1), which fillTreeCapitoleSablon always
        ' adds. existaCopii turns True as soon as any chapter has children and later decides
        ' whether Sumar is shown.
        fillTblValoriCampuri(_tblTreeCapitoleSablon.Select(_tblTreeCapitoleSablon.codParinteColumn.ColumnName & " = -1")(0), _
                             tblCampuri, tblDate, existaCopii)

        'campul Denumire la prima pozitie
        tblCampuri.Columns("Denumire").SetOrdinal(0)

        'populare camp denumire
        PopulareCampDenumire()

        'grid
        dgvValoriCampuri.DataSource = Nothing
        ' Clearing the data source first forces the grid to regenerate its columns from the new
        ' table.
        dgvValoriCampuri.DataSource = tblCampuri

        setColumnsWidths()

        ' Sorting is turned off because the row order itself encodes the chapter hierarchy.
        For Each dc As DataGridViewColumn In dgvValoriCampuri.Columns
            dc.SortMode = DataGridViewColumnSortMode.NotSortable

            Dim nume As String = dc.DataPropertyName

            ' Columns with no matching field are the three helper columns: Denumire stays visible
            ' and read-only, while codDevizGeneral and ReadOnly are hidden.
            Dim drArr() As DataRow = _dtCampuri.Select("Denumire='" & nume & "'")
            If drArr.Length = 0 Then
                Select Case dc.DataPropertyName
                    Case "Denumire"
                        dc.ReadOnly = True
                        dc.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                        dc.Visible = True
                        Dim TagDenumire As New dgvValoriCampuriColumnTag
                        TagDenumire.coloanaProprie = False
                        dc.Tag = TagDenumire
                    Case Else
                        dc.ReadOnly = True
                        dc.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                        dc.Visible = False
                End Select
            Else
                Dim dr As DataRow = drArr(0)
                Dim TagData As New dgvValoriCampuriColumnTag
                ' The tag decides in cmsCampuri_Opening whether the field can be modified or
                ' deleted; it is true when the field's smallest code exceeds 50000000.
                TagData.coloanaProprie = CLng(dr.Item("codMinim")) > 50000000
                dc.Tag = TagData

                ' Only functie fields are locked at column level; per-row locks are applied during
                ' painting.
                Select Case CType(dr.Item("Tip"), enum_TipCampDG)
                    Case enum_TipCampDG.functie
                        dc.ReadOnly = True
                        dc.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                End Select
            End If

            ' Sumar only has meaning on chapters with children, so it is hidden when the template
            ' is flat.
            If nume.ToLower.Equals("sumar") AndAlso Not existaCopii Then
                dc.Visible = False
            End If

        Next

        AddHandler dgvValoriCampuri.ColumnDisplayIndexChanged, AddressOf dgvValoriCampuri_ColumnDisplayIndexChanged
        AddHandler dgvValoriCampuri.CellValidating, AddressOf dgvValoriCampuri_CellValidating
        AddHandler dgvValoriCampuri.CellValueChanged, AddressOf dgvValoriCampuri_CellValueChanged

    End Sub

    'apel recursiv care populeaza tabel cu campurile gridului de campuri
    Private Sub fillTblValoriCampuri(ByVal drParinte As TreeViewSourceRow, ByRef tbl As DataTable, _
                                ByVal tabelDate As DataTable, ByRef existaCopii As Boolean)

        ' Sized to the full column count so the last two slots line up with codDevizGeneral and
        ' ReadOnly; DataRowCollection.Add copies the array into each new row.
        Dim drc() As DataRow
        Dim obj(tbl.Columns.Count - 1) As Object

        ' Visits each direct child of drParinte. A child with children produces a read-only row
        ' and is then recursed into, so every parent row is followed by its subtree (depth-first,
        ' parent first). A leaf produces an editable row with its stored values.
        For Each dr As TreeViewSourceRow In _tblTreeCapitoleSablon.Select(_tblTreeCapitoleSablon.codParinteColumn.ColumnName & " = " & drParinte.codNod)
            'verificare daca nodul de pe ramura stanga are copii

            If _tblTreeCapitoleSablon.Select(_tblTreeCapitoleSablon.codParinteColumn.ColumnName & " = " & dr.codNod).Length > 0 Then
                'exista copii
                existaCopii = True
                ' Values are placed by index in IndexCamp order, matching the field columns, which
                ' were created in the same order.
                drc = tabelDate.Select("codDevizGeneral=" & dr.codNod, "IndexCamp")

                'completez valori
                For ii As Integer = 0 To drc.Length - 1
                    ' Parent rows blank out editable and other fields; only bool fields show their
                    ' default, with "da" in any case as True.
                    If CInt(drc(ii).Item("Tip")) = enum_TipCampDG.editabil Then
                        obj(ii) = ""
                    ElseIf CInt(drc(ii).Item("Tip")) = enum_TipCampDG.bool Then
                        If drc(ii).Item("ValoareImplicita").ToString.ToLower = "da" Then
                            obj(ii) = True
                        Else
                            obj(ii) = False
                        End If
                    Else
                        obj(ii) = ""
                    End If
                Next
                'codul capitolului si marcajul de capitol needitabil
                obj(obj.Length - 2) = dr.codNod
                obj(obj.Length - 1) = True

                tbl.Rows.Add(obj)
                ' Recursion happens after adding the parent row, so children appear directly below
                ' it.
                fillTblValoriCampuri(dr, tbl, tabelDate, existaCopii)

            Else
                drc = tabelDate.Select("codDevizGeneral=" & dr.codNod, "IndexCamp")

                For ii As Integer = 0 To drc.Length - 1
                    If CInt(drc(ii).Item("Tip")) = enum_TipCampDG.editabil Then
                        ' Leaf rows show the stored Continut for editable fields.
                        obj(ii) = drc(ii).Item("Continut")
                    ElseIf CInt(drc(ii).Item("Tip")) = enum_TipCampDG.bool Then
                        If drc(ii).Item("ValoareImplicita").ToString.ToLower = "da" Then
                            obj(ii) = True
                        Else
                            obj(ii) = False
                        End If
                    Else
                        ' Other field types show their ValoareImplicita.
                        obj(ii) = drc(ii).Item("ValoareImplicita")
                    End If
                Next

                obj(obj.Length - 2) = dr.codNod
                ' False lets CellPainting leave the leaf's cells editable, except Sumar.
                obj(obj.Length - 1) = False
                tbl.Rows.Add(obj)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes each grid row's display name as indentation plus the chapter table's text. Level 1
    ''' gets 2 spaces, and each further level adds 6. For example, level 3 gets 2 + 12 = 14 spaces.
    ''' </summary>
    Private Sub PopulareCampDenumire()
        'populare camp denumire

        For Each dr As DataRow In tblCampuri.Select
            ' Rows are matched back to the chapter table through codDevizGeneral, so every grid
            ' row must have a tree row.
            Dim dr2 As TreeViewSourceRow = _tblTreeCapitoleSablon.FindBycodNod(CLng(dr.Item("codDevizGeneral")))

            'completare denumire
            Dim nivel As Long = 0
            ' nivel starts at 0 and is expected to come back from getLevel holding the chapter's
            ' depth.
            _tblTreeCapitoleSablon.getLevel(dr2, nivel)
            Dim pozSpatii As String = "  "
            For ii As Long = 2 To nivel
                pozSpatii = pozSpatii & "      "
            Next
            dr.Item("Denumire") = pozSpatii & dr2.Denumire
        Next
    End Sub

    ''' <summary>
    ''' Adds one field to every structure row of a template, including invisible chapters, so all
    ''' chapters share the same columns. It opens its own connection when none is given and runs
    ''' with or without a transaction.
    ''' </summary>
    Public Shared Sub adaugaCamp(ByVal codsablon As Long, ByVal denumire As String, ByVal simbol As String, ByVal continut As String, ByVal tip As enum_TipCampDG, _
                                 ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        If IsNothing(cnn) Then cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cod As Long
        If IsNothing(tran) Then
            ' getCodMax minus 1 because ROW_NUMBER starts at 1. For example, getCodMax 700 gives a
            ' base of 699, so the new rows get 700, 701 and so on.
            cod = New clsGetCod("CampuriDG", "codCampDevizGeneral", cnn).getCodMax - 1
        Else
            cod = New clsGetCod("CampuriDG", "codCampDevizGeneral", cnn, tran).getCodMax - 1
        End If

        Dim cmdText As String
        cmdText = "SELECT CASE WHEN MAX(IndexCamp) IS NULL THEN 0 ELSE MAX(IndexCamp) END FROM CampuriDG CDG INNER JOIN " & vbCrLf & _
                  "   StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                  "WHERE SSDG.codSablonDevizGeneral = " & codsablon
        Dim index As Long
        If IsNothing(tran) Then
            ' New fields go after the template's current highest IndexCamp, so they appear as the
            ' last column; an empty template gives 1.
            index = CLng(utilDB.executeScalar(cmdText, cnn)) + 1
        Else
            index = CLng(utilDB.executeScalar(cmdText, cnn, tran)) + 1
        End If

        ' One inserted row per chapter, each with the same name, symbol, content, type and index
        ' and an empty default.
        cmdText = "INSERT INTO CampuriDG (codCampDevizGeneral, codDevizGeneral, Denumire, Simbol, Continut, Tip, IndexCamp, ValoareImplicita )" & vbCrLf & _
                  "SELECT " & cod & " + (ROW_NUMBER() OVER (ORDER BY codDevizGeneral)) AS codCampDevizGeneral, codDevizGeneral, " & vbCrLf & _
                  "   " & utilDB.formatareTip(denumire, enum_TipFormatare.sir) & " AS Denumire," & vbCrLf & _
                  "   " & utilDB.formatareTip(simbol, enum_TipFormatare.sir) & " AS Simbol, " & vbCrLf & _
                  "   " & utilDB.formatareTip(continut, enum_TipFormatare.sir) & " AS Continut, " & _
                    CInt(tip) & " AS Tip, " & _
                    index & " AS IndexCamp, " & vbCrLf & _
                  "   '' AS ValoareImplicita" & vbCrLf & _
                  "FROM StructuraSablonDevizGeneral " & vbCrLf & _
                  "WHERE codSablonDevizGeneral=" & codsablon

        If IsNothing(tran) Then
            utilDB.executeNonQuery(cmdText, cnn)
        Else
            utilDB.executeNonQuery(cmdText, cnn, tran)
        End If
    End Sub
    ''' <summary>
    ''' Convenience overload with a fresh connection and no transaction.
    ''' </summary>
    Public Shared Sub adaugaCamp(ByVal codsablon As Long, ByVal denumire As String, ByVal simbol As String, ByVal continut As String, ByVal tip As enum_TipCampDG)
        adaugaCamp(codsablon, denumire, simbol, continut, tip, New SqlConnection(utilDB.dataBaseConnectionString), Nothing)
    End Sub


    ''' <summary>
    ''' Modifica denumirea simbolul continutul si valoarea implicita ale campurilor din sabloane/devize
    ''' </summary>
    ''' <param name="codsablon">cod sablon</param>
    ''' <param name="denumireVeche">denumire camp inainte de modificare</param>
    ''' <param name="denumireNoua">denumire camp modificat</param>
    ''' <param name="simbolVechi">simbol camp inainte de modificare</param>
    ''' <param name="simbolNou">simbol camp modificat</param>
    ''' <param name="tip">tip camp modificat</param>
    ''' <remarks></remarks>
    Public Shared Sub modificareCamp(ByVal codsablon As Long, ByVal denumireVeche As String, ByVal denumireNoua As String, _
                                     ByVal simbolVechi As String, ByVal simbolNou As String, ByVal tip As enum_TipCampDG, _
                                     ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        ' The first UPDATE renames the fields with the old name in this template, rewrites
        ' [simbolVechi] to [simbolNou] in their Continut and sets Tip. This overload does not
        ' change the Simbol column itself.
        Dim cmdText As String

        cmdText = "   UPDATE CampuriDG SET Denumire = " & utilDB.formatareTip(denumireNoua, enum_TipFormatare.sir) & vbCrLf & _
                  "       , Continut = REPLACE(Continut,'[" & utilDB.OptimizareStrForSql(simbolVechi) & "]','[" & utilDB.OptimizareStrForSql(simbolNou) & "]') " & vbCrLf & _
                  "       , Tip = '" & CInt(tip) & "'" & vbCrLf & _
                  "   FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral INNER JOIN " & vbCrLf & _
                  "       SablonDevizGeneral SDG ON SSDG.codSablonDevizGeneral = SDG.codSablonDevizGeneral " & vbCrLf & _
                  "   WHERE SDG.codSablonDevizGeneral = " & codsablon & " AND CDG.Denumire=" & utilDB.formatareTip(denumireVeche, enum_TipFormatare.sir)
        ' Both statements share the caller's connection and transaction.
        utilDB.executeNonQuery(cmdText, cnn, tran)

        'modificare valoare implicita si continut
        cmdText = "   UPDATE CampuriDG SET Continut = REPLACE(Continut,'[" & utilDB.OptimizareStrForSql(simbolVechi) & "]','[" & utilDB.OptimizareStrForSql(simbolNou) & "]'), " & vbCrLf & _
                  "       ValoareImplicita = REPLACE(ValoareImplicita,'[" & utilDB.OptimizareStrForSql(simbolVechi) & "]','[" & utilDB.OptimizareStrForSql(simbolNou) & "]')" & vbCrLf & _
                  "   FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral INNER JOIN " & vbCrLf & _
                  "       SablonDevizGeneral SDG ON SSDG.codSablonDevizGeneral = SDG.codSablonDevizGeneral " & vbCrLf & _
                  "   WHERE SDG.codSablonDevizGeneral = " & codsablon
        utilDB.executeNonQuery(cmdText, cnn, tran)
    End Sub
    ''' <summary>
    ''' Variant without a transaction that also sets Simbol and replaces Continut outright with the
    ''' given text. The reference rewrite for the other fields then runs as a separate statement.
    ''' </summary>
    Public Shared Sub modificareCamp(ByVal codsablon As Long, ByVal denumireVeche As String, ByVal denumireNoua As String, _
                                     ByVal simbolVechi As String, ByVal simbolNou As String, ByVal continut As String, ByVal tip As enum_TipCampDG)
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmdText As String

        cmdText = "   UPDATE CampuriDG SET Denumire = " & utilDB.formatareTip(denumireNoua, enum_TipFormatare.sir) & vbCrLf & _
                  "       , Simbol = '" & utilDB.OptimizareStrForSql(simbolNou) & "'" & vbCrLf & _
                  "       , Continut = '" & utilDB.OptimizareStrForSql(continut) & "'" & vbCrLf & _
                  "       , Tip = '" & CInt(tip) & "'" & vbCrLf & _
                  "   FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral INNER JOIN " & vbCrLf & _
                  "       SablonDevizGeneral SDG ON SSDG.codSablonDevizGeneral = SDG.codSablonDevizGeneral " & vbCrLf & _
                  "   WHERE SDG.codSablonDevizGeneral = " & codsablon & " AND CDG.Denumire=" & utilDB.formatareTip(denumireVeche, enum_TipFormatare.sir)
        utilDB.executeNonQuery(cmdText, cnn)

        'modificare valoare implicita si continut
        cmdText = "   UPDATE CampuriDG SET Continut = REPLACE(Continut,'[" & utilDB.OptimizareStrForSql(simbolVechi) & "]','[" & utilDB.OptimizareStrForSql(simbolNou) & "]'), " & vbCrLf & _
                  "       ValoareImplicita = REPLACE(ValoareImplicita,'[" & utilDB.OptimizareStrForSql(simbolVechi) & "]','[" & utilDB.OptimizareStrForSql(simbolNou) & "]')" & vbCrLf & _
                  "   FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral INNER JOIN " & vbCrLf & _
                  "       SablonDevizGeneral SDG ON SSDG.codSablonDevizGeneral = SDG.codSablonDevizGeneral " & vbCrLf & _
                  "   WHERE SDG.codSablonDevizGeneral = " & codsablon
        utilDB.executeNonQuery(cmdText, cnn)
    End Sub

    ''' <summary>
    ''' The grid is rebuilt whatever the dialog returns, so a field added and then cancelled still
    ''' shows.
    ''' </summary>
    Private Sub tsmiCampNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCampNou.Click
        Dim frm As New frmAddModifCampuriDG(_codSablonAfisat)
        frm.ShowDialog()

        fillGridValoriCampuri(_codSablonAfisat)

    End Sub
    ''' <summary>
    ''' Valoare and Sumar are built-in fields added with each first chapter and are refused here as
    ''' well as in the menu.
    ''' </summary>
    Private Sub tsmiModificareCamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareCamp.Click
        If dgvValoriCampuri.CurrentCell Is Nothing Then Exit Sub

        Dim denumCamp As String = dgvValoriCampuri.Columns(dgvValoriCampuri.CurrentCell.ColumnIndex).DataPropertyName
        If denumCamp.ToLower.Equals("valoare") OrElse denumCamp.ToLower.Equals("sumar") Then
            MessageBox.Show("Nu puteti modifica acest camp!")
            Exit Sub
        End If

        Dim frm As New frmAddModifCampuriDG(_codSablonAfisat, denumCamp)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            fillGridValoriCampuri(_codSablonAfisat)
        End If


    End Sub

#End Region



    ''' <summary>
    ''' Depth-first search for the first node whose IsVisible is true. A visible node returns its
    ''' code without its children being searched, and an invisible one has its subtree searched. 0
    ''' means none was found, so a subtree result of 0 moves on to the next sibling.
    ''' </summary>
    Private Function getCodNodPrimVizibil(ByVal nodes As TreeNodeCollection) As Long
        For Each nod As DataSourceTreeNode In nodes
            If nod.IsVisible Then
                Return nod.DataSource.codNod
            End If

            If nod.Nodes.Count > 0 Then
                Dim cod As Long = getCodNodPrimVizibil(nod.Nodes)
                If cod <> 0 Then
                    Return cod
                End If
            End If

        Next

        Return 0

    End Function

#Region " Formatare DGV "

    Private Sub dgvCampuri_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
    End Sub

    ''' <summary>
    ''' Applies row-level locks while painting. On parent rows (ReadOnly true), every editable cell
    ''' is greyed and locked except Sumar, which keeps the editable colour. On leaf rows, only Sumar
    ''' is greyed and locked. As a result Sumar can be edited only on parent chapters. Columns
    ''' already read-only are skipped.
    ''' </summary>
    Private Sub dgvValoriCampuri_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvValoriCampuri.CellPainting
        If e.RowIndex = -1 OrElse e.ColumnIndex = -1 Then Exit Sub

        Dim dgvr As DataGridViewRow = dgvValoriCampuri.Rows(e.RowIndex)
        If dgvValoriCampuri.Columns(e.ColumnIndex).ReadOnly Then Exit Sub

        If CBool(dgvr.Cells("ReadOnly").Value) Then
            'capitole needitabile
            e.CellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly

            If dgvValoriCampuri.Columns(e.ColumnIndex).DataPropertyName.ToLower = "sumar" Then
                e.CellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Else
                dgvr.Cells(e.ColumnIndex).ReadOnly = True
            End If

        Else
            Select Case dgvValoriCampuri.Columns(e.ColumnIndex).DataPropertyName.ToLower
                Case "sumar" 'coloana sume parinte pentru sabloane/intermediare
                    e.CellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                    dgvr.Cells(e.ColumnIndex).ReadOnly = True

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Lets other code stop column reordering from being written to the database.
    ''' </summary>
    Public Sub scoateEvenimentulIndexChanged()
        RemoveHandler dgvValoriCampuri.ColumnDisplayIndexChanged, AddressOf dgvValoriCampuri_ColumnDisplayIndexChanged
    End Sub
    ''' <summary>
    ''' Stores the new position as IndexCamp (DisplayIndex + 1) for every copy of the field in the
    ''' template. For example, display index 2 becomes IndexCamp 3. The handler is attached only
    ''' through AddHandler so rebuilds can detach it.
    ''' </summary>
    Private Sub dgvValoriCampuri_ColumnDisplayIndexChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        Dim indexCamp As Long = e.Column.DisplayIndex + 1
        Dim denCamp As String = e.Column.DataPropertyName

        Dim cmdText As String = "UPDATE CampuriDG SET IndexCamp=" & indexCamp & vbCrLf & _
                                "FROM CampuriDG CDG INNER JOIN " & vbCrLf & _
                                "   StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                                "WHERE CDG.Denumire='" & utilDB.OptimizareStrForSql(denCamp) & "' AND SSDG.codSablonDevizGeneral=" & _codSablonAfisat
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        utilDB.executeNonQuery(cmdText, cnn)

    End Sub

    ''' <summary>
    ''' The shared right-click helper runs first. Then a right click on a cell or on empty space
    ''' gets the field menu, and a click on the header area gets the header display menu.
    ''' </summary>
    Private Sub dgvValoriCampuri_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvValoriCampuri.MouseDown

        utilControale.DataGridViewClicDreapta(sender, e)

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim ht As DataGridView.HitTestInfo = dgvValoriCampuri.HitTest(e.X, e.Y)

            If ht.RowIndex > -1 OrElse ht Is DataGridView.HitTestInfo.Nowhere Then
                'pentru campuri
                dgvValoriCampuri.ContextMenuStrip = cmsCampuri
            Else
                'pentru cap tabel
                dgvValoriCampuri.ContextMenuStrip = cmsCapTabel
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes a field from every chapter of the template, but only when no field's Continut
    ''' contains its symbol in brackets. For example, symbol X is searched as "[X]". Valoare and
    ''' Sumar are refused.
    ''' </summary>
    Private Sub tsmiStergereCamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereCamp.Click
        If dgvValoriCampuri.CurrentCell Is Nothing Then Exit Sub

        Dim dgvc As DataGridViewColumn = dgvValoriCampuri.Columns(dgvValoriCampuri.CurrentCell.ColumnIndex)

        Dim denumire As String = dgvc.DataPropertyName
        Select Case denumire.ToLower
            Case "valoare", "sumar"
                MessageBox.Show("Nu puteti sterge acest camp!")
                Exit Sub
        End Select


        If MessageBox.Show("Stergeti campul selectat!", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim cmdText As String
        cmdText = "SELECT Simbol FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON " & vbCrLf & _
                  " CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                  "WHERE SSDG.codSablonDevizGeneral= " & _codSablonAfisat & " AND CDG.Denumire='" & utilDB.OptimizareStrForSql(denumire) & "' AND CDG.Simbol IS NOT NULL"
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        ' Takes the field's symbol from the first matching non-null row; the reference check below
        ' searches for it.
        Dim simbolCol As String = utilDB.executeScalar(cmdText, cnn).ToString

        'verificare continut
        cmdText = "SELECT COUNT(*) FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON " & vbCrLf & _
                        " CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                        "WHERE SSDG.codSablonDevizGeneral= " & _codSablonAfisat & " AND CDG.Continut IS NOT NULL AND CHARINDEX('[" & utilDB.OptimizareStrForSql(simbolCol) & "]',CDG.Continut)<>0"
        ' The count also includes the field's own rows if their content contains the bracketed
        ' symbol.
        If CLng(utilDB.executeScalar(cmdText, cnn)) = 0 Then

            cmdText = "DELETE FROM CampuriDG" & vbCrLf & _
                      "FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON " & vbCrLf & _
                      " CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                      "WHERE SSDG.codSablonDevizGeneral= " & _codSablonAfisat & " AND CDG.Denumire='" & utilDB.OptimizareStrForSql(denumire) & "'"
            utilDB.executeNonQuery(cmdText, cnn)

            fillGridValoriCampuri(_codSablonAfisat)

        Else
            MessageBox.Show("Acest camp este folosit in formulele altor campuri!")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Clicking an item cancels the close, so both checkboxes can be toggled in one opening. On any
    ''' other close, the visible field headers are rebuilt: with both options checked "Name( [S] )",
    ''' with only symbol checked "S", otherwise "Name". The columns are then resized.
    ''' </summary>
    Private Sub cmsCapTabel_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsCapTabel.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then e.Cancel = True : Exit Sub

        For Each dc As DataGridViewColumn In dgvValoriCampuri.Columns
            If Not dc.Visible Then Continue For
            If dc.DataPropertyName = "Denumire" Then
                Continue For
            End If

            Dim nume As String = dc.DataPropertyName
            ' Each visible column other than Denumire must have a row in _dtCampuri, since index 0
            ' is read directly.
            Dim simbol As String = _dtCampuri.Select("Denumire='" & nume & "'")(0).Item("Simbol").ToString
            Dim nume2 As String = ""

            If tsmiAfiseazaDenumire.Checked AndAlso tsmiAfiseazaSimbol.Checked Then
                nume2 = nume & "( [" & simbol & "] )"
            ElseIf tsmiAfiseazaSimbol.Checked Then
                nume2 = simbol
            Else
                nume2 = nume
            End If

            dc.HeaderText = nume2

        Next

        setColumnsWidths()

    End Sub

    Private Sub cmsCapTabel_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsCapTabel.Opening
        ' Guarantees at least one header option is checked, so headers never end up blank.
        If Not tsmiAfiseazaDenumire.Checked AndAlso Not tsmiAfiseazaSimbol.Checked Then tsmiAfiseazaDenumire.Checked = True
    End Sub

    ''' <summary>
    ''' Saves an edited cell. A checkbox is stored as "Da" or "Nu" and text as typed. The same
    ''' string goes into both ValoareImplicita and Continut, but only for that field name on the
    ''' current row's chapter in this template.
    ''' </summary>
    Private Sub dgvValoriCampuri_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If e.RowIndex = -1 OrElse e.ColumnIndex = -1 Then Exit Sub

        Dim dgvc As DataGridViewCell = dgvValoriCampuri.Rows(e.RowIndex).Cells(e.ColumnIndex)

        ' The chapter code comes from CurrentRow's bound DataRow, not from e.RowIndex.
        Dim codDG As Long = CType(CType(dgvValoriCampuri.CurrentRow.DataBoundItem, DataRowView).Row.Item("codDevizGeneral"), Long)

        Dim valoareCamp As String = "Nu"

        If TypeOf dgvc Is DataGridViewCheckBoxCell Then
            If CBool(dgvc.Value) = True Then
                valoareCamp = "Da"
            Else
                valoareCamp = "Nu"
            End If
        ElseIf TypeOf dgvc Is DataGridViewTextBoxCell Then
            valoareCamp = dgvc.Value.ToString
        End If

        Dim denumire As String = dgvValoriCampuri.Columns(e.ColumnIndex).DataPropertyName

        Dim cmdText As String = "UPDATE CDG SET ValoareImplicita = '" & utilDB.OptimizareStrForSql(valoareCamp) & "', Continut='" & utilDB.OptimizareStrForSql(valoareCamp) & "' " & vbCrLf & _
                                "FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                                "WHERE SSDG.codSablonDevizGeneral = " & _codSablonAfisat & " AND CDG.Denumire = '" & utilDB.OptimizareStrForSql(denumire) & "' AND CDG.codDevizGeneral = " & codDG
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        utilDB.executeNonQuery(cmdText, cnn)

        ' Widths are recomputed because the new text may be wider or narrower.
        setColumnsWidths()

    End Sub

    ''' <summary>
    ''' Validates text edits. Read-only and checkbox cells pass, and numbers are accepted as typed.
    ''' Anything else is treated as a formula, which passes only if the field has a symbol,
    ''' UtilDG.verificaContinutCampDG accepts it, and UtilDG.verificaFormula returns an empty
    ''' message.
    ''' </summary>
    Private Sub dgvValoriCampuri_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
        Dim dgvc As DataGridViewCell = dgvValoriCampuri.Rows(e.RowIndex).Cells(e.ColumnIndex)

        Dim valoareCamp As String = "Nu"

        ' Cells locked by CellPainting are skipped here.
        If dgvc.ReadOnly Then Exit Sub

        If TypeOf dgvc Is DataGridViewCheckBoxCell Then
            Exit Sub

        ElseIf TypeOf dgvc Is DataGridViewTextBoxCell Then
            valoareCamp = e.FormattedValue.ToString
            If IsNumeric(valoareCamp) Then Exit Sub

            'verificare continut
            Dim denumire As String = dgvValoriCampuri.Columns(e.ColumnIndex).DataPropertyName
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            ' This lookup filters only on the field name, not on the template.
            Dim cmdText As String = "SELECT ISNULL(Simbol,'') FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON " & vbCrLf & _
                                    "   CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                                    "WHERE CDG.denumire = '" & utilDB.OptimizareStrForSql(denumire) & "'"
            Dim simbol As String = utilDB.executeScalar(cmdText, cnn).ToString
            If simbol = "" Then
                MessageBox.Show("Campul nu are un simbol definit! Nu se poate verifica validitatea formulei!")
                ' With no symbol the value is cleared and the edit is not cancelled.
                dgvc.Value = ""
                Exit Sub
            End If
            If Not UtilDG.verificaContinutCampDG(_codSablonAfisat, denumire, valoareCamp, enum_TipCampDG.editabil) Then
                MessageBox.Show("Formula nu este valida!")
                e.Cancel = True
                Exit Sub
            End If

            Dim dr As DataRow = CType(dgvValoriCampuri.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
            Dim modEditSumar As Boolean = False

            ' The CM column only exists in some tables; when absent, modEditSumar stays False.
            If dr.Table.Columns.Contains("CM") Then modEditSumar = Optim.getBoolValue(dr.Item("CM"), False)

            Dim rezVerificareFormula As String = UtilDG.verificaFormula(moduriEditare.Sablon, _codSablonAfisat, Optim.getLongValue(dr.Item("codDevizGeneral")), _
                                                                        valoareCamp, modEditSumar)
            If Not String.IsNullOrEmpty(rezVerificareFormula) Then
                ' Retry keeps the user in the cell (e.Cancel). Cancel reverts the cell to its
                ' previous value.
                Select Case MessageBox.Show(rezVerificareFormula, "Invalid", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
                    Case Windows.Forms.DialogResult.Retry
                        e.Cancel = True

                    Case Windows.Forms.DialogResult.Cancel
                        dgvValoriCampuri.CancelEdit()

                End Select
                Exit Sub
            End If

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Enables menu items by tree depth: template actions on level 1, collection actions on level
    ''' 0, and adding a template on either. It assumes a node is selected.
    ''' </summary>
    Private Sub cmsTreeSabloane_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTreeSabloane.Opening
        Dim nivel As Integer = trvSabloane.SelectedNode.Level

        tsmiAdaugaSablon.Enabled = True
        tsmiModificaSablon.Enabled = nivel = 1
        tsmiStergeSablon.Enabled = nivel = 1
        tsmiAdaugareColectie.Enabled = nivel = 0
        tsmiModificareColectie.Enabled = nivel = 0
        tsmiStergereColectie.Enabled = nivel = 0
        tsmiCloneazaSablon.Enabled = nivel = 1

    End Sub

    ''' <summary>
    ''' Adds a collection: a SablonDevizGeneral row with parent 0, which makes it a top node. It is
    ''' added to the local tree table with ReadOnly 0 and then selected. The commit and rollback
    ''' pattern matches the template add.
    ''' </summary>
    Private Sub tsmiAdaugareColectie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareColectie.Click
        Dim codNodSablonNou As Long

        Dim frm As New frmInformatii
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction

            Try
                codNodSablonNou = adaugaSablon(frm.txtDenumire.Text, 0, cnn, tran)
                tran.Commit()
            Finally
                Try
                    tran.Rollback()
                Catch ex As Exception

                End Try
                cnn.Close()
            End Try

            With _tblTreeSabloane.AddTreeViewSourceRow(codNodSablonNou, 0 _
                    , frm.txtDenumire.Text, frm.txtDenumire.Text _
                    , "Black", 26 _
                    , 26, True _
                    , 1, "", True, 1, False, True, 0, "", 0, 0, 0 _
                    , False, "", Today, Today, Today, False, 0D)
                .Item("ReadOnly") = 0
            End With
            trvSabloane.selectNod(codNodSablonNou, False)

        End If

    End Sub

    ''' <summary>
    ''' Same rename flow as for templates, applied to the selected collection.
    ''' </summary>
    Private Sub tsmiModificareColectie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareColectie.Click
        If trvSabloane.SelectedNode Is Nothing Then Exit Sub

        Dim codNod As Long = trvSabloane.SelectedDataSourceNode.DataSource.codNod
        Dim frm As New frmInformatii("SablonDevizGeneral", "Denumire", codNod, "codSablonDevizGeneral")

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim cmdText As String = "UPDATE SablonDevizGeneral SET Denumire='" & _
                utilDB.OptimizareStrForSql(frm.txtDenumire.Text) & _
                "' WHERE codSablonDevizGeneral=" & codNod.ToString
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            utilDB.executeNonQuery(cmdText, cnn)

            fillSabloane()
            trvSabloane.selectNod(codNod)
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation before checking ReadOnly, the reverse of the template delete. It then
    ''' deletes the SablonDevizGeneral row with the selected code and reloads the tree.
    ''' </summary>
    Private Sub tsmiStergereColectie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereColectie.Click
        If trvSabloane.SelectedNode Is Nothing Then Exit Sub

        If MessageBox.Show("Stergeri colectia de sabloane?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If CBool(trvSabloane.SelectedDataSourceNode.DataSource.Item("ReadOnly")) Then
            MessageBox.Show("Nu puteti sterge acest sablon!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim cnText As String = "DELETE FROM SablonDevizGeneral WHERE codSablonDevizGeneral=" & trvSabloane.SelectedDataSourceNode.DataSource.codNod.ToString
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        utilDB.executeNonQuery(cnText, cnn)

        fillSabloane()

    End Sub

    ''' <summary>
    ''' Measures each column's content width with AllCells, then switches to manual widths. If the
    ''' visible columns together are wider than the grid, text columns are scaled down by
    ''' grid/total; otherwise each text column gets 10 extra pixels. Checkbox columns always keep
    ''' their measured width.
    ''' </summary>
    Private Sub setColumnsWidths()
        dgvValoriCampuri.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        Dim dic As New Dictionary(Of DataGridViewColumn, Integer)
        For Each dgvc As DataGridViewColumn In dgvValoriCampuri.Columns
            ' Widths are recorded while AutoSizeColumnsMode is AllCells, because switching to None
            ' keeps them but later assignments overwrite them.
            dic.Add(dgvc, dgvc.Width)
        Next

        dgvValoriCampuri.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        'latime grid
        Dim wGrd As Integer = dgvValoriCampuri.Width
        Dim wColTotal As Integer = 0
        Dim proc As Decimal = 1

        For Each col As DataGridViewColumn In dgvValoriCampuri.Columns
            If Not col.Visible Then Continue For
            ' totalul latime coloane
            wColTotal += dic(col)

        Next
        ' For example, a grid of 100 with columns totalling 120 gives proc ≈ 0.833, so a 60-pixel
        ' text column becomes 50; the Decimal product is rounded to an Integer width.
        If wColTotal > wGrd Then
            'grid2.width = 100 -> colT.width=120 
            proc = CDec(wGrd) / CDec(wColTotal)

            For Each col As DataGridViewColumn In dgvValoriCampuri.Columns
                If Not col.Visible Then Continue For
                If TypeOf col Is DataGridViewCheckBoxColumn Then
                    col.Width = dic(col)
                Else
                    col.Width = dic(col) * proc
                End If
            Next

        Else
            'grid2.width = 120 -> colT.width=100 
            For Each col As DataGridViewColumn In dgvValoriCampuri.Columns
                If Not col.Visible Then Continue For
                If TypeOf col Is DataGridViewCheckBoxColumn Then
                    col.Width = dic(col)
                Else
                    col.Width = dic(col) + 10
                End If
            Next

        End If

    End Sub

#Region " Menu Strip Campuri "
    ''' <summary>
    ''' Column tag set in fillGridValoriCampuri. coloanaProprie is true when the field's smallest
    ''' code exceeds 50000000, and it is the only flag cmsCampuri_Opening reads.
    ''' </summary>
    Private Class dgvValoriCampuriColumnTag
        Public coloanaProprie As Boolean
    End Class

    ''' <summary>
    ''' Sets the field menu's items before it opens. Chapter rename and delete are enabled only for
    ''' chapters with codes above 50000000. Value editing needs a writable checkbox cell. A new
    ''' field needs a template code above 50000000. Field modify and delete need a tagged column
    ''' other than Valoare and Sumar.
    ''' </summary>
    Private Sub cmsCampuri_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsCampuri.Opening
        With tsmiModificaCapitol
            If Not IsNothing(dgvValoriCampuri.CurrentRow) AndAlso CLng(dgvValoriCampuri.CurrentRow.Cells("codDevizGeneral").Value) > 50000000 Then
                .Visible = True
                .Enabled = True
            Else
                .Visible = True
                .Enabled = False
            End If
        End With
        With tsmiStergeCapitol
            If Not IsNothing(dgvValoriCampuri.CurrentRow) AndAlso CLng(dgvValoriCampuri.CurrentRow.Cells("codDevizGeneral").Value) > 50000000 Then
                .Visible = True
                .Enabled = True
            Else
                .Visible = True
                .Enabled = False
            End If
        End With
        With tsmiEditareValoare
            If Not IsNothing(dgvValoriCampuri.CurrentCell) AndAlso Not dgvValoriCampuri.CurrentCell.ReadOnly AndAlso TypeOf dgvValoriCampuri.CurrentCell Is DataGridViewCheckBoxCell Then
                .Enabled = True
            Else
                .Enabled = False
            End If
        End With
        With tsmiCampNou
            .Visible = True
            .Enabled = _codSablonAfisat > 50000000
        End With

        With tsmiModificareCamp
            .Visible = Not IsNothing(dgvValoriCampuri.CurrentCell)
            ' Tag is cast without a Nothing check. Hidden helper columns have no tag, so this
            ' relies on the current cell being in a visible column.
            .Enabled = Not IsNothing(dgvValoriCampuri.CurrentCell) AndAlso CType(dgvValoriCampuri.CurrentCell.OwningColumn.Tag, dgvValoriCampuriColumnTag).coloanaProprie AndAlso _
                    Not dgvValoriCampuri.CurrentCell.OwningColumn.DataPropertyName.ToLower = "valoare" AndAlso _
                    Not dgvValoriCampuri.CurrentCell.OwningColumn.DataPropertyName.ToLower = "sumar"

        End With

        With tsmiStergereCamp
            .Visible = Not IsNothing(dgvValoriCampuri.CurrentCell)
            .Enabled = Not IsNothing(dgvValoriCampuri.CurrentCell) AndAlso CType(dgvValoriCampuri.CurrentCell.OwningColumn.Tag, dgvValoriCampuriColumnTag).coloanaProprie AndAlso _
                    Not dgvValoriCampuri.CurrentCell.OwningColumn.DataPropertyName.ToLower = "valoare" AndAlso _
                    Not dgvValoriCampuri.CurrentCell.OwningColumn.DataPropertyName.ToLower = "sumar"
        End With

    End Sub
#End Region

    ''' <summary>
    ''' Opens the field editor for the current chapter and column. On OK, the resulting formula is
    ''' written into the cell, which raises CellValueChanged and stores it.
    ''' </summary>
    Private Sub tsmiEditareValoare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditareValoare.Click
        If dgvValoriCampuri.CurrentCell Is Nothing Then Exit Sub

        Dim codDG As Long = CLng(dgvValoriCampuri.CurrentRow.Cells("codDevizGeneral").Value)
        Dim denumCol As String = ""

        denumCol = dgvValoriCampuri.Columns(dgvValoriCampuri.CurrentCell.ColumnIndex).DataPropertyName

        Dim frmEdCamp As New frmAddModifCampuriDG(_codSablonAfisat, codDG, denumCol)
        If frmEdCamp.ShowDialog() = Windows.Forms.DialogResult.OK Then
            dgvValoriCampuri.CurrentCell.Value = frmEdCamp.txtFormula.Text
        End If

    End Sub

    Private Sub ParametriSablonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParametriSablonToolStripMenuItem.Click
        ' Opens the parameter dialog in its template mode for the shown template.
        Dim frm As New frmParametriDG(_codSablonAfisat, frmParametriDG.tipDschidereParametri.SablonDevizGeneral)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The numeric keypad's decimal key is swallowed, and the current culture's decimal separator
    ''' is sent instead. For example, under a culture whose separator is a comma, the key types ",".
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData

            Case Keys.Decimal

                SendKeys.Send(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

                Return True

        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function


    ''' <summary>
    ''' Closing goes through FormClosed, which removes the form from the shared list and disposes
    ''' it.
    ''' </summary>
    Private Sub tsbtnIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnIesire.Click
        Me.Close()
    End Sub
End Class
