' Lets the user take or save prices for the resources on the current grid, and manages the
' undo/redo state of the price list. PreluareSalvarePreturiBP_PeSelectie turns the selected grid
' rows into a resource list and opens frmPreluareSalvarePreturiBP_2012, passing it the SQL filter
' from getInnerJoinDeviz. It then reloads the grid and, in one case, writes the chosen BP
' structure onto the database structure. GoToUndoPoint restores a snapshot from _ListaActiuniUndo
' into the tables named by getTabeleFillUndo, then sets _indexInTabelUndo. enableUndoRedo and
' SetContextMenuStripUndoRedo rebuild the buttons and menus from that index.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When PeSelectie is False the dialog opens with an empty resource list, which is allowed.
    ''' When it is True, at least one selected row is required, otherwise only an error message is
    ''' shown.
    ''' </summary>
    Private Sub PreluareSalvarePreturiBP_PeSelectie( _
        ByVal textFereastra As String, _
        ByVal PeSelectie As Boolean, _
        ByVal tippropagare As frmPreluareSalvarePreturiBP_2012.enum_tipPropagarePreturi)

        Dim lstResurseSelectate As New List(Of frmPreluareSalvarePreturiBP_2012.resurseSelectate)
        ' Nothing gives the enum its default value, which stays in place for any grid type not
        ' matched below.
        Dim tipResursaSelectat As GarneTo.Utilitare.enum_TipResursaSelectat = Nothing

        ' The ResurseSubCapitol page is rejected before any row is read. Fraht is grouped with
        ' Material, so the dialog receives Material as the resource kind for both pages.
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material, utilListePreturi_2012.tipTabel.FrahtMat
                tipResursaSelectat = enum_TipResursaSelectat.Material
            Case utilListePreturi_2012.tipTabel.Manopera
                tipResursaSelectat = enum_TipResursaSelectat.Manopera
            Case utilListePreturi_2012.tipTabel.Utilaj
                tipResursaSelectat = enum_TipResursaSelectat.Utilaj
            Case utilListePreturi_2012.tipTabel.Transport
                tipResursaSelectat = enum_TipResursaSelectat.Transport
            Case utilListePreturi_2012.tipTabel.ResurseSubCapitol
                MessageBox.Show("Nu puteti apela aceasta functie din aceasta pagina." & vbNewLine & _
                                "Comutati-va pe una din paginile cu resurse:" & vbNewLine & _
                                "- Materiale, Manopera, Utilaje, Transport sau Fraht.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
        End Select

        Dim resurseSel As frmPreluareSalvarePreturiBP_2012.resurseSelectate
        Dim drSel As DataRow
        Dim dgvRowSel As DataGridViewRow
        If PeSelectie Then
            ' Each selected row must be bound to a DataRowView, because the DataRow is reached
            ' through DataBoundItem.
            For Each dgvRowSel In gridCurent.SelectedRows
                drSel = CType(dgvRowSel.DataBoundItem, DataRowView).Row
                resurseSel = New frmPreluareSalvarePreturiBP_2012.resurseSelectate

                Select Case getTipGridCurent()
                    Case utilListePreturi_2012.tipTabel.Material
                        resurseSel.tip = enum_TipResursaSelectat.Material
                        resurseSel.simbol = drSel.Item(_dtMaterial.SimbolColumn.ColumnName).ToString
                        resurseSel.denumire = drSel.Item(_dtMaterial.DenumireAlternativaColumn.ColumnName).ToString
                        resurseSel.um = drSel.Item(_dtMaterial.UMColumn.ColumnName).ToString
                        If _tipLista = enum_TipEditor.Decontari Then
                            ' Only in Decontari mode does this record whether the row's price cell
                            ' is read-only in the grid. In other modes pret_readonly keeps its
                            ' default.
                            resurseSel.pret_readonly = dgvRowSel.Cells("dgcol_Material_Decontare_Pret").ReadOnly
                        End If
                    Case utilListePreturi_2012.tipTabel.Manopera
                        resurseSel.tip = enum_TipResursaSelectat.Manopera
                        resurseSel.simbol = drSel.Item(_dtManopera.SimbolColumn.ColumnName).ToString
                        resurseSel.denumire = drSel.Item(_dtManopera.DenumireAlternativaColumn.ColumnName).ToString
                        resurseSel.um = drSel.Item(_dtManopera.UMColumn.ColumnName).ToString
                        If _tipLista = enum_TipEditor.Decontari Then
                            resurseSel.pret_readonly = dgvRowSel.Cells("dgcol_Manopera_Decontare_Pret").ReadOnly
                        End If
                    Case utilListePreturi_2012.tipTabel.Utilaj
                        resurseSel.tip = enum_TipResursaSelectat.Utilaj
                        resurseSel.simbol = drSel.Item(_dtUtilaj.SimbolColumn.ColumnName).ToString
                        resurseSel.denumire = drSel.Item(_dtUtilaj.DenumireAlternativaColumn.ColumnName).ToString
                        resurseSel.um = drSel.Item(_dtUtilaj.UMColumn.ColumnName).ToString
                        If _tipLista = enum_TipEditor.Decontari Then
                            resurseSel.pret_readonly = dgvRowSel.Cells("dgcol_Utilaj_Decontare_Pret").ReadOnly
                        End If
                    Case utilListePreturi_2012.tipTabel.Transport
                        resurseSel.tip = enum_TipResursaSelectat.Transport
                        resurseSel.simbol = drSel.Item(_dtTransport.SimbolColumn.ColumnName).ToString
                        resurseSel.denumire = drSel.Item(_dtTransport.DenumireAlternativaColumn.ColumnName).ToString
                        resurseSel.um = drSel.Item(_dtTransport.UMColumn.ColumnName).ToString
                        If _tipLista = enum_TipEditor.Decontari Then
                            resurseSel.pret_readonly = dgvRowSel.Cells("dgcol_Transport_Decontare_Pret").ReadOnly
                        End If
                    Case utilListePreturi_2012.tipTabel.FrahtMat
                        resurseSel.tip = enum_TipResursaSelectat.Material
                        resurseSel.simbol = drSel.Item(_dtFraht.SimbolColumn.ColumnName).ToString
                        resurseSel.denumire = drSel.Item(_dtFraht.DenumireAlternativaColumn.ColumnName).ToString
                        resurseSel.um = drSel.Item(_dtFraht.UMColumn.ColumnName).ToString
                        If _tipLista = enum_TipEditor.Decontari Then
                            resurseSel.pret_readonly = dgvRowSel.Cells("dgcol_Fraht_Decontare_PretAuto").ReadOnly
                        End If
                End Select

                lstResurseSelectate.Add(resurseSel)
            Next

        End If

        ' Or evaluates both sides. The dialog opens either when rows were collected or when the
        ' call is not selection-based.
        If lstResurseSelectate.Count > 0 Or Not PeSelectie Then
            Dim frmPSP As New frmPreluareSalvarePreturiBP_2012(Me._tipLista, _coduriDeviz, tippropagare, _
                                                          getInnerJoinDeviz(), lstResurseSelectate, _
                                                          frmPreluareSalvarePreturiBP_2012.enum_ActiuneResurseNoi.Adaugare, _
                                                          tipResursaSelectat)
            ' Always-on-top of the characteristics window is turned off while the modal dialog is
            ' shown, and turned back on afterwards.
            Dezactivare_AlwaysOnTop_Caracteristici()
            If frmPSP.ShowDialog = Windows.Forms.DialogResult.OK Then
                If tippropagare = frmPreluareSalvarePreturiBP_2012.enum_tipPropagarePreturi.Preluare Then
                    ' After prices are taken, the save button's enabled state is recomputed for
                    ' the current list type.
                    tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
                End If
                Reactivare_AlwaysOnTop_Caracteristici()
                FillGrid()

                ' The BP structure is written back only when prices were taken (Preluare), the
                ' list is StructuraDevizeSeparate and _clonareSalvare is set.
                If tippropagare = frmPreluareSalvarePreturiBP_2012.enum_tipPropagarePreturi.Preluare AndAlso _
                   _tipLista = enum_TipEditor.StructuraDevizeSeparate AndAlso _clonareSalvare Then
                    'daca pretul a fost salvat de pe un Deviz care NU este total BP

                    'se stie sigur ca nu a fost selectat nici un Deviz de sinteza, si nici o categorie
                    If frmPSP.getCoduriSelectateTreeList.Split(",").Length <> 1 Then Exit Sub

                    Dim codDevizAux As Long = Optim.getLongValue(frmPSP.getCoduriSelectateTreeList.Split(",")(0))

                    Dim codStructuraBP = Optim.getLongValue(frmPSP.getCoduriStructuriSelectateTreeList)
                    Dim denumireBP = Optim.getStringValue(utilDB.executeScalar(String.Format("SELECT Denumire FROM Structura WHERE codStructura={0}", codStructuraBP)))

                    ' The update runs only when the single selected code is a Deviz and the tree
                    ' node selected here is at level 100.
                    If frmPSP.getTipFisier(codDevizAux) = enum_tipuriColectii.Deviz _
                        AndAlso trvDevize.SelectedDataSourceNode.DataSource.Nivel = 100 Then
                        'daca este un total capitol

                        Dim codStructura As Long = trvDevize.SelectedDataSourceNode.codNod
                        Dim listaJoinOduri As String

                        ' The IN list is the node's own code followed by the codes of its
                        ' substructures whose Nivel is above 100 and at most 1001.
                        listaJoinOduri = codStructura.ToString & UtilInv.getCoduriSubStructuri(codStructura.ToString, True, True, String.Format(" Nivel>{0} AND Nivel<={1}", 100, 1001))

                        Dim updateStructura As String
                        ' A Nothing name becomes an empty string. Single quotes are doubled so the
                        ' name stays inside the SQL string literal; for example, O'Neil becomes
                        ' O''Neil.
                        updateStructura = String.Format("UPDATE Structura SET codStructuraBP={0}, DenumireBP='{1}' WHERE codStructura IN ({2})", codStructuraBP, If(denumireBP, "").Replace("'", "''"), listaJoinOduri)
                        utilDB.executeNonQuery(updateStructura)

                        ' The same BP code and name are applied to every Deviz whose codStructura
                        ' is in the same list, so structures and devize stay in step.
                        updateStructura = String.Format("UPDATE Deviz SET codStructuraBP={0}, DenumireBP='{1}' WHERE codStructura IN ({2})", codStructuraBP, If(denumireBP, "").Replace("'", "''"), listaJoinOduri)
                        utilDB.executeNonQuery(updateStructura)

                    End If

                End If
            End If

            Reactivare_AlwaysOnTop_Caracteristici()
        Else
            MessageBox.Show("Selectati cel putin o resursa pentru a prelua preturile", "Nici o resursa selectata", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Builds a SQL fragment that limits resources to those used in the devize under the tree node
    ''' selected here. It refers to the alias ALIASRESURSA, which the query receiving this text must
    ''' provide.
    ''' </summary>
    Public Function getInnerJoinDeviz() As String

        Dim strInnerJoin As String = ""
        Select Case _tipLista
            Case enum_TipEditor.Lista
                ' Lista gets a tautological WHERE, so anything appended after it can start with
                ' AND.
                strInnerJoin = "" & _
                        "                   WHERE 1=1 "
            Case enum_TipEditor.StructuraDevizeSeparate
                Dim strSql As String
                Dim nivelNod As Integer

                strSql = "SELECT Nivel " & _
                         "FROM Structura " & _
                         "WHERE codStructura=" & trvDevize.SelectedDataSourceNode.codNod.ToString
                ' The node's level chooses how many parent hops separate a Deviz from the node.
                nivelNod = getIntegerValue(utilDB.executeScalar(strSql))

                ' This join keeps only (codDeviz, codResursa) pairs that appear in the deviz body
                ' of _coduriDeviz, grouped so each pair joins once.
                strInnerJoin = strInnerJoin & "" & _
                "                       INNER JOIN " & vbNewLine & _
                "                               (" & vbNewLine & _
                "                                   SELECT codDeviz, codResursa " & vbNewLine & _
                "                                   FROM (" & utilEdDev.getSQLSCorpDeviz(_coduriDeviz, "", "NULL", "") & ") AS CD" & vbNewLine & _
                "                                   GROUP BY codDeviz, codResursa" & vbNewLine & _
                "                               ) AS ResurseUtilizateInDevize " & vbNewLine & _
                "                            ON ALIASRESURSA.codDeviz   = ResurseUtilizateInDevize.codDeviz" & vbNewLine & _
                "                           AND ALIASRESURSA.codResursa = ResurseUtilizateInDevize.codResursa"

                ' At level 100 the node is the grandparent: the Deviz's structure has a parent
                ' whose parent is the selected node.
                If nivelNod = 100 Then
                    strInnerJoin = strInnerJoin & "" & _
                        "                       INNER JOIN Deviz D ON ALIASRESURSA.codDeviz=D.codDeviz " & vbNewLine & _
                        "                       INNER JOIN Structura SD ON D.codStructura=SD.codStructura" & vbNewLine & _
                        "                       INNER JOIN Structura  SO ON SD.codParinte=SO.codStructura" & vbNewLine & _
                        "                   WHERE SO.codParinte=" & trvDevize.SelectedDataSourceNode.codNod.ToString
                ElseIf nivelNod > 100 AndAlso nivelNod < 1001 Then
                    strInnerJoin = strInnerJoin & "" & _
                        "                       INNER JOIN Deviz D ON ALIASRESURSA.codDeviz=D.codDeviz " & vbNewLine & _
                        "                       INNER JOIN Structura SD ON D.codStructura=SD.codStructura" & vbNewLine & _
                        "                   WHERE SD.codParinte=" & trvDevize.SelectedDataSourceNode.codNod.ToString
                ElseIf nivelNod = 1001 Then
                    strInnerJoin = strInnerJoin & "" & _
                        "                       INNER JOIN Deviz D ON ALIASRESURSA.codDeviz=D.codDeviz " & vbNewLine & _
                        "                   WHERE D.codStructura=" & trvDevize.SelectedDataSourceNode.codNod.ToString
                End If
            Case enum_TipEditor.Decontari
                ' Decontari returns an empty fragment, so no filtering is applied.
                strInnerJoin = ""
        End Select

        Return strInnerJoin

    End Function

    ''' <summary>
    ''' The list order is meaningful: each parent table comes before its link table. GoToUndoPoint
    ''' deletes in reverse order and inserts in forward order. Every other list type returns an
    ''' empty list, so a restore then changes no table.
    ''' </summary>
    Private Function getTabeleFillUndo() As List(Of String)
        Dim lstTabeleFillUndo As New List(Of String)

        Select Case Me._tipLista
            Case enum_TipEditor.StructuraDevizeSeparate, enum_TipEditor.ConsSD
                lstTabeleFillUndo.Add("Resursa")

                lstTabeleFillUndo.Add("Link_GrupResursa_Resursa")
            Case enum_TipEditor.Decontari
                lstTabeleFillUndo.Add("ResursaDecont")

                lstTabeleFillUndo.Add("Link_GrupResursaDecont_ResursaDecont")
            Case Else

        End Select

        Return lstTabeleFillUndo
    End Function


    Private Sub addUndoPoint(ByVal denumireUndoPoint As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
    End Sub

    Public Sub addUndoPoint(ByVal denumireUndoPoint As String)
    End Sub

    Private Sub addUndoPoint(ByVal denumireUndoPoint As String, ByRef cmm As SqlCommand)
    End Sub

    ''' <summary>
    ''' Empties the snapshot history and resets the position to -1, meaning no current snapshot.
    ''' </summary>
    Private Sub ClearUndoPoints()
        _ListaActiuniUndo.Clear()
        _indexInTabelUndo = -1
        _afiseazaMesajCaca = True
    End Sub

    ''' <summary>
    ''' Restores the database to snapshot IndexUndoPoint, which must be a valid index into
    ''' _ListaActiuniUndo. Everything happens in one transaction on a dedicated connection.
    ''' </summary>
    Private Sub GoToUndoPoint(ByVal IndexUndoPoint As Integer)
        Dim cnn As SqlConnection
        Dim tran As SqlTransaction

        Dim lstTabele As List(Of String) = getTabeleFillUndo()

        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        tran = cnn.BeginTransaction

        Dim objUndoPoint As clsUndoListaPoint = _ListaActiuniUndo(IndexUndoPoint)

        Try
            Dim strSql As String = ""
            Dim i As Integer

            ' Deleting from the last table to the first clears link rows before their parent
            ' Resursa rows. In Decontari mode the delete is also narrowed to the snapshot's decont
            ' codes.
            For i = lstTabele.Count - 1 To 0 Step -1
                strSql = "" & _
                "   DELETE " & vbNewLine & _
                "   FROM " & lstTabele(i) & " " & vbNewLine & _
                "   WHERE codDeviz IN(" & objUndoPoint.CoduriDeviz & ")" & IIf(_tipLista = enum_TipEditor.Decontari, vbNewLine & _
                "       AND codDecont IN(" & objUndoPoint.CoduriDecont & ")", "").ToString

                utilDB.executeNonQuery(strSql, cnn, tran)
            Next

            For Each tabela As String In lstTabele
                Dim dtUndo As DataTable = objUndoPoint.DsUndo.Tables(tabela)

                ' Snapshot rows are marked Added so that the adapter's Update issues an INSERT for
                ' each of them.
                For Each rowUndo As DataRow In dtUndo.Select()
                    rowUndo.SetAdded()
                Next

                Dim daUndo As New SqlDataAdapter
                clsImportToSQLServer.SetInsertCommandAdapter(dtUndo, daUndo, tabela)
                daUndo.InsertCommand.Connection = cnn
                ' The insert command's timeout is taken from the connection's timeout setting.
                daUndo.InsertCommand.CommandTimeout = cnn.ConnectionTimeout
                daUndo.InsertCommand.Transaction = tran

                daUndo.Update(dtUndo)

            Next

            tran.Commit()

            ' The list is recalculated only after a successful commit. Only then does the current
            ' position move to the restored snapshot.
            tsbtnCalcul_Click(New Object, New EventArgs)

            _indexInTabelUndo = IndexUndoPoint

            enableUndoRedo()
            SetContextMenuStripUndoRedo()
        Finally
            Try
                ' The rollback runs on every path. After a successful Commit it throws, and the
                ' empty Catch absorbs that. After a failure it undoes the partial deletes and
                ' inserts before the exception propagates.
                tran.Rollback()
            Catch
            End Try

            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' For example, with 3 snapshots and position 1, both Undo (1 &gt; 0) and Redo (1 &lt; 2) are
    ''' enabled. Position 0 disables Undo, because snapshot 0 is the oldest state.
    ''' </summary>
    Private Sub enableUndoRedo()
        tsbRedo.Enabled = _indexInTabelUndo < (_ListaActiuniUndo.Count - 1)
        tsbUndo.Enabled = _indexInTabelUndo > 0

    End Sub

    ''' <summary>
    ''' Undo entries run from the current position down to 1, each tagged with the index it returns
    ''' to. For example, at position 2 the entries "name2" and "name1" carry tags 1 and 0. Redo
    ''' entries are the later snapshots, each tagged with its own index.
    ''' </summary>
    Private Sub SetContextMenuStripUndoRedo()
        cmsUndo.Items.Clear()
        For i As Integer = _indexInTabelUndo To 1 Step -1
            Dim tsmi As New ToolStripMenuItem(_ListaActiuniUndo(i).Denumire)
            tsmi.Tag = i - 1
            cmsUndo.Items.Add(tsmi)
        Next


        cmsRedo.Items.Clear()
        For i As Integer = _indexInTabelUndo + 1 To _ListaActiuniUndo.Count - 1
            Dim tsmi As New ToolStripMenuItem(_ListaActiuniUndo(i).Denumire)
            tsmi.Tag = i
            cmsRedo.Items.Add(tsmi)
        Next
    End Sub


    ''' <summary>
    ''' Holds all the settings for one price-uniformisation run, together with its own typed
    ''' resource tables, so the run can be passed around as a single object.
    ''' </summary>
    Private Class ParametriUniformizare
        Public tipIdentificareResurse As frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse
        Public tipPretDorit As frmTipUniformizarePreturi_2012.enum_TipPretDorit
        Public tipUniformizare As frmTipUniformizarePreturi_2012.enum_TipUniformizare
        Public tipAplicare As frmTipUniformizarePreturi_2012.enum_TipAplicare
        Public resetareSporPret As Boolean
        Public setarePretCuSpor As Boolean
        Public coduriDeviz As String
        Public coduriDecont As String
        Public tipLista As enum_TipEditor
        Public tipActualizare As enum_tipDecont
        Public moneda As String

        Public dtMaterial As New dsLista_2012.MaterialDataTable
        Public dtManopera As New dsLista_2012.ManoperaDataTable
        Public dtUtilaj As New dsLista_2012.UtilajDataTable
        Public dtTransport As New dsLista_2012.TransportDataTable
        Public dtFraht As New dsLista_2012.FrahtDataTable
    End Class

    Private Enum tipIndexarePret
        Procentual
        Calculat
    End Enum

End Class
