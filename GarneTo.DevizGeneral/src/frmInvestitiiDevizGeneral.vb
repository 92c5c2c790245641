' A single-instance window for investment estimates. It shows a tree of structure nodes under a
' fixed root code next to a grid of estimate (Deviz) rows for the selected node, and lets the user
' add investments, objects and estimates, attach a template, rename, delete and duplicate nodes.
' Data loads late: Load starts a timer, and its first tick runs MySetup, which fills the tree, the
' estimate table and the summary tables. Picking a tree node changes the grid's row filter or
' embeds an editor form. Most edits run SQL straight away and then rebuild the tree and reselect a
' node. Duplication runs on a BackgroundWorker, and the copy is renamed in its completion handler.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.ComponentModel
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents

Public Class frmInvestitiiDevizGeneral

    ''' <summary>
    ''' The constructor is private, so callers must use getInstance. Grid formatting comes after
    ''' InitializeComponent because dgvDevize only exists once that call has run.
    ''' </summary>
    Private Sub New()
        'aceasta apel este obligatoriu
        InitializeComponent()

        'dupa apel facem formatarile pentru grid
        SetariFormatare.FormateazaDataGridViewExport(dgvDevize)

    End Sub

    ''' <summary>
    ''' Holds the Recapitulatii catalogue and the Devize table that the grid binds to. fillTree and
    ''' fillDevize add rows to Devize; fillGrid only changes its view filter.
    ''' </summary>
    Private _dsStructuraDG As New dsStructuraDevizGeneral
    ''' <summary>
    ''' The tree's row source. fillTree clears it and rebuilds it around a synthetic root row each
    ''' time.
    ''' </summary>
    Private _treeInvestitie As New TreeViewSourceDataTable
    ''' <summary>
    ''' The one shared window. FormClosed sets it back to Nothing so a later getInstance builds a
    ''' new one.
    ''' </summary>
    Private Shared m_Instance As frmInvestitiiDevizGeneral

    ''' <summary>
    ''' Reuses the cached window unless it was never made or has been disposed, and in both of those
    ''' cases creates a new one. A shown window that the user closes is disposed, so without the
    ''' IsDisposed check the caller would get a dead form.
    ''' </summary>
    Public Shared Function getInstance() As frmInvestitiiDevizGeneral

        If m_Instance Is Nothing Then
            m_Instance = New frmInvestitiiDevizGeneral
        Else
            If m_Instance.IsDisposed Then
                m_Instance = New frmInvestitiiDevizGeneral
            End If
        End If
        Return m_Instance
    End Function

    ''' <summary>
    ''' Runs once, from the first timer tick. fillTree goes first because it also calls fillDevize
    ''' and fillDenumiriRecapitulatii, which fill the tables the grid and its combo column bind to.
    ''' The first grid filter uses the same code that fillTree sets as the tree's top parent.
    ''' </summary>
    Private Sub MySetup()

        'setam arborele
        fillTree()

        fillRecapitulatii()


        fillGrid(CoduriParintiDevizGeneral.codParinteInvestitieDG - 1)

        ' The combo column reads its items from the summary-name table. Both DisplayMember and
        ' ValueMember are Denumire, so the cell stores the name text itself, and editareDeviz
        ' later looks this text up in Recapitulatii.
        dgvcol_Recapitulatie.DataSource = _tblDenumiriRecapitulatii
        dgvcol_Recapitulatie.DisplayMember = "Denumire"
        dgvcol_Recapitulatie.ValueMember = "Denumire"


        ' With auto-generation off, only the columns from the designer appear, even though Devize
        ' carries extra columns such as codParinte and Pozitie.
        dgvDevize.AutoGenerateColumns = False
        dgvDevize.DataSource = _dsStructuraDG.Devize

    End Sub

    ''' <summary>
    ''' Holds two kinds of rows. The first are each estimate's current summary, with a "(curenta)"
    ''' suffix and its own codDeviz. The second are all catalogue summaries, with codDeviz 0.
    ''' CellBeginEdit filters on both.
    ''' </summary>
    Private _tblDenumiriRecapitulatii As New DataTable
    ''' <summary>
    ''' Two Fills into the same table, with one Clear before the first, so a rerun rebuilds the
    ''' table instead of doubling it. The second Fill reuses the same adapter with new CommandText
    ''' and appends, with no Clear between the two.
    ''' </summary>
    Private Sub fillDenumiriRecapitulatii()
        Dim sqlCmd As String
        Dim sqlAdapter As SqlClient.SqlDataAdapter

        ' denumirile pentru deviz cu recapitulatie

        sqlCmd = "SELECT DISTINCT Denumire + '(curenta)' AS Denumire, codDeviz FROM Recapitulatie"


        sqlAdapter = New SqlClient.SqlDataAdapter(sqlCmd, utilDB.dataBaseConnectionString)

        _tblDenumiriRecapitulatii.Clear()
        sqlAdapter.Fill(_tblDenumiriRecapitulatii)

        ' toate denumirile
        sqlCmd = "SELECT Denumire, 0 AS codDeviz FROM Recapitulatii"
        sqlAdapter.SelectCommand.CommandText = sqlCmd
        sqlAdapter.Fill(_tblDenumiriRecapitulatii)

    End Sub

    ''' <summary>
    ''' Loads the summary catalogue that is used for the add-estimate dialog and for matching names
    ''' in editareDeviz. Only MySetup calls it.
    ''' </summary>
    Private Sub fillRecapitulatii()
        Dim sqlAdapter As SqlClient.SqlDataAdapter

        sqlAdapter = New SqlClient.SqlDataAdapter("SELECT codRecapitulatie, Denumire FROM Recapitulatii", utilDB.dataBaseConnectionString)
        sqlAdapter.Fill(_dsStructuraDG.Recapitulatii)


    End Sub

    ''' <summary>
    ''' Rebuilds the tree source. It adds a synthetic root row first, then loads every node under
    ''' the root's direct children, then reloads the estimates and summary names for those nodes. If
    ''' the root has no children, only the root row is shown, and Devize and the summary names are
    ''' not reloaded.
    ''' </summary>
    Private Sub fillTree()
        Dim codInvestitii As String


        _treeInvestitie.Clear()

        ' The root row's own code is codParinteInvestitieDG and its parent is that code minus one,
        ' which matches codParinteTop set further down, so this row sits at the top of the tree.
        _treeInvestitie.AddTreeViewSourceRow(CoduriParintiDevizGeneral.codParinteInvestitieDG, _
                                           CoduriParintiDevizGeneral.codParinteInvestitieDG - 1, _
                                           "Investitii Deviz General", _
                                           "Investitii Deviz General", _
                                           "Black", 0, 1, True, 1, "", True, 0, False, True, 1, "", 1, 1, 1, False, "", Today, Today, Today, False, 0)

        Dim sqlcmd As String
        Dim sqlAdapter As SqlClient.SqlDataAdapter
        Dim tbl As DataTable


        ' se iau investitiile asociate (arbore de structura)
        sqlcmd = "SELECT codStructura FROM Structura WHERE codParinte=" & CoduriParintiDevizGeneral.codParinteInvestitieDG
        sqlAdapter = New SqlClient.SqlDataAdapter(sqlcmd, utilDB.dataBaseConnectionString)
        tbl = New DataTable
        sqlAdapter.Fill(tbl)

        codInvestitii = ""
        Dim rw As DataRow
        ' Each child code is added with a leading separator. For example, children 5 and 9 give ",
        ' 5, 9", and the Substring(2) below turns this into "5, 9".
        For Each rw In tbl.Select
            codInvestitii = codInvestitii & ", " & rw(0).ToString
        Next

        If codInvestitii <> "" Then

            codInvestitii = codInvestitii.Substring(2)

            ' se iau si substructurile
            Dim tmp As String = UtilInv.getCoduriSubStructuri(codInvestitii, False, False, "")

            ' A separator is added only when there are substructures. IIf returns Object, hence
            ' the ToString.
            codInvestitii = codInvestitii & IIf(tmp <> "", ", ", "").ToString & tmp

            ' The query from UtilInv is wrapped as a subquery aliased Inv, so the codNod IN filter
            ' can be applied to whatever columns it produces.
            sqlcmd = "select * FROM (" & UtilInv.getSQLSFillInvestitii(False, False, enum_TipFereastraInvestitii.fDevizeGeneral, True, False, "", True, False) & " ) Inv " & vbCrLf & _
                     "WHERE codNod IN (" & codInvestitii & ")"


            sqlAdapter.SelectCommand.CommandText = sqlcmd
            ' Fill appends the loaded nodes after the root row that is already in the table.
            sqlAdapter.Fill(_treeInvestitie)


            ' Estimates are loaded before the summary names. Both use codes gathered only from the
            ' root's subtree.
            fillDevize(codInvestitii)
            fillDenumiriRecapitulatii()
        End If


        ' The top-parent code and the DataSource are set last, so the control binds to the
        ' finished table.
        trvInvestitii.codParinteTop = CoduriParintiDevizGeneral.codParinteInvestitieDG - 1
        trvInvestitii.DataSource = _treeInvestitie
    End Sub

    ''' <summary>
    ''' Queries nothing. It narrows the view of the Devize rows already loaded to the estimates that
    ''' UtilInv.getCoduriDeviz reports under the given node, as a comma list.
    ''' </summary>
    Private Sub fillGrid(ByVal codStructura As Long)
        Dim coduriDevize As String

        coduriDevize = UtilInv.getCoduriDeviz(codStructura.ToString)

        If coduriDevize <> "" Then
            ' An empty RowFilter would show every row. When there are no estimates, "codDeviz =
            ' -1" is used instead, so the grid shows nothing unless some row actually has that
            ' code.
            _dsStructuraDG.Devize.DefaultView.RowFilter = "codDeviz IN (" & coduriDevize & ")"
        Else
            _dsStructuraDG.Devize.DefaultView.RowFilter = "codDeviz = -1"
        End If

    End Sub

    ''' <summary>
    ''' Loads the estimate rows for the given comma list of structure codes. The LEFT JOIN keeps
    ''' estimates that have no summary, with a null Recapitulatie. The INNER JOIN drops estimates
    ''' that have no matching Structura row.
    ''' </summary>
    Private Sub fillDevize(ByVal coduriStructuri As String)
        Dim sqlcmd As String
        Dim sqlAdapter As SqlDataAdapter
        Dim coduriDevize As String

        coduriDevize = UtilInv.getCoduriDeviz(coduriStructuri)
        sqlcmd = ""
        If coduriDevize <> "" Then

            ' The aliases Material, Manopera, Utilaj, Transport and Recapitulatie match the Devize
            ' column names. The "(curenta)" suffix is what editareDeviz uses to tell "keep the
            ' current summary" apart from a catalogue choice.
            sqlcmd = "SELECT Deviz.codDeviz, Deviz.codStructura, Deviz.Denumire, Deviz.ValoareEstimataMaterial AS Material, " & vbCrLf & _
                              "   Deviz.ValoareEstimataManopera AS Manopera, Deviz.ValoareEstimataUtilaj AS Utilaj, Deviz.ValoareEstimataTransport AS Transport, " & vbCrLf & _
                              "   Recapitulatie.codRecapitulatie, Recapitulatie.Denumire + '(curenta)' AS Recapitulatie, " & vbCrLf & _
                              "   codParinte, 0 AS Pozitie " & vbCrLf & _
                              "FROM Deviz LEFT JOIN Recapitulatie ON Deviz.codDeviz = Recapitulatie.codDeviz INNER JOIN Structura ON " & vbCrLf & _
                              "   Deviz.codStructura = Structura.codStructura " & vbCrLf & _
                              "WHERE Deviz.codDeviz IN (" & coduriDevize & ")"


            ' Runs only when estimates exist; otherwise the table and the grid binding are left as
            ' they were.
            sqlAdapter = New SqlClient.SqlDataAdapter(sqlcmd, utilDB.dataBaseConnectionString)
            sqlAdapter.Fill(_dsStructuraDG.Devize)

            dgvDevize.AutoGenerateColumns = False
            dgvDevize.DataSource = _dsStructuraDG.Devize

        End If

    End Sub

    ' 1. Adaugarea unui recapitulat la un deviz existent forteaza stergerea indicilor calculati
    ' (se pierd in totalitatea lor se incarca recapitulatia)
    Private Sub adaugaRecapitulatieLaDeviz(ByVal codrecapitulatie As Long, ByVal codDeviz As Long, _
                                           ByVal cnn As SqlConnection)
        ' Attaches a catalogue summary to an estimate in four steps. It stores the summary code on
        ' Deviz. It inserts one Recapitulatie row copying the catalogue name, with all 24 totals
        ' (six kinds times levels 0 to 3) set to zero. It copies the catalogue's linked indices
        ' into Indici. Finally, if the estimate has any indices, it writes the real totals.
        ' Callers that replace a summary delete the old Indici and Recapitulatie rows first.
        Dim sqlcmd As String
        Dim tmp As String

        ' se updateaza deviz cu codul recapitulatie
        sqlcmd = "UPDATE Deviz SET codRecapitulatie=" & codrecapitulatie & " WHERE codDeviz = " & codDeviz
        utilDB.executeNonQuery(sqlcmd, cnn)

        ' facem recapitulatia
        sqlcmd = "INSERT INTO Recapitulatie (codDeviz, codRecapitulatie, Denumire, TotalIndiciMaterial_0, " & _
                  "  TotalIndiciManopera_0, TotalIndiciUtilaj_0, TotalIndiciTransport_0, TotalIndiciGreutateMaterial_0, " & _
                  "   TotalIndiciOreManopera_0, TotalIndiciMaterial_1, " & _
                  "  TotalIndiciManopera_1, TotalIndiciUtilaj_1, TotalIndiciTransport_1, TotalIndiciGreutateMaterial_1, " & _
                  "   TotalIndiciOreManopera_1,TotalIndiciMaterial_2, " & _
                  "  TotalIndiciManopera_2, TotalIndiciUtilaj_2, TotalIndiciTransport_2, TotalIndiciGreutateMaterial_2, " & _
                  "   TotalIndiciOreManopera_2,TotalIndiciMaterial_3, " & _
                  "  TotalIndiciManopera_3, TotalIndiciUtilaj_3, TotalIndiciTransport_3, TotalIndiciGreutateMaterial_3, " & _
                  "   TotalIndiciOreManopera_3 )" & vbCrLf & _
                 "SELECT " & codDeviz & " AS codDeviz, codRecapitulatie, Denumire, 0 AS TotalIndiciMaterial_0, " & _
                 "  0 AS TotalIndiciManopera_0, 0 AS TotalIndiciUtilaj_0, 0 AS TotalIndiciTransport_0, 0 AS TotalIndiciGreutateMaterial_0, " & _
                 "   0 AS TotalIndiciOreManopera_0, 0 AS TotalIndiciMaterial_1, " & _
                 "  0 AS TotalIndiciManopera_1, 0 AS TotalIndiciUtilaj_1, 0 AS TotalIndiciTransport_1, 0 AS TotalIndiciGreutateMaterial_1, " & _
                 "   0 AS TotalIndiciOreManopera_1,0 AS TotalIndiciMaterial_2, " & _
                 "  0 AS TotalIndiciManopera_2, 0 AS TotalIndiciUtilaj_2, 0 AS TotalIndiciTransport_2, 0 AS TotalIndiciGreutateMaterial_2, " & _
                 "   0 AS TotalIndiciOreManopera_2,0 AS TotalIndiciMaterial_3, " & _
                 "  0 AS TotalIndiciManopera_3, 0 AS TotalIndiciUtilaj_3, 0 AS TotalIndiciTransport_3, 0 AS TotalIndiciGreutateMaterial_3, " & _
                 "   0 AS TotalIndiciOreManopera_3 " & vbCrLf & _
                 "FROM Recapitulatii " & vbCrLf & _
                 "WHERE codRecapitulatie=" & codrecapitulatie

        ' INSERT ... SELECT from the catalogue: if the code has no catalogue row, no Recapitulatie
        ' row is added and the later UPDATE matches nothing.
        utilDB.executeNonQuery(sqlcmd, cnn)

        ' facem indicii asociati

        sqlcmd = "INSERT INTO Indici (codDeviz, codRecapitulatie, codIndice, Denumire, Nivel, Pozitie, TipValoare, Valoare, " & _
                 "   AplicatMaterial, AplicatManopera, AplicatUtilaj, AplicatTransport, AplicatGreutateMaterial, AplicatOreManopera) " & vbCrLf & _
                 "SELECT " & codDeviz & " AS codDeviz, codRecapitulatie, IR.codIndice,Denumire, Tip AS Nivel, Pozitie, TipValoare, Valoare , " & _
                 "       CASE WHEN Aplicat LIKE '%1%' THEN 1 ELSE 0 END AS AplicatMaterial, " & vbCrLf & _
                 "       CASE WHEN Aplicat LIKE '%2%' THEN 1 ELSE 0 END AS AplicatManopera, " & vbCrLf & _
                 "       CASE WHEN Aplicat LIKE '%3%' THEN 1 ELSE 0 END AS AplicatUtilaj, " & vbCrLf & _
                 "       CASE WHEN Aplicat LIKE '%4%' THEN 1 ELSE 0 END AS AplicatTransport, " & vbCrLf & _
                 "       CASE WHEN Aplicat LIKE '%5%' THEN 1 ELSE 0 END AS AplicatGreutateMaterial, " & vbCrLf & _
                 "       CASE WHEN Aplicat LIKE '%6%' THEN 1 ELSE 0 END AS AplicatOreManopera" & vbCrLf & _
                 "   FROM  IndiciRecapitulatii IR INNER JOIN" & vbCrLf & _
                 "       Link_Recapitulatii_IndiciRecapitulatii L_R_IR ON IR.CodIndice = L_R_IR.CodIndice" & vbCrLf & _
                 "   WHERE L_R_IR.codRecapitulatie=" & codrecapitulatie & vbCrLf & _
                 "   ORDER BY Tip, Pozitie, Denumire"

        ' Aplicat is read digit by digit into six flags. For example, "135" sets AplicatMaterial,
        ' AplicatUtilaj and AplicatGreutateMaterial to 1 and the other three to 0. The catalogue
        ' Tip becomes the Nivel used for grouping below.
        utilDB.executeNonQuery(sqlcmd, cnn)

        ' The count covers every index of the estimate, not only those of this summary. That is
        ' why callers clear old indices before calling this.
        sqlcmd = "SELECT COUNT(*) FROM Indici WHERE codDeviz = " & codDeviz
        If CInt(utilDB.executeScalar(sqlcmd, cnn)) > 0 Then

            ' facem update(insert)
            sqlcmd = "SELECT MAX(nivel) FROM Indici WHERE codDeviz = " & codDeviz
            ' Each level from 0 up to the highest level adds six "column=value, " clauses. For
            ' example, a maximum level of 1 gives 12 clauses.
            Dim nivelmax As Integer = CInt(utilDB.executeScalar(sqlcmd, cnn))

            tmp = ""
            Dim tbl2 As String = ""
            For p As Integer = 0 To nivelmax


                ' CASE turns the NULL sum of a level/kind with no indices into 0, so CDec never
                ' receives DBNull. Each sum goes through utilDB.VirgulaInPunctDec before it is
                ' joined into the SQL text.
                sqlcmd = "SELECT CASE WHEN SUM(Valoare) IS NULL THEN 0 ELSE SUM(Valoare) END FROM Indici " & _
                         "WHERE codDeviz = " & codDeviz & " AND codRecapitulatie=" & codrecapitulatie & _
                         " AND Nivel= " & p & " AND AplicatMaterial=1"
                tmp = tmp & "TotalIndiciMaterial_" & p & "=" & utilDB.VirgulaInPunctDec(CDec(utilDB.executeScalar(sqlcmd, cnn))) & ", "

                sqlcmd = "SELECT CASE WHEN SUM(Valoare) IS NULL THEN 0 ELSE SUM(Valoare) END FROM Indici " & _
                                         "WHERE codDeviz = " & codDeviz & " AND codRecapitulatie=" & codrecapitulatie & _
                                         " AND Nivel= " & p & " AND AplicatManopera=1"
                tmp = tmp & "TotalIndiciManopera_" & p & "=" & utilDB.VirgulaInPunctDec(CDec(utilDB.executeScalar(sqlcmd, cnn))) & ", "

                sqlcmd = "SELECT CASE WHEN SUM(Valoare) IS NULL THEN 0 ELSE SUM(Valoare) END FROM Indici " & _
                                         "WHERE codDeviz = " & codDeviz & " AND codRecapitulatie=" & codrecapitulatie & _
                                         " AND Nivel= " & p & " AND AplicatUtilaj=1"
                tmp = tmp & "TotalIndiciUtilaj_" & p & "=" & utilDB.VirgulaInPunctDec(CDec(utilDB.executeScalar(sqlcmd, cnn))) & ", "

                sqlcmd = "SELECT CASE WHEN SUM(Valoare) IS NULL THEN 0 ELSE SUM(Valoare) END FROM Indici " & _
                                         "WHERE codDeviz = " & codDeviz & " AND codRecapitulatie=" & codrecapitulatie & _
                                         " AND Nivel= " & p & " AND AplicatTransport=1"
                tmp = tmp & "TotalIndiciTransport_" & p & "=" & utilDB.VirgulaInPunctDec(CDec(utilDB.executeScalar(sqlcmd, cnn))) & ", "

                sqlcmd = "SELECT CASE WHEN SUM(Valoare) IS NULL THEN 0 ELSE SUM(Valoare) END FROM Indici " & _
                                         "WHERE codDeviz = " & codDeviz & " AND codRecapitulatie=" & codrecapitulatie & _
                                         " AND Nivel= " & p & " AND AplicatGreutateMaterial=1"
                tmp = tmp & "TotalIndiciGreutateMaterial_" & p & "=" & utilDB.VirgulaInPunctDec(CDec(utilDB.executeScalar(sqlcmd, cnn))) & ", "

                sqlcmd = "SELECT CASE WHEN SUM(Valoare) IS NULL THEN 0 ELSE SUM(Valoare) END FROM Indici " & _
                                         "WHERE codDeviz = " & codDeviz & " AND codRecapitulatie=" & codrecapitulatie & _
                                         " AND Nivel= " & p & " AND AplicatOreManopera=1"
                tmp = tmp & "TotalIndiciOreManopera_" & p & "=" & utilDB.VirgulaInPunctDec(CDec(utilDB.executeScalar(sqlcmd, cnn))) & ", "
            Next

            ' Substring drops the last ", " left by the loop. The UPDATE applies to every
            ' Recapitulatie row of this estimate.
            sqlcmd = "UPDATE Recapitulatie SET " & tmp.Substring(0, tmp.Length - 2) & vbCrLf & " WHERE codDeviz=" & codDeviz
            utilDB.executeNonQuery(sqlcmd, cnn)

        End If

    End Sub

    Private Sub adaugareDeviz(ByVal codStructura As Long, ByVal denumire As String, ByVal valMateriale As Decimal, _
                              ByVal valManopera As Decimal, ByVal valUtilaj As Decimal, ByVal valTransport As Decimal, _
                              ByVal codRecapitulatie As Long)

        ' Creating the estimate and setting its values share one transaction. The summary step
        ' comes after it, outside the transaction.
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim tran As SqlTransaction
        Dim codDeviz As Long = 0
        Dim sqlcmd As String
        Dim codStructurareturnat As Long

        cnn.Open()
        tran = cnn.BeginTransaction
        Try

            ' stabilirea codStructura
            ' se adauga deviz-ul (la fel ca ea investitie
            codDeviz = UtilInv.addDevizNou(codStructura, denumire, cnn, tran, True, True, True)

            ' trebuie updatate valorile (materiale, manopera, utilaj, transport)
            ' se updateaza si coeficienti(greutatea materialelor si manopera) - cu 1

            sqlcmd = "UPDATE Deviz SET ValoareEstimataMaterial=" & utilDB.VirgulaInPunctDec(valMateriale) & ", " & _
                     "ValoareEstimataManopera =" & utilDB.VirgulaInPunctDec(valManopera) & ", " & _
                     "ValoareEstimataUtilaj=" & utilDB.VirgulaInPunctDec(valUtilaj) & ", " & _
                     "ValoareEstimataTransport =" & utilDB.VirgulaInPunctDec(valTransport) & ", " & _
                     "GreutateMateriale = 1, OreManopera = 1 " & vbCrLf & _
                     " WHERE codDeviz = " & codDeviz

            ' GreutateMateriale and OreManopera start at 1, next to the four entered amounts.
            utilDB.executeNonQuery(sqlcmd, cnn, tran)

            ' sa pot face un rollback trebuie sa commit
            clsGetCod.SalvareCod()

            tran.Commit()
        Finally
            Try
                ' The Finally runs on both paths. After a successful Commit, Rollback throws
                ' InvalidOperationException, which the empty Catch swallows. On failure it undoes
                ' the transaction, and the original exception keeps propagating.
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try

        ' Reads back the structure code of the new estimate, using the utilDB overload without a
        ' connection, so the new node can be reselected after the rebuild.
        codStructurareturnat = CLng(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & codDeviz))

        ' Because this runs after the transaction, a failure here leaves the estimate saved
        ' without its summary and indices.
        adaugaRecapitulatieLaDeviz(codRecapitulatie, codDeviz, cnn)

        ' The new estimate is a structure node, so the tree has to be rebuilt before it can be
        ' selected.
        fillTree()
        trvInvestitii.selectNod(codStructurareturnat, True)

    End Sub

    ''' <summary>
    ''' Replaces the four amounts and the summary of an estimate. Old Indici rows are deleted before
    ''' Recapitulatie rows and before the rebuild. adaugaRecapitulatieLaDeviz counts and levels the
    ''' estimate's indices, so leftover rows would distort its totals.
    ''' </summary>
    Private Sub editareDeviz(ByVal row As dsStructuraDevizGeneral.DevizeRow, ByVal denumire As String, _
                              ByVal valMateriale As Decimal, _
                              ByVal valManopera As Decimal, ByVal valUtilaj As Decimal, ByVal valTransport As Decimal, _
                              ByVal codRecapitulatie As Long)
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)


        ' trebuie updatate valorile (materiale, manopera, utilaj, transport)
        Dim sqlcmd As String
        Dim codsInv As Long

        sqlcmd = "UPDATE Deviz SET ValoareEstimataMaterial=" & utilDB.VirgulaInPunctDec(valMateriale) & ", " & _
                    "ValoareEstimataManopera =" & utilDB.VirgulaInPunctDec(valManopera) & ", " & _
                    "ValoareEstimataUtilaj=" & utilDB.VirgulaInPunctDec(valUtilaj) & ", " & _
                    "ValoareEstimataTransport =" & utilDB.VirgulaInPunctDec(valTransport) & _
                    " WHERE codDeviz = " & row.codDeviz

        utilDB.executeNonQuery(sqlcmd, cnn)

        ' se sterg inidci
        sqlcmd = "DELETE FROM Indici WHERE codDeviz = " & row.codDeviz
        utilDB.executeNonQuery(sqlcmd, cnn)

        ' se sterg recapitulatie
        sqlcmd = "DELETE FROM Recapitulatie WHERE coddeviz = " & row.codDeviz
        utilDB.executeNonQuery(sqlcmd, cnn)

        ' se updateaza recapitulatie si indicii pentru noua recapitulatie
        adaugaRecapitulatieLaDeviz(codRecapitulatie, row.codDeviz, cnn)


        ' fillGrid only refilters the loaded Devize rows. The SQL changes above are not reloaded
        ' into the table here.
        codsInv = trvInvestitii.SelectedDataSourceNode.DataSource.codNod
        fillGrid(codsInv)


    End Sub

    ''' <summary>
    ''' Used after a grid cell changes. It compares each column's Original version, the value as
    ''' loaded, with its current value and writes only the columns that differ. For example,
    ''' Material loaded as 100 and edited to 120 issues just the ValoareEstimataMaterial UPDATE.
    ''' </summary>
    Private Sub editareDeviz(ByVal row As dsStructuraDevizGeneral.DevizeRow)


        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlcmd As String
        Dim codsInv As Long

        ' a fost modificata doar un camp

        ' trebuie updatate valorile (materiale, manopera, utilaj, transport)
        If CDec(row("Material", DataRowVersion.Original)) <> row.Material Then
            sqlcmd = "UPDATE Deviz SET ValoareEstimataMaterial=" & utilDB.VirgulaInPunctDec(row.Material) & " WHERE codDeviz = " & row.codDeviz
            utilDB.executeNonQuery(sqlcmd, cnn)
        End If

        If CDec(row("Manopera", DataRowVersion.Original)) <> row.Manopera Then
            sqlcmd = "UPDATE Deviz SET ValoareEstimataManopera =" & utilDB.VirgulaInPunctDec(row.Manopera) & " WHERE codDeviz = " & row.codDeviz
            utilDB.executeNonQuery(sqlcmd, cnn)
        End If
        If CDec(row("Utilaj", DataRowVersion.Original)) <> row.Utilaj Then
            sqlcmd = "UPDATE Deviz SET ValoareEstimataUtilaj=" & utilDB.VirgulaInPunctDec(row.Utilaj) & " WHERE codDeviz = " & row.codDeviz
            utilDB.executeNonQuery(sqlcmd, cnn)
        End If
        If CDec(row("Transport", DataRowVersion.Original)) <> row.Transport Then
            sqlcmd = "UPDATE Deviz SET ValoareEstimataTransport =" & utilDB.VirgulaInPunctDec(row.Transport) & " WHERE codDeviz = " & row.codDeviz
            utilDB.executeNonQuery(sqlcmd, cnn)
        End If

        ' A new name is written to both the Deviz row and its Structura row, because the tree
        ' shows the structure name.
        If CStr(row("Denumire", DataRowVersion.Original)) <> row.Denumire Then
            ' se updateaza atat denumirea devizului, cat si denumirea structurii
            sqlcmd = "UPDATE Deviz SET Denumire='" & utilDB.OptimizareStrForSql(row.Denumire, True) & "' WHERE codDeviz=" & row.codDeviz
            utilDB.executeNonQuery(sqlcmd, cnn)

            sqlcmd = "UPDATE Structura SET Denumire='" & utilDB.OptimizareStrForSql(row.Denumire, True) & "' WHERE codStructura=" & row.codStructura
            utilDB.executeNonQuery(sqlcmd, cnn)

        End If

        ' trebuie updatate recapitulatiile
        codsInv = row.codStructura


        ' A null summary, or a name with "(curenta)", means the current summary stays as it is.
        ' Only a catalogue name triggers the rebuild.
        If Not row.IsNull("Recapitulatie") AndAlso row.Recapitulatie.IndexOf("(curenta)") = -1 Then
            ' GetUpperBound(0) > -1 means at least one catalogue row has this name. If several
            ' match, the first one's codRecapitulatie is used.
            If _dsStructuraDG.Recapitulatii.Select("Denumire='" & row.Recapitulatie & "'").GetUpperBound(0) > -1 Then

                ' se sterg inidci
                sqlcmd = "DELETE FROM Indici WHERE codDeviz = " & row.codDeviz
                utilDB.executeNonQuery(sqlcmd, cnn)

                ' se sterg recapitulatie
                sqlcmd = "DELETE FROM Recapitulatie WHERE coddeviz = " & row.codDeviz
                utilDB.executeNonQuery(sqlcmd, cnn)

                ' se updateaza recapitulatie si indicii pentru noua recapitulatie
                adaugaRecapitulatieLaDeviz(CLng(_dsStructuraDG.Recapitulatii.Select("Denumire='" & row.Recapitulatie & "'")(0)("codRecapitulatie").ToString), row.codDeviz, cnn)

            End If
        End If


    End Sub

    Private Sub tsbtnAdaugaInvestitieNoua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAdaugaInvestitieNoua.Click, tsmiAdaugaInvestitie.Click
        ' Adds a new investment under the root inside one transaction. It then renames it from its
        ' Pozitie, so Pozitie 3 gives "Investitie 3".
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As SqlCommand
        Dim tran As SqlTransaction
        Dim codstructura As Long = 0
        Dim sqlcmd As String


        cnn.Open()
        tran = cnn.BeginTransaction
        Try
            codstructura = UtilInv.AddStructuraNoua(CoduriParintiDevizGeneral.codParinteInvestitieDG, 100, "", False, cnn, tran, 0, True, Today)

            sqlcmd = "UPDATE Structura SET codParinte=" & CoduriParintiDevizGeneral.codParinteInvestitieDG & " , " & _
                     "Denumire='Investitie ' + CAST(Pozitie AS varchar) " & _
                     " WHERE codStructura=" & codstructura
            cmd = New SqlCommand(sqlcmd, cnn, tran)
            cmd.ExecuteNonQuery()


            ' sa pot face un rollback trebuie sa commit
            clsGetCod.SalvareCod()

            tran.Commit()
        Finally
            Try
                ' Same pattern as in adaugareDeviz: after Commit, this Rollback throws and is
                ' swallowed; after a failure, it undoes the work.
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try

        fillTree()
    End Sub

    ''' <summary>
    ''' Adds an object. If the selected node's Nivel is below 1001, the node itself becomes the
    ''' parent; otherwise its parent does. For example, Nivel 100 puts the object under the node,
    ''' and Nivel 1004 puts it under the node's parent.
    ''' </summary>
    Private Sub tsmiAdaugaObiect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugaObiect.Click
        If trvInvestitii.SelectedNode Is Nothing Then Exit Sub

        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As SqlCommand
        Dim tran As SqlTransaction
        Dim codParinte As Long
        Dim codstructura As Long
        Dim codinvestitie As Long
        Dim sqlcmd As String

        ' se adauga  obiect
        codParinte = CLng(IIf(trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < 1001, trvInvestitii.GetCodNod, trvInvestitii.GetCodParinte))

        codstructura = 0
        Try
            cnn.Open()
            tran = cnn.BeginTransaction
            Try
                codstructura = UtilInv.AddStructuraNoua(codParinte, 101, "", False, cnn, tran, 0, True, Today)

                sqlcmd = "UPDATE Structura SET codParinte=" & codParinte & ", " & _
                         "Denumire='Obiect ' + CAST(Pozitie AS Varchar)" & _
                         " WHERE codStructura=" & codstructura
                cmd = New SqlCommand(sqlcmd, cnn, tran)
                cmd.ExecuteNonQuery()


                ' sa pot face un rollback trebuie sa commit
                clsGetCod.SalvareCod()

                tran.Commit()
            Catch ex As Exception
                ' Unlike the other handlers, a failure here rolls back explicitly and rethrows,
                ' and the connection is closed in the outer Finally.
                tran.Rollback()
                Throw ex
            End Try
        Finally
            cnn.Close()
        End Try

        ' The selected code is read before fillTree, because the rebuild replaces the tree's
        ' nodes.
        codinvestitie = trvInvestitii.SelectedDataSourceNode.DataSource.codNod

        fillTree()

        trvInvestitii.selectNod(codinvestitie, True)
        fillGrid(codinvestitie)

    End Sub

    ''' <summary>
    ''' Panel1 is emptied on each selection. Nodes with Nivel 1004 or 1010 embed an editor form for
    ''' the node's parent. Every other node hides Panel1 and filters the grid to the node.
    ''' </summary>
    Private Sub trvInvestitii_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvInvestitii.AfterSelect
        Dim codStructura As Long

        codStructura = trvInvestitii.SelectedDataSourceNode.DataSource.codNod

        splcontEditare.Panel1.Controls.Clear()
        If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1004 OrElse _
            trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1010 Then
            ' se afiseaza forme
            Dim frm As frmEditareDevizGeneral = frmEditareDevizGeneral.getInstance(trvInvestitii.SelectedDataSourceNode.DataSource.codParinte, False)
            ' A Form must stop being top-level before it can be added to a control collection.
            ' Setting Panel2Collapsed also un-collapses Panel1, which the other branch collapses.
            frm.TopLevel = False
            splcontEditare.Panel2Collapsed = True
            frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            frm.Dock = DockStyle.Fill
            splcontEditare.Panel1.Controls.Add(frm)

            frm.Show()
            ' fillTree on the embedded form runs after Show, once the form is part of Panel1.
            frm.fillTree()

        Else
            splcontEditare.Panel1Collapsed = True
            fillGrid(codStructura)

        End If
    End Sub

    ''' <summary>
    ''' Sets the context menu by selection. With nothing selected, or with the root selected, only
    ''' "add investment" is offered. Otherwise the items depend on Nivel. For example, Nivel 101
    ''' shows "add estimate" and duplicate but hides "add object" and "add investment".
    ''' </summary>
    Private Sub cmsInvestitie_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsInvestitie.Opening


        If trvInvestitii.SelectedNode Is Nothing OrElse trvInvestitii.SelectedDataSourceNode.DataSource.codNod = CoduriParintiDevizGeneral.codParinteInvestitieDG Then
            tsmiAdaugaDeviz.Enabled = False
            tsmiAdaugaDeviz.Visible = False

            tsmiAdaugaObiect.Visible = False
            tsmiAdaugaObiect.Enabled = False

            tsmiSterge.Visible = False
            tsmiSterge.Enabled = False

            tsmiAdaugaInvestitie.Visible = True
            tsmiAdaugaInvestitie.Enabled = True


            tsmiAdaugadevizGeneral.Visible = False
            tsmiAdaugadevizGeneral.Enabled = False

            tsmiEditareDenumire.Visible = False
            tsmiEditareDenumire.Enabled = False

            tsmiDuplicare.Visible = False
            tsmiDuplicare.Enabled = False

            tsmiAdaugadevizGeneral.Visible = False
            tsmiAdaugadevizGeneral.Enabled = False
        Else


            ' If() returns the Integer 1 or 0, which becomes True or False when assigned to
            ' Visible and Enabled. The result: estimates can be added only where 100 < Nivel <=
            ' 1000.
            tsmiAdaugaDeviz.Visible = If((trvInvestitii.SelectedDataSourceNode.DataSource.Nivel > 100 AndAlso trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 1000), 1, 0)
            tsmiAdaugaDeviz.Enabled = If((trvInvestitii.SelectedDataSourceNode.DataSource.Nivel > 100 AndAlso trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 1000), 1, 0)

            tsmiAdaugaObiect.Visible = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 100)
            tsmiAdaugaObiect.Enabled = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 100)


            tsmiSterge.Visible = True
            tsmiSterge.Enabled = True

            tsmiAdaugaInvestitie.Visible = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 100)
            tsmiAdaugaInvestitie.Enabled = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 100)


            tsmiAdaugadevizGeneral.Visible = True
            tsmiAdaugadevizGeneral.Enabled = True



            tsmiEditareDenumire.Visible = True
            tsmiEditareDenumire.Enabled = True

            tsmiDuplicare.Visible = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 1001)
            tsmiDuplicare.Enabled = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 1001)

            tsmiAdaugadevizGeneral.Visible = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 1001)
            tsmiAdaugadevizGeneral.Enabled = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 1001)

        End If

    End Sub

    ''' <summary>
    ''' Attaches a template-based general estimate to the selected node. If the node already has a
    ''' child with Nivel 1004, the user must confirm replacing it.
    ''' </summary>
    Private Sub tsmiAdaugadevizGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugadevizGeneral.Click
        If trvInvestitii.SelectedNode Is Nothing Then Exit Sub

        Dim frm As frmSelectieEditare
        Dim sqlcmd As String = "SELECT COUNT(*) FROM Structura WHERE Nivel = " & 1004L & _
                               " AND codParinte=" & trvInvestitii.SelectedDataSourceNode.DataSource.codNod

        If CInt(utilDB.executeScalar(sqlcmd, New SqlConnection(utilDB.dataBaseConnectionString))) > 0 Then
            ' exista deja un deviz general atasat - se cere confirmarea
            If MessageBox.Show(trvInvestitii.SelectedDataSourceNode.DataSource.Denumire & " are deja un deviz general atasat!" & vbCrLf & "Doriti sa-l inlocuiti?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        frm = New frmSelectieEditare(moduriEditare.Sablon)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim codSablon As Long
            Dim codInvestitie As Long
            Dim denumireDeviz As String

            codSablon = CLng(frm.lstSelectie.SelectedValue)
            ' The estimate name is built from the template name with "Sablon" replaced, so "Sablon
            ' A" becomes "DG conf. A".
            denumireDeviz = "DG " & utilDB.executeScalar("SELECT Denumire FROM SablonDevizGeneral WHERE codSablonDevizGeneral=" & codSablon).ToString.Replace("Sablon", "conf.")

            UtilDG.ataseazaSablonLaInvestitie(trvInvestitii.SelectedDataSourceNode.DataSource.codNod, codSablon, denumireDeviz)


            ' The code is captured before fillTree, which rebuilds the nodes, and is used to
            ' reselect the same node afterwards.
            codInvestitie = trvInvestitii.SelectedDataSourceNode.DataSource.codNod

            fillTree()
            trvInvestitii.selectNod(codInvestitie, True)

        End If
    End Sub

    Private Sub tsmiSterge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSterge.Click
        If trvInvestitii.SelectedNode Is Nothing Then Exit Sub

        If MessageBox.Show("Stergeti nodul selectat?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim codSelectat As Long = trvInvestitii.SelectedDataSourceNode.DataSource.codNod
        Dim codParinte As Long = trvInvestitii.SelectedDataSourceNode.DataSource.codParinte

        Dim codstoStergere As String
        ' Builds the list of codes to delete: every substructure, with the selected node's own
        ' code added last. For example, substructures "12,13" and selected node 7 give "12,13,7".
        codstoStergere = UtilInv.getCoduriSubStructuri(codSelectat.ToString, False, False, "")
        codstoStergere = codstoStergere & IIf(codstoStergere <> "", ",", "").ToString & codSelectat.ToString

        If codstoStergere = "" Then Exit Sub

        ' trebuie sa stergem resursele asociate devizelor care contin frz
        Dim codDevize As String = UtilInv.getCoduriDeviz(codstoStergere)
        Dim sqlcmd As String = ""

        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)

        ' Resources and resource groups of the estimates in the subtree are deleted before the
        ' Structura rows that lead to them are gone.
        If codDevize <> "" Then
            sqlcmd = "DELETE FROM Resursa WHERE codDeviz IN (" & codDevize & ")"
            utilDB.executeNonQuery(sqlcmd, cnn)

            sqlcmd = "DELETE FROM GrupResursa WHERE codDeviz IN (" & codDevize & ")"
            utilDB.executeNonQuery(sqlcmd, cnn)

        End If

        sqlcmd = "DELETE FROM Structura WHERE codStructura IN (" & codstoStergere & ")"
        utilDB.executeNonQuery(sqlcmd, cnn)

        fillTree()
        ' The local Devize table is cleared so the grid no longer lists estimates of deleted
        ' nodes. The parent is reselected, except when the parent is the root.
        _dsStructuraDG.Devize.Clear()

        If codParinte <> CoduriParintiDevizGeneral.codParinteInvestitieDG Then
            trvInvestitii.selectNod(codParinte, True)
        End If


    End Sub

    Private Sub tsmiAdaugareDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareDeviz.Click, tsmiAdaugaDeviz.Click
        If trvInvestitii.SelectedNode Is Nothing Then Exit Sub

        ' The dialog receives the Recapitulatii catalogue, and its combo box's selected value
        ' becomes the summary code for the new estimate.
        Dim frm As New frmEditareDeviz(_dsStructuraDG.Recapitulatii)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim denumire As String
            Dim valM, valMan, valUtilaj, valTransport As Decimal
            Dim codR As Long
            ' se  va adauga deviz

            denumire = frm.txtDenumire.Text
            valM = frm.txtMaterial.Valoare
            valMan = frm.txtManopera.Valoare
            valUtilaj = frm.txtUtilaj.Valoare
            valTransport = frm.txtTransport.Valoare

            codR = CLng(frm.cmbRecapitulatii.SelectedValue.ToString)

            ' The new estimate goes under the selected node, which must be the kind of node the
            ' context menu allows (100 < Nivel <= 1000).
            adaugareDeviz(trvInvestitii.SelectedDataSourceNode.DataSource.codNod, denumire, valM, valMan, valUtilaj, valTransport, codR)

        End If
    End Sub

    Private Sub tsmiEditareDenumire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditareDenumire.Click
        If trvInvestitii.SelectedNode Is Nothing Then Exit Sub

        ' Renaming applies only to nodes with Nivel 100 or higher.
        If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel >= 100 Then

            Dim frm As New frmInformatii
            frm.txtDenumire.Text = trvInvestitii.SelectedDataSourceNode.DataSource.Denumire

            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim codStructura As Long = trvInvestitii.SelectedDataSourceNode.DataSource.codNod
                Dim sqlcmd As String = "UPDATE Structura SET Denumire='" & utilDB.OptimizareStrForSql(frm.txtDenumire.Text, True) & "' WHERE codStructura=" & codStructura

                utilDB.executeNonQuery(sqlcmd, New SqlConnection(utilDB.dataBaseConnectionString))

                ' The tree's data row is updated in place instead of running fillTree, so the
                ' selection and expansion stay as they are.
                trvInvestitii.SelectedDataSourceNode.DataSource.Denumire = frm.txtDenumire.Text

            End If
        End If
    End Sub

    ''' <summary>
    ''' The name for the duplicate, already passed through OptimizareStrForSql. It is kept from the
    ''' click until RunWorkerCompleted because the copy is made asynchronously.
    ''' </summary>
    Private _denumireDuplicat As String

    Private Sub tsmiDuplicare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDuplicare.Click
        ' The root and nodes with Nivel 1004 cannot be duplicated.
        If trvInvestitii.SelectedNode Is Nothing OrElse trvInvestitii.SelectedDataSourceNode.DataSource.codNod = CoduriParintiDevizGeneral.codParinteInvestitieDG OrElse _
            trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1004 Then
            MessageBox.Show("Trebuie sa alegeti o investitie, un obiect sau deviz pentru duplicare!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If


        Dim frm As New frmInformatii

        If frm.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If


        _denumireDuplicat = utilDB.OptimizareStrForSql(frm.txtDenumire.Text, True)


        Dim codStructura As Long = trvInvestitii.SelectedDataSourceNode.DataSource.codNod
        Dim codParinte As Long = trvInvestitii.SelectedDataSourceNode.DataSource.codParinte

        ' The copy job receives the source node and its parent, and it is handed to the worker as
        ' its argument.
        Dim clsDuplica As New clsPasteStructura(0, codStructura, codParinte, clsPasteStructura.tipPaste.Creare, True)
        ' trebuie facut o lista de progressbar sursa si setata dependintei mpbInvestitii

        _dtProgress = New ProgressBarSourceDataTable
        ' Two progress rows, with codes 1 and 2. ProgressChanged finds them by codProgress equal
        ' to the index that the job reports.
        _dtProgress.AddProgressBarSourceRow(1, 20, "Deviz", 170, 0, 0, 100, "Green", "Silver")
        _dtProgress.AddProgressBarSourceRow(2, 20, "Structura", 170, 0, 0, 100, "Green", "Silver")
        mpbInvestitii.dataSource = _dtProgress


        mpbInvestitii.Visible = True
        ' The form stays disabled while the worker runs, so no other edit can change the tree in
        ' the meantime. RunWorkerCompleted enables it again.
        Me.Enabled = False
        bgwDuplicare.RunWorkerAsync(clsDuplica)

    End Sub

    ''' <summary>
    ''' Written by DoWork on the worker thread and read only in RunWorkerCompleted, after the worker
    ''' has finished.
    ''' </summary>
    Private _codStructuraNou As Long
    
    Private _dtProgress As ProgressBarSourceDataTable
    
    ''' <summary>
    ''' Runs off the UI thread, so it must not touch controls. The worker is passed in so the job
    ''' can report progress, and any exception reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgwDuplicare_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwDuplicare.DoWork
        Dim clsDuplica As clsPasteStructura
        ' al doilea se face paste in folderul
        clsDuplica = CType(e.Argument, clsPasteStructura)
        _codStructuraNou = clsDuplica.start(bgwDuplicare)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. coloana names the column of the progress row and valoare is written
    ''' into it. If no row matches the index, the (0) lookup fails.
    ''' </summary>
    Private Sub bgwDuplicare_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDuplicare.ProgressChanged
        Dim val As clsPasteStructura.clsMultiProgressBarValue
        Dim prow As ProgressBarSourceRow
        val = CType(e.UserState, clsPasteStructura.clsMultiProgressBarValue)
        prow = CType(_dtProgress.Select("codProgress=" & val.index.ToString)(0), ProgressBarSourceRow)

        prow(val.coloana) = val.valoare
        mpbInvestitii.Refresh()
    End Sub

    Private Sub bgwDuplicare_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDuplicare.RunWorkerCompleted
        ' The form is re-enabled before the error check, so a failed copy still leaves the window
        ' usable.
        mpbInvestitii.Visible = False
        Me.Enabled = True

        If e.Error IsNot Nothing Then
            MessageBox.Show("Duplicarea nu a reusit!" & vbCrLf & e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim tran As SqlTransaction
        Dim sqlcmd As String

        cnn.Open()
        tran = cnn.BeginTransaction
        ' Renames the new structure and its estimate rows in one transaction, then uses the same
        ' Rollback-in-Finally pattern as the other handlers.
        Try
            ' se schimba denumirea noului duplicat
            sqlcmd = "UPDATE Structura SET Denumire='" & _denumireDuplicat & "' WHERE codStructura = " & _codStructuraNou
            utilDB.executeNonQuery(sqlcmd, cnn, tran)

            ' se schimba denumirea devizului
            sqlcmd = "UPDATE Deviz SET Denumire='" & _denumireDuplicat & "' WHERE codStructura=" & _codStructuraNou
            utilDB.executeNonQuery(sqlcmd, cnn, tran)

            tran.Commit()
        Finally
            Try
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try

        ' The tree is rebuilt so the copy appears, then the copy is selected.
        fillTree()
        trvInvestitii.selectNod(_codStructuraNou, True)


    End Sub

    ''' <summary>
    ''' Makes a mouse press select the cell under the pointer, so the grid's menu acts on that row.
    ''' </summary>
    Private Sub dgvDevize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvDevize.MouseDown
        ' Trebuie selectata randul de la punctul curent al mouse-ului
        Dim ht As System.Windows.Forms.DataGridView.HitTestInfo

        ht = dgvDevize.HitTest(e.X, e.Y)
        ' A press on the column header or on empty space gives RowIndex -1 and is ignored.
        If ht.RowIndex > -1 Then
            If ht.ColumnIndex > -1 Then
                ' Se selecteaza celula
                dgvDevize.CurrentCell = dgvDevize.Rows(ht.RowIndex).Cells(ht.ColumnIndex)
                dgvDevize.CurrentCell.Selected = True

            Else
                ' Se selecteaza tot randul
                Dim dvgCol As System.Windows.Forms.DataGridViewColumn
                ' A press on the row header has ColumnIndex -1. Each visible cell of the row is
                ' made current in turn, which leaves the last visible column as CurrentCell.
                For Each dvgCol In dgvDevize.Columns
                    If dvgCol.Visible Then
                        dgvDevize.CurrentCell = dgvDevize.Rows(ht.RowIndex).Cells(dvgCol.Index)
                        dgvDevize.CurrentCell.Selected = True
                    End If
                Next
            End If

        End If

    End Sub


    ''' <summary>
    ''' Looks up the estimate's structure code in the database and deletes that Structura row. It
    ''' then deletes the local row, which hides it from the grid's view.
    ''' </summary>
    Private Sub StergeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StergeToolStripMenuItem.Click
        If dgvDevize.CurrentRow Is Nothing Then Exit Sub

        Dim tmpRow As dsStructuraDevizGeneral.DevizeRow = CType(CType(dgvDevize.CurrentRow.DataBoundItem, DataRowView).Row, dsStructuraDevizGeneral.DevizeRow)
        Dim codDeviz As Long
        Dim codStructura As Long
        Dim sqlcmd As String
        Dim cnn As SqlConnection

        If MessageBox.Show("Stergeti devizul selectat?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            codDeviz = tmpRow.codDeviz

            sqlcmd = "SELECT codStructura FROM Deviz WHERE codDeviz=" & codDeviz
            cnn = New SqlConnection(utilDB.dataBaseConnectionString)

            codStructura = CLng(utilDB.executeScalar(sqlcmd, cnn))
            sqlcmd = "DELETE FROM Structura WHERE codStructura=" & codStructura
            utilDB.executeNonQuery(sqlcmd, cnn)

            ' se sterge deviz
            _dsStructuraDG.Devize.Select("codDeviz=" & tmpRow.codDeviz)(0).Delete()

        End If


    End Sub

    ''' <summary>
    ''' Each committed cell edit is saved straight away through editareDeviz, which writes only the
    ''' columns that differ from their loaded values. Header events, with index -1, are skipped.
    ''' </summary>
    Private Sub dgvDevize_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDevize.CellValueChanged
        ' dupa validare valoare s-a schimbat 
        ' se face salvarea valorii caampului resp
        If e.RowIndex <> -1 AndAlso e.ColumnIndex <> -1 Then

            Dim tmpRow As dsStructuraDevizGeneral.DevizeRow = CType(CType(dgvDevize.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsStructuraDevizGeneral.DevizeRow)
            Dim codInvestitie As Long


            editareDeviz(tmpRow)

            'aici reincarcam in functie de investitie
            codInvestitie = trvInvestitii.SelectedDataSourceNode.DataSource.codNod

            ' daca s-a schimbat denumirea trebuie updatat arborele
            If dgvDevize.Columns(e.ColumnIndex).Name = dgvcol_Deviz.Name Then
                fillTree()
                trvInvestitii.selectNod(codInvestitie, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Limits the summary dropdown to this row's current summary plus all catalogue summaries. For
    ''' example, codDeviz 42 gives the filter "codDeviz=42 OR codDeviz=0".
    ''' </summary>
    Private Sub dgvDevize_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvDevize.CellBeginEdit
        If dgvDevize.Columns(e.ColumnIndex).Name = dgvcol_Recapitulatie.Name Then
            Dim tmprow As dsStructuraDevizGeneral.DevizeRow

            tmprow = CType(CType(dgvDevize.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsStructuraDevizGeneral.DevizeRow)

            _tblDenumiriRecapitulatii.DefaultView.RowFilter = "codDeviz=" & tmprow.codDeviz & " OR codDeviz=0"
        End If

    End Sub

    ''' <summary>
    ''' Switching Dock off and back to Fill makes the embedded form lay itself out again at the new
    ''' size. Controls that are not Forms make CType throw, and the empty Catch skips them.
    ''' </summary>
    Private Sub frmInvestitiiDevizGeneral_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Dim ctr As Windows.Forms.Control
        Dim frm As Windows.Forms.Form
        For Each ctr In splcontEditare.Panel1.Controls
            Try
                frm = CType(ctr, Windows.Forms.Form)
                frm.Dock = DockStyle.None
                frm.Dock = DockStyle.Fill
                frm.Refresh()
            Catch

            End Try
        Next
        splcontEditare.Panel1.Refresh()
    End Sub

    Private Sub frmInvestitiiDevizGeneral_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the cached instance makes the next getInstance create a new window.
        m_Instance = Nothing
    End Sub

    Private Sub frmInvestitiiDevizGeneral_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The timer puts off MySetup until after Load returns, so the window appears before the
        ' database queries run.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first, so MySetup runs only once.
        Timer1.Enabled = False
        MySetup()
    End Sub
End Class
