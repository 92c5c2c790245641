' Keeps the database in step with edits to the in-memory Gantt dataset, and drives the grid's
' column visibility and the chart's visible date range. Handlers on the task, link and allocation
' tables turn each changed column or row into an UPDATE, INSERT or DELETE statement, run it at
' once and set SalvareEnabled. Changing a task date recomputes its duration and then calls
' RecalculareIntervaleParinte. That method assigns the parent's Start or Stop, which raises the
' task handler again for the parent, so bounds spread up the hierarchy. The flags _recalculezDIDS
' and _recalculezDurata decide whether dates and duration recompute each other.
Option Compare Text

Imports System.Collections.Generic
Imports System.Linq
Imports GarneTo.Utilitare
Imports PlexityHide.GTP
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.Optim

Partial Public Class frmPM
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Allocation table whose changed and deleting rows are written to the Alocare table under the
    ''' key _codInvestitieClona.
    ''' </summary>
    Private WithEvents _dtAlocareOriginal As dsGantt.AlocareDataTable


    ''' <summary>
    ''' Each of the checked-state handlers below hides its grid column when its menu item is
    ''' unchecked and shows it when checked.
    ''' </summary>
    Private Sub tsmiDurata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDurata.CheckedChanged
        dgColDurata.Hide = Not tsmiDurata.Checked
    End Sub

    Private Sub tsmiUM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiUM.CheckedChanged
        dgColUM.Hide = Not tsmiUM.Checked
    End Sub

    Private Sub tsmiCantitate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCantitate.CheckedChanged
        dgColCantitate.Hide = Not tsmiCantitate.Checked
    End Sub

    Private Sub tsmiOreManopera_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiOreManopera.CheckedChanged
        dgColOreManopera.Hide = Not tsmiOreManopera.Checked
    End Sub

    Private Sub tsmiNumarMuncitori_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tsmiNumarMuncitori.CheckedChanged
        dgColNumarMuncitori.Hide = Not tsmiNumarMuncitori.Checked
    End Sub

    Private Sub tsmiDataInceput_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDataInceput.CheckedChanged
        dgColDataInceput.Hide = Not tsmiDataInceput.Checked
    End Sub

    Private Sub tsmiDataSfarsit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDataSfarsit.CheckedChanged
        dgColDataSfarsit.Hide = Not tsmiDataSfarsit.Checked
    End Sub

    Private Sub tsmiProcentRealizat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiProcentRealizat.CheckedChanged
        dgColProcentRealizat.Hide = Not tsmiProcentRealizat.Checked
    End Sub

    ''' <summary>
    ''' Flips the current visibility of the first grid column on each click, whatever the menu
    ''' item's checked state is.
    ''' </summary>
    Private Sub tsmiAfisareColoanaCodActivitate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAfisareColoanaCodActivitate.Click
        gantt1.Grid.GridStructure.Columns(0).Hide = Not gantt1.Grid.GridStructure.Columns(0).Hide
    End Sub

    ''' <summary>
    ''' Runs after a task cell changes. First it keeps dates, duration and parent bounds consistent.
    ''' Then it maps the column to a database column, builds the SQL for the row's source ("S" or
    ''' "GR") and executes it. Finally it accepts the row's changes.
    ''' </summary>
    Private Sub _dtTask_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtTask.ColumnChanged
        Dim dr As dsGantt.TaskRow = DirectCast(e.Row, dsGantt.TaskRow)
        Dim numeColoana As String = e.Column.ColumnName
        Select Case e.Column.ColumnName
            Case _dtTask.StartColumn.ColumnName, _dtTask.StopColumn.ColumnName
                ' The flag is lowered while dates are handled, so any DurataZile change raised
                ' during this branch skips the DurataZile case and does not recompute the dates
                ' again.
                _recalculezDIDS = False
                If _recalculezDurata Then
                    _pr.getDurataActivitate(dr)
                End If
                ' Passing the changed column name means only the parent's Start (for a Start edit)
                ' or Stop (for a Stop edit) is recomputed.
                RecalculareIntervaleParinte(dr.codParinte, numeColoana)
                _recalculezDIDS = True
            Case _dtTask.DurataZileColumn.ColumnName
                If _recalculezDIDS Then
                    ' When _pr.tinContDS is False the end-date routine runs for the new duration;
                    ' otherwise the start-date routine runs.
                    If Not _pr.tinContDS Then
                        _pr.getDataSfarsitActivitate(dr)
                    Else
                        _pr.getDataInceputActivitate(dr)
                    End If
                    ' A duration of 0 marks the task as a milestone, and any other value clears
                    ' the mark.
                    dr.IsMileStone = dr.DurataZile = 0
                End If
        End Select

        ' A null codDeviz becomes 0. This value is read before any branch below reassigns
        ' dr.codDeviz, so the WHERE clauses match the row's previous estimate.
        Dim codDeviz As Long
        If dr.IscodDevizNull Then
            codDeviz = 0
        Else
            codDeviz = dr.codDeviz
        End If

        Dim coloanaDevizD As String
        Dim valoareString As String
        Dim tabel As String
        ' Maps the changed column to a database column name, a ready-made SQL literal and a target
        ' table. Text is wrapped in apostrophes with inner ones doubled, so O'Neil becomes
        ' 'O''Neil'. An empty column name means nothing is written.
        Select Case e.Column.ColumnName
            Case _dtTask.SimbolBDColumn.ColumnName
                coloanaDevizD = "Simbol"
                valoareString = "'" & Replace(dr.SimbolBD, "'", "''") & "'"
                tabel = "GrupResursa"
            Case _dtTask.DenumireBDColumn.ColumnName
                ' The same grid column is stored as Denumire for "S" rows and as
                ' DenumireAlternativa for "GR" rows. Any other source leaves the name empty, so no
                ' SQL is sent.
                Select Case dr.tabelSursa
                    Case "S"
                        coloanaDevizD = "Denumire"
                    Case "GR"
                        coloanaDevizD = "DenumireAlternativa"
                    Case Else
                        coloanaDevizD = String.Empty
                End Select
                valoareString = "'" & Replace(dr.DenumireBD, "'", "''") & "'"
                tabel = "GrupResursa"
            Case _dtTask.StartColumn.ColumnName
                coloanaDevizD = "DataInceput"
                valoareString = DataInString(dr.Start)
                tabel = "GrupResursa"
            Case _dtTask.StopColumn.ColumnName
                coloanaDevizD = "DataSfarsit"
                valoareString = DataInString(dr._Stop)
                tabel = "GrupResursa"
            Case _dtTask.DurataZileColumn.ColumnName
                coloanaDevizD = "DurataZile"
                valoareString = utilDB.VirgulaInPunctDec(dr.DurataZile)
                tabel = "GrupResursa"
            Case _dtTask.CantitateColumn.ColumnName
                coloanaDevizD = "Cantitate"
                valoareString = utilDB.VirgulaInPunctDec(dr.Cantitate)
                ' This is the only column whose table is Link_Deviz_GrupResursa. For "GR" rows it
                ' is updated through the join built below; "S" rows ignore tabel.
                tabel = "Link_Deviz_GrupResursa"
            Case _dtTask.UMColumn.ColumnName
                coloanaDevizD = "UM"
                valoareString = "'" & Replace(dr.UM, "'", "''") & "'"
                tabel = "GrupResursa"
            Case _dtTask.OreManoperaUtilizatorColumn.ColumnName
                coloanaDevizD = "OreManoperaUtilizator"
                valoareString = utilDB.VirgulaInPunctDec(dr.OreManoperaUtilizator)
                tabel = "GrupResursa"
            Case _dtTask.NumarMuncitoriUtilizatorColumn.ColumnName
                coloanaDevizD = "NumarMuncitoriUtilizator"
                valoareString = utilDB.VirgulaInPunctDec(dr.NumarMuncitoriUtilizator)
                tabel = "GrupResursa"
            Case _dtTask.ProcentRealizatColumn.ColumnName
                coloanaDevizD = "ProcentRealizat"
                valoareString = utilDB.VirgulaInPunctDec(dr.ProcentRealizat)
                tabel = "GrupResursa"
            Case _dtTask.DataFixaColumn.ColumnName
                coloanaDevizD = "DataFixa"
                valoareString = "'" & Replace(dr.DataFixa, "'", "''") & "'"
                tabel = "GrupResursa"
            Case _dtTask.codParinteColumn.ColumnName
                'Codul unic s-a schimbat
                Select Case dr.tabelSursa
                    Case "S"
                        coloanaDevizD = "codParinte"
                        valoareString = dr.codParinte
                    Case "GR"
                        coloanaDevizD = "codDeviz"
                        dr.codDeviz = Me._dtTask.FindBycodTask(dr.codParinte).codDeviz
                        valoareString = getStringValue(dr.codDeviz)
                    Case Else
                        valoareString = String.Empty
                        coloanaDevizD = String.Empty
                End Select
                tabel = "GrupResursa"
            Case _dtTask.PozitieColumn.ColumnName
                'PozitieInDeviz s-a schimbat
                Select Case dr.tabelSursa
                    Case "S"
                        coloanaDevizD = "Pozitie"
                    Case "GR"
                        coloanaDevizD = "PozitieInDeviz"
                    Case Else
                        coloanaDevizD = String.Empty
                End Select
                valoareString = dr.Pozitie
                tabel = "GrupResursa"
            Case Else
                coloanaDevizD = String.Empty
                valoareString = String.Empty
                tabel = String.Empty
        End Select
        ' Statements are queued so that several can run in a fixed order for one edit.
        If Not String.IsNullOrEmpty(coloanaDevizD) Then

            Dim lstComenziSQL As New Queue(Of String)
            Select Case dr.tabelSursa
                Case "S"
                    ' "S" rows always update Structura by codStructura = codTask, whatever tabel
                    ' holds.
                    lstComenziSQL.Enqueue(getSqlsUpdateTabel("Structura", String.Empty, "(codStructura = " & dr.codTask & ")", coloanaDevizD, valoareString))

                    ' Symbol and name edits are also copied to the Deviz rows that share the same
                    ' codStructura.
                    Select Case coloanaDevizD
                        Case "Simbol", "Denumire"
                            lstComenziSQL.Enqueue(getSqlsUpdateTabel("Deviz", String.Empty, "(codStructura = " & dr.codTask & ")", coloanaDevizD, valoareString))
                        Case Else
                    End Select

                Case "GR"
                    Dim parteFROMUpdateTabel As String
                    Dim conditieWhere As String
                    ' codDeviz and PozitieInDeviz are part of the row's key. They are matched on
                    ' the old estimate and the original position without a join. Other columns
                    ' join Link_Deviz_GrupResursa on the full key and also filter by
                    ' codGrupResursa.
                    Select Case coloanaDevizD
                        Case "codDeviz", "PozitieInDeviz"
                            parteFROMUpdateTabel = String.Empty
                            ' DataRowVersion.Original still holds the position before this edit,
                            ' because AcceptChanges runs only at the end. Moving a row from
                            ' position 3 to 5 gives WHERE PozitieInDeviz = 3 and SET
                            ' PozitieInDeviz = 5.
                            conditieWhere = "(GrupResursa.codDeviz = " & codDeviz & ")" & _
                                " AND (GrupResursa.PozitieInDeviz = " & dr(Me._dtTask.PozitieColumn.ColumnName, DataRowVersion.Original).ToString & ")"
                        Case Else
                            parteFROMUpdateTabel = " FROM GrupResursa INNER JOIN" & vbCrLf & _
                        "                      Link_Deviz_GrupResursa ON GrupResursa.codDeviz = Link_Deviz_GrupResursa.codDeviz AND " & vbCrLf & _
                        "                      GrupResursa.PozitieInDeviz = Link_Deviz_GrupResursa.PozitieInDeviz AND GrupResursa.codGrupResursa = Link_Deviz_GrupResursa.codGrupResursa " & vbCrLf
                            conditieWhere = "(GrupResursa.codDeviz = " & codDeviz & ")" & _
                            " AND (GrupResursa.codGrupResursa = " & dr.codGrupResursa & ")" & _
                            " AND (GrupResursa.PozitieInDeviz = " & dr(Me._dtTask.PozitieColumn.ColumnName, DataRowVersion.Original).ToString & ")"
                    End Select

                    ' When the estimate changes, the statement from
                    ' CopierePM.getSqlsCopiereResurse is queued ahead of the UPDATE, so it
                    ' executes first. It receives the new codDeviz literal, the old codDeviz and
                    ' the original position.
                    If coloanaDevizD = "codDeviz" Then
                        Dim cmdSql As New SqlCommand
                        cmdSql.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
                        Dim sql As String = CopierePM.getSqlsCopiereResurse(cmdSql, valoareString _
                                                                            , codDeviz _
                                                                            , dr(Me._dtTask.PozitieColumn.ColumnName, DataRowVersion.Original).ToString)
                        lstComenziSQL.Enqueue(sql)
                    End If

                    lstComenziSQL.Enqueue(getSqlsUpdateTabel(tabel, parteFROMUpdateTabel, conditieWhere, coloanaDevizD, valoareString))
                Case Else
                    ' For an unexpected source the error is shown with the current stack trace,
                    ' and the queue stays empty.
                    MessageBox.Show("Valoare neprevazuta pentru TabelSursa: " & dr.tabelSursa & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select

            Dim cmp As Integer
            ' Statements run in the order they were queued. SalvareEnabled is set after each one.
            While lstComenziSQL.Count > 0
                cmp = utilDB.executeNonQuery(lstComenziSQL.Dequeue)
                Me.SalvareEnabled = True
            End While
        End If
        ' Accepting changes makes the values just written the new Original version. The next
        ' edit's WHERE clause then matches what is now in the database.
        dr.AcceptChanges()
    End Sub


    ''' <summary>
    ''' Sets a parent's Start to the earliest Start of its children and its Stop to the latest Stop.
    ''' An empty column name updates both. If codParinte matches no codTask, for example at the top
    ''' level, the loop does nothing.
    ''' </summary>
    Private Sub RecalculareIntervaleParinte(ByVal codParinte As String, ByVal numeColoana As String)

        For Each dr As dsGantt.TaskRow In Me._dtTask.Select(_dtTask.codTaskColumn.ColumnName & " = '" & codParinte & "'")
            Dim conditiePentruParent As String = Me._dtTask.codParinteColumn.ColumnName & " = '" & codParinte & "'"
            If String.IsNullOrEmpty(numeColoana) OrElse numeColoana = Me._dtTask.StartColumn.ColumnName Then
                ' Compute yields DBNull when no child matches, and the parent's current Start is
                ' passed to getDateValue alongside it. Children starting on days 2, 5 and 9 give
                ' the parent day 2.
                Dim dataInceputCopil As Date = getDateValue(Me._dtTask.Compute("MIN(" & Me._dtTask.StartColumn.ColumnName & ")", conditiePentruParent), dr.Start)
                ' The row is assigned only on a real change. The assignment raises the task
                ' handler for the parent, which writes the date and recurses to its own parent, so
                ' equal values stop the chain.
                If dr.Start <> dataInceputCopil Then
                    dr.Start = dataInceputCopil
                End If
            End If
            If String.IsNullOrEmpty(numeColoana) OrElse numeColoana = Me._dtTask.StopColumn.ColumnName Then
                Dim dataSfarsitCopil As Date = getDateValue(Me._dtTask.Compute("MAX(" & Me._dtTask.StopColumn.ColumnName & ")", conditiePentruParent), dr._Stop)
                If dr._Stop <> dataSfarsitCopil Then
                    dr._Stop = dataSfarsitCopil
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds "UPDATE table SET column = value", then an optional FROM part, then "WHERE
    ''' condition". The value must already be a SQL literal. A non-empty FROM part must end with a
    ''' line break, because WHERE follows it directly.
    ''' </summary>
    Private Function getSqlsUpdateTabel(ByVal numeTabel As String, ByVal parteFROM As String, ByVal conditieWhere As String, ByVal numeCamp As String, ByVal valoareCuApostrofString As String) As String
        Return "UPDATE    " & numeTabel & vbCrLf & _
                        "SET              " & numeCamp & " = " & valoareCuApostrofString & vbCrLf & parteFROM & _
                        "WHERE     " & conditieWhere
    End Function


#Region "Codul care se ocupa de link"
    ''' <summary>
    ''' Depth-first search from the grid's root nodes. Each node is compared through its bound
    ''' DataRowView's TaskRow, and the first node whose codTask matches is returned, or Nothing.
    ''' </summary>
    Private Function findGridNode(ByVal codTask As String) As GridNode
        Return findGridNode(Me.gantt1.Grid.RootNodes, codTask)
    End Function

    Private Function findGridNode(ByVal colectieNoduri As GridNodes, ByVal codTask As String) As GridNode
        For Each nod As GridNode In colectieNoduri
            If DirectCast(DirectCast(nod.ListItemWhenDataBound, System.Data.DataRowView).Row, dsGantt.TaskRow).codTask = codTask Then
                Return nod
            End If
            Dim nodGasit As GridNode = findGridNode(nod.SubNodes, codTask)
            If nodGasit IsNot Nothing Then
                Return nodGasit
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Inserts the precedence for a new link. "S" links store the two task codes directly. "GR"
    ''' links look up both tasks and store each one's codDeviz, codGrupResursa and Pozitie. The
    ''' delay type's apostrophes are doubled.
    ''' </summary>
    Private Sub _dtLink_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs)
        Dim dr As dsGantt.LinkRow = DirectCast(e.Row, dsGantt.LinkRow)
        Dim sql As String
        Select Case dr.TabelSursa
            Case "S"
                sql = "INSERT INTO PrecedentaStructura" & vbCrLf & _
                         "                      (codStructuraPredecesor, codStructuraSuccesor, tipPrecedenta, intarziere)" & vbCrLf & _
                         "VALUES     (" & dr.codPredecesor & "," & dr.codSuccesor & ",'" & Replace(dr.tipPrecedenta, "'", "''") & "'," & dr.intarziere & ")"
            Case "GR"
                Dim drPredecesor As dsGantt.TaskRow = Me._dtTask.FindBycodTask(dr.CodPredecesor)
                Dim drSuccesor As dsGantt.TaskRow = Me._dtTask.FindBycodTask(dr.CodSuccesor)
                sql = "INSERT INTO PrecedentaGrupResursa" & vbCrLf & _
                     "                      (codDevizPredecesor, codGrupResursaPredecesor, PozitieInDevizPredecesor, codDevizSuccesor, codGrupResursaSuccesor, PozitieInDevizSuccesor, tipPrecedenta, " & vbCrLf & _
                     "                      intarziere)" & vbCrLf & _
                     "VALUES     (" & drPredecesor.codDeviz & "," & drPredecesor.codGrupResursa & "," & drPredecesor.Pozitie & "," & _
                     drSuccesor.codDeviz & "," & drSuccesor.codGrupResursa & "," & drSuccesor.Pozitie & ",'" & Replace(dr.tipPrecedenta, "'", "''") & "'," & dr.intarziere & ")"
            Case Else
                MessageBox.Show("Valoare neprevazuta pentru TabelSursa: " & dr.TabelSursa & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                sql = String.Empty
        End Select
        If Not String.IsNullOrEmpty(sql) Then
            utilDB.executeNonQuery(sql)
            Me.SalvareEnabled = True
        End If
    End Sub

    Private Sub _dtLink_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtLink.ColumnChanged
        Dim dr As dsGantt.LinkRow = DirectCast(e.Row, dsGantt.LinkRow)
        ' Rows that are still Detached, such as a link being filled in before it is added to the
        ' table, issue no UPDATE.
        If dr.RowState <> DataRowState.Detached Then
            Dim sql As String
            Select Case dr.TabelSursa
                Case "S"
                    ' Only the precedence type and delay are rewritten. The row is found by its
                    ' predecessor and successor key, which this handler never changes.
                    sql = "UPDATE    PrecedentaStructura" & vbCrLf & _
                    "SET              tipPrecedenta = '" & Replace(dr.tipPrecedenta, "'", "''") & "', intarziere = " & dr.intarziere & vbCrLf & _
                    "WHERE     (codStructuraPredecesor = " & dr.codPredecesor & ") AND (codStructuraSuccesor = " & dr.CodSuccesor & ")"
                Case "GR"
                    Dim drPredecesor As dsGantt.TaskRow = Me._dtTask.FindBycodTask(dr.CodPredecesor)
                    Dim drSuccesor As dsGantt.TaskRow = Me._dtTask.FindBycodTask(dr.CodSuccesor)
                    sql = "UPDATE    PrecedentaGrupResursa" & vbCrLf & _
                    "SET              tipPrecedenta = '" & Replace(dr.tipPrecedenta, "'", "''") & "', intarziere = " & dr.intarziere & vbCrLf & _
                    "WHERE     (codDevizPredecesor = " & drPredecesor.codDeviz & ") AND (codGrupResursaPredecesor = " & drPredecesor.codGrupResursa & ") AND (PozitieInDevizPredecesor = " & drPredecesor.Pozitie & ") AND (codDevizSuccesor = " & drSuccesor.codDeviz & ") " & vbCrLf & _
                    "                      AND (codGrupResursaSuccesor = " & drSuccesor.codGrupResursa & ") AND (PozitieInDevizSuccesor = " & drSuccesor.Pozitie & ")"
                Case Else
                    MessageBox.Show("Valoare neprevazuta pentru TabelSursa: " & dr.TabelSursa & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sql = String.Empty
            End Select
            If Not String.IsNullOrEmpty(sql) Then
                utilDB.executeNonQuery(sql)
                Me.SalvareEnabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes the stored precedence for a deleted link. "GR" links find both tasks by codTask to
    ''' rebuild the composite key used at insert time.
    ''' </summary>
    Private Sub _dtLink_RowDeleted(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs)
        Dim dr As dsGantt.LinkRow = DirectCast(e.Row, dsGantt.LinkRow)
        Dim sql As String
        Select Case dr.TabelSursa
            Case "S"
                sql = "DELETE FROM PrecedentaStructura" & vbCrLf & _
                "WHERE     (codStructuraPredecesor = " & dr.codPredecesor & ") AND (codStructuraSuccesor = " & dr.CodSuccesor & ")"
            Case "GR"
                Dim drPredecesor As dsGantt.TaskRow = Me._dtTask.FindBycodTask(dr.CodPredecesor)
                Dim drSuccesor As dsGantt.TaskRow = Me._dtTask.FindBycodTask(dr.CodSuccesor)
                sql = "DELETE FROM PrecedentaGrupResursa" & vbCrLf & _
                "WHERE     (codDevizPredecesor = " & drPredecesor.codDeviz & ") AND (codGrupResursaPredecesor = " & drPredecesor.codGrupResursa & ") AND (PozitieInDevizPredecesor = " & drPredecesor.Pozitie & ") AND (codDevizSuccesor = " & drSuccesor.codDeviz & ") " & vbCrLf & _
                                  "                      AND (codGrupResursaSuccesor = " & drSuccesor.codGrupResursa & ") AND (PozitieInDevizSuccesor = " & drSuccesor.Pozitie & ")"
            Case Else
                MessageBox.Show("Valoare neprevazuta pentru TabelSursa: " & dr.TabelSursa & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                sql = String.Empty
        End Select
        If Not String.IsNullOrEmpty(sql) Then
            utilDB.executeNonQuery(sql)
            Me.SalvareEnabled = True
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Writes a new allocation day with its worker count under _codInvestitieClona. Values are read
    ''' through the column-name indexer and inserted as text.
    ''' </summary>
    Private Sub _dtAlocareOriginal_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs)
        Dim sql As String
        sql = "INSERT INTO Alocare" & vbCrLf & _
                    "                      (codStructura, ziua, muncitori)" & vbCrLf & _
                    "VALUES     (" & Me._codInvestitieClona & "," & e.Row(Me._dtAlocareOriginal.ziuaColumn.ColumnName).ToString & "," & e.Row(Me._dtAlocareOriginal.muncitoriColumn.ColumnName).ToString & ")"
        utilDB.executeNonQuery(sql)
        Me.SalvareEnabled = True
    End Sub
    ''' <summary>
    ''' Rewrites the worker count for the changed day. The row is matched on _codInvestitieClona and
    ''' ziua.
    ''' </summary>
    Private Sub _dtAlocareOriginal_AlocareRowChanged(ByVal sender As Object, ByVal e As dsGantt.AlocareRowChangeEvent) Handles _dtAlocareOriginal.AlocareRowChanged
        Dim sql As String
        sql = "UPDATE    Alocare" & vbCrLf & _
        "SET              muncitori = " & e.Row.muncitori & vbCrLf & _
        "WHERE     (codStructura = " & Me._codInvestitieClona & ") AND (ziua = " & e.Row.ziua & ")"
        utilDB.executeNonQuery(sql)
        Me.SalvareEnabled = True
    End Sub
    ''' <summary>
    ''' Handles the deleting event, not the deleted one, so the row's ziua can still be read to
    ''' build the DELETE.
    ''' </summary>
    Private Sub _dtAlocareOriginal_AlocareRowDeleting(ByVal sender As Object, ByVal e As dsGantt.AlocareRowChangeEvent) Handles _dtAlocareOriginal.AlocareRowDeleting
        Dim sql As String
        sql = "DELETE FROM Alocare" & vbCrLf & _
                "WHERE     (codStructura = " & Me._codInvestitieClona & ") AND (ziua = " & e.Row(Me._dtAlocareOriginal.ziuaColumn.ColumnName).ToString & ")"
        utilDB.executeNonQuery(sql)
        Me.SalvareEnabled = True

    End Sub

#Region "Set view range"
    ''' <summary>
    ''' The toolbar buttons align the chart to the row returned by getDrTaskInvestitie. The menu
    ''' items below use the task code from getCodTaskGrid.
    ''' </summary>
    Private Sub tsbtnStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnStart.Click
        Deplasare(Me.getDrTaskInvestitie, enum_reperDeplasare.Inceput)
    End Sub

    Private Sub tsbtnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnStop.Click
        Deplasare(Me.getDrTaskInvestitie, enum_reperDeplasare.Sfarsit)
    End Sub
    Private Sub tsmiInceput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInceput.Click
        Deplasare(Me.getCodTaskGrid, enum_reperDeplasare.Inceput)
    End Sub

    Private Sub tsmiSfarsit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSfarsit.Click
        Deplasare(Me.getCodTaskGrid, enum_reperDeplasare.Sfarsit)
    End Sub

    ''' <summary>
    ''' Looks up the task by its code and delegates to the row overload.
    ''' </summary>
    Private Sub Deplasare(ByVal codTask As String, ByVal reper As enum_reperDeplasare)
        Me.Deplasare(Me._dtTask.FindBycodTask(codTask), reper)
    End Sub
    ''' <summary>
    ''' Shifts the chart's visible window without changing its width, so the chosen edge lines up
    ''' with the task. A window from day 10 to day 40 and a task starting on day 25 give an offset
    ''' of 15 with Inceput, and the window becomes day 25 to day 55. With Sfarsit and a task ending
    ''' on day 50, the offset is 10 and the window becomes day 20 to day 50.
    ''' </summary>
    Private Sub Deplasare(ByVal drTask As dsGantt.TaskRow, ByVal reper As enum_reperDeplasare)
        Dim dataInceput As Date
        Dim dataInceputGantt As Date
        Dim dataSfarsit As Date
        Dim dataSfarsitGantt As Date

        dataInceputGantt = Me.gantt1.DateScaler.StartTime
        dataSfarsitGantt = Me.gantt1.DateScaler.StopTime
        dataInceput = drTask.Start
        dataSfarsit = drTask._Stop

        Dim diferneta As TimeSpan
        Select Case reper
            Case enum_reperDeplasare.Inceput
                diferneta = dataInceput.Subtract(dataInceputGantt)

            Case enum_reperDeplasare.Sfarsit
                diferneta = dataSfarsit.Subtract(dataSfarsitGantt)

            Case Else
                ' Any other reference value leaves the window where it is.
                diferneta = TimeSpan.Zero
        End Select
        Me.gantt1.DateScaler.TimeSpanSet(dataInceputGantt.Add(diferneta), dataSfarsitGantt.Add(diferneta))

    End Sub
#End Region
    ''' <summary>
    ''' Runs the single-row recalculation for each row in the list, in list order.
    ''' </summary>
    Private Sub recalculareActivitati(ByRef listaRanduriActivitati As List(Of dsGantt.TaskRow))
        For Each dr As dsGantt.TaskRow In listaRanduriActivitati
            recalculareActivitati(dr)
        Next
    End Sub

End Class
